' Persists an Issue subtype in the SupportIssues table that links each issue to a Project, an
' IssueType and two Version references, Version and Current. Each reference is stored as a key to
' the related object. Each one is set through SetPropertyValue, so the session tracks the change.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General

<Persistent("SupportIssues")> <oTableCategorie(TableCategorie.Logs2, True)>
Public Class SupportIssue
    Inherits Issue
    Private fProject As Project
    Public Property Project As Project
        Get
            Return fProject
        End Get
        Set(ByVal Value As Project)
            SetPropertyValue(NameOf(Project), fProject, Value)
        End Set
    End Property

    Private fVersion As Version
    Public Property Version As Version
        Get
            Return fVersion
        End Get
        Set(ByVal Value As Version)
            SetPropertyValue(NameOf(Version), fVersion, Value)
        End Set
    End Property

    Private fType As IssueType
    Public Property Type As IssueType
        Get
            Return fType
        End Get
        Set(ByVal Value As IssueType)
            SetPropertyValue(NameOf(Type), fType, Value)
        End Set
    End Property
    Private fCurrent As Version
    Public Property Current As Version
        Get
            Return fCurrent
        End Get
        Set(ByVal Value As Version)
            SetPropertyValue(NameOf(Current), fCurrent, Value)
        End Set
    End Property
    ''' <summary>
    ''' The parameterless constructor binds to Session.DefaultSession, so objects created this way
    ''' are saved through that session rather than through one chosen by the caller.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(ByVal Session As Session)
        MyBase.New(Session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
