' Represents one carpet line of an InterTrans transfer, with remarks, stored in the
' InterTransItems table.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("InterTransItems")> _
Public Class InterTransItem
    Inherits XPObject
#Region "Declarations"
    Private fInterTrans As InterTrans
    Private fCarpet As Carpet
    Private fRemarks As String
#End Region
#Region "Properties"
    ''' <summary>
    ''' This end and InterTransItems on InterTrans share the association name. Setting this property
    ''' adds the item to that transfer's collection, and the transfer owns the item through
    ''' aggregation.
    ''' </summary>
    <Association("InterTransItemReferencesInterTrans")> _
    Public Property InterTrans As InterTrans
        Get
            Return fInterTrans
        End Get
        Set(ByVal value As InterTrans)
            SetPropertyValue(Of InterTrans)("InterTrans", fInterTrans, value)
        End Set
    End Property

    Public Property Carpet As Carpet
        Get
            Return fCarpet
        End Get
        Set(ByVal value As Carpet)
            SetPropertyValue(Of Carpet)("Carpet", fCarpet, value)
        End Set
    End Property

    <Size(-1), oColumnRole(FieldRole.Remark)> _
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Remarks", fRemarks, value)
        End Set
    End Property
#End Region
#Region "DevExpress Generator"
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region


End Class
