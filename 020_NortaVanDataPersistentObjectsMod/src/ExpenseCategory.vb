' Maps expense categories to the ExpenseCategories table as auxiliary records, each of which can
' point to another category as its parent.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("ExpenseCategories"), oTableCategorie(TableCategorie.Auxiliary, False, False)>
Public Class ExpenseCategory
    Inherits Auxiliary
#Region "Declarations"
    Private fParent As ExpenseCategory
    Private fIsMainCategory As Boolean
#End Region
#Region "Properties"
    ''' <summary>
    ''' Parent refers to the same type, so categories can form a hierarchy. IsMainCategory is stored
    ''' on its own; this class neither derives it from Parent nor keeps the two in step.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")> _
    Public Property Parent As ExpenseCategory
        Get
            Return fParent
        End Get
        Set(ByVal value As ExpenseCategory)
            SetPropertyValue("Parent", fParent, value)
        End Set
    End Property

    Public Property IsMainCategory As Boolean
        Get
            Return fIsMainCategory
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("IsMainCategory", fIsMainCategory, value)
        End Set
    End Property
#End Region
#Region "DevExpress Generator"

    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region
End Class
