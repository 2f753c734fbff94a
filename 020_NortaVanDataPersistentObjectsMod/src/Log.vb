' Declares Log, the GuidBase-derived root for logged records in the Logs table, which adds no
' fields of its own. MailLog extends it with the mail account involved and the request and result
' text of an exchange. Subclasses such as MyDataLog supply the rest of the fields.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
<oEntryMethod(EntryMethod.Automation), Persistent("Logs")>
Public Class Log
    Inherits GuidBase

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

<Persistent("MailLogs"), oTableCategorie(TableCategorie.MailAccountLogs, True)>
Public Class MailLog
    Inherits Log

    Private fAccount As EmailAccount
    ''' <summary>
    ''' NoForeignKey stops XPO from creating a database constraint, so an EmailAccount row can be
    ''' deleted while logs still hold its key.
    ''' </summary>
    <NoForeignKey>
    Public Property Account As EmailAccount
        Get
            Return fAccount
        End Get
        Set(ByVal value As EmailAccount)
            SetPropertyValue(Of EmailAccount)(NameOf(Account), fAccount, value)
        End Set
    End Property

    Private fRequest As String
    ''' <summary>
    ''' Size(-1) maps the property to an unlimited-length text column, so whole request bodies fit
    ''' without truncation.
    ''' </summary>
    <Size(-1)>
    Public Property Request As String
        Get
            Return fRequest
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Request), fRequest, value)
        End Set
    End Property

    Private fResult As String
    <Size(-1)>
    Public Property Result As String
        Get
            Return fResult
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Result), fResult, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
