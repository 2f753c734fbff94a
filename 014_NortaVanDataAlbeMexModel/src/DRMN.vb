Imports DevExpress.Xpo
''' <summary>
''' Optimistic locking is off, so the last save wins. Delete only marks the row.
''' </summary>
<OptimisticLocking(False)>
Public Class DRMN
    Inherits XPCustomObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
    Private fDRMN_ID As Int16
    <Key>
    Property DRMN_ID As Short
        Get
            Return fDRMN_ID
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(DRMN_ID),fDRMN_ID,value)
        End Set
    End Property
    Private fDRMN_GRDESC As String
    <Size(50)>
    Property DRMN_GRDESC As String
        Get
            Return fDRMN_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRMN_GRDESC),fDRMN_GRDESC,value)
        End Set
    End Property
    Private fDRMN_COLOR As String
    ''' <summary>
    ''' Allows 150 characters, three times the 50 of the other color columns.
    ''' </summary>
    <Size(150)>
    Property DRMN_COLOR As String
        Get
            Return fDRMN_COLOR
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DRMN_COLOR),fDRMN_COLOR,value)
        End Set
    End Property
End Class
