' Maps one audit record to the Audits table through XPO. As an XPObject it gets an integer key
' that XPO generates. Each property keeps its value in a backing field and sets it through
' SetPropertyValue, so XPO tracks the change and writes it when the session saves. Table and G
' carry indexes, so audits can be looked up by table or by record without scanning every row.
Imports DevExpress.Xpo

Namespace Model
''' <summary>
''' One row of the audit trail: who changed which record of which table, and when. GuidBase keys the
''' record in G, IntBase in I; the changed fields stand in Modification rows.
''' </summary>
<Persistent("Audits")>
Public Class Audit
    Inherits XPObject

    ''' <summary>
    ''' Binds the audit to session, which loads, tracks and saves it.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private fAction As Core.General.Action
    Public Property Action As Core.General.Action
        Get
            Return fAction
        End Get
        Set(value As Core.General.Action)
            ' SetPropertyValue needs the property's name exactly as declared, or XPO reports the
            ' change under the wrong member; the same holds for every setter below.
            SetPropertyValue("Action", fAction, value)
        End Set
    End Property

    Private fActionDate As DateTime
    Public Property ActionDate As DateTime
        Get
            Return fActionDate
        End Get
        Set(value As DateTime)
            SetPropertyValue("ActionDate", fActionDate, value)
        End Set
    End Property

    Private fTable As String
    ''' <summary>
    ''' Indexed so that the audits of one table are found without a full scan.
    ''' </summary>
    <Indexed>
    Public Property Table As String
        Get
            Return fTable
        End Get
        Set(value As String)
            SetPropertyValue("Table", fTable, value)
        End Set
    End Property

    Private fUser As String
    Public Property User As String
        Get
            Return fUser
        End Get
        Set(value As String)
            SetPropertyValue("User", fUser, value)
        End Set
    End Property

    Private fMachine As String
    Public Property Machine As String
        Get
            Return fMachine
        End Get
        Set(value As String)
            SetPropertyValue("Machine", fMachine, value)
        End Set
    End Property

    Private fG As Guid
    ''' <summary>
    ''' Indexed like Table, so that the history of one Guid-keyed record is a quick lookup.
    ''' </summary>
    <Indexed>
    Public Property G As Guid
        Get
            Return fG
        End Get
        Set(value As Guid)
            SetPropertyValue("G", fG, value)
        End Set
    End Property

    Private fI As Long
    Public Property I As Long
        Get
            Return fI
        End Get
        Set(value As Long)
            SetPropertyValue("I", fI, value)
        End Set
    End Property

    Private fVersion As Integer
    Public Property Version As Integer
        Get
            Return fVersion
        End Get
        Set(value As Integer)
            SetPropertyValue("Version", fVersion, value)
        End Set
    End Property

    Private fdbUser As Guid
    Public Property dbUser As Guid
        Get
            Return fdbUser
        End Get
        Set(value As Guid)
            SetPropertyValue("dbUser", fdbUser, value)
        End Set
    End Property

End Class
End Namespace
