' Persists the Departments table as an Auxiliary subclass that adds no members, so every column
' and all behavior come from the base class.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.BaseObjects.Language
Imports NortaVan.Core.General
Imports NortaVan.Core.My.Resources

<oTableCategorie(TableCategorie.Categorie)> _
<Persistent("Departments")> _
Public Class Department
    Inherits Auxiliary

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


End Class
