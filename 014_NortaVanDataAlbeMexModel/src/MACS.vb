' Maps one row per MAC_ID string, keyed by that 12-character value and linked to a Guid CNT_ID.
' Each row also carries unlimited-text description and remarks and an active flag. Every setter
' passes through SetPropertyValue so the owning Session tracks edits, and nothing here validates
' or derives values.
Imports DevExpress.Xpo

''' <summary>
''' Αντικειμενοστρεφές μοντέλο της οντότητας MACS που απεικονίζει
''' τους υπολογιστές που εισέρχονται στο δίκτυο.
''' </summary>
Public Class MACS
    Inherits XPLiteObject

    Public Sub New(ByVal Session As Session)
        MyBase.New(Session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    '-----------------------
    Private fCNT_ID As Guid
    ''' <summary>
    ''' Plain Guid column, not an XPO association, so many MAC_ID rows can carry the same CNT_ID.
    ''' </summary>
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property
    '-----------------------
    Private fMAC_ID As String
    ''' <summary>
    ''' MAC_ID is caller-assigned and not generated. It must be unique and fit the 12-character
    ''' column before the object is saved.
    ''' </summary>
    <Key, Size(12)>
    Public Property MAC_ID As String
        Get
            Return fMAC_ID
        End Get
        Set(value As String)
            SetPropertyValue("MAC_ID", fMAC_ID, value)
        End Set
    End Property
    '-----------------------
    Private fMAC_GRDESC As String
    <Size(-1)>
    Public Property MAC_GRDESC As String
        Get
            Return fMAC_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue("MAC_GRDESC", fMAC_GRDESC, value)
        End Set
    End Property
    '-----------------------
    Private fMAC_REMARKS As String
    <Size(-1)>
    Public Property MAC_REMARKS As String
        Get
            Return fMAC_REMARKS
        End Get
        Set(value As String)
            SetPropertyValue("MAC_REMARKS", fMAC_REMARKS, value)
        End Set
    End Property
    '-----------------------
    Private fMAC_ACTIVE As Boolean
    ''' <summary>
    ''' False on a new object until set; the class itself never changes it.
    ''' </summary>
    Public Property MAC_ACTIVE As Boolean
        Get
            Return fMAC_ACTIVE
        End Get
        Set(value As Boolean)
            SetPropertyValue("MAC_ACTIVE", fMAC_ACTIVE, value)
        End Set
    End Property

End Class
