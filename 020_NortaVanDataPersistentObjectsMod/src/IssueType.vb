' Persists issue types in the IssueTypes table with no fields beyond those it inherits from
' Auxiliary.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("IssueTypes"), oTableCategorie(TableCategorie.IssuesTypes)>
Public Class IssueType
    Inherits Auxiliary
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
