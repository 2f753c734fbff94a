' Stores campaigns in Campains, each with an unlimited-length title and query text, and a
' one-to-many list of Message objects linked by a named association.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("Campains")>
Public Class Campain
    Inherits GuidBase

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "Title"
    Private fTitle As String
    <Size(SizeAttribute.Unlimited)>
    Public Property Title As String
        Get
            Return fTitle
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Title), fTitle, value)
        End Set
    End Property
#End Region

#Region "Query"
    Private fQuery As String
    ''' <summary>
    ''' Unlimited size maps to the database's large text type, so query text of any length is kept
    ''' whole.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.Query)>
    Public Property Query As String
        Get
            Return fQuery
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Query), fQuery, value)
        End Set
    End Property
#End Region

#Region "Messages"
    ''' <summary>
    ''' GetCollection loads the related messages lazily on first access. XPO pairs this with the
    ''' reference on Message that carries the same association name, so adding a message here sets
    ''' that reference.
    ''' </summary>
    <Association("MessageReferencesCampain")>
    Public ReadOnly Property Messages As XPCollection(Of Message)
        Get
            Return GetCollection(Of Message)(NameOf(Messages))
        End Get
    End Property
#End Region

End Class
