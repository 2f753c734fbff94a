' Declares plain data holders used by the migration. TablesPair describes one source-to-target
' table mapping. The dummy class carries per-table progress and counts, and ErrorLog records a
' failure against a table and row ID.
Imports NortaVan.Data.BaseObjects
Imports DevExpress.XtraBars.Navigation
Imports System.Data.SqlClient
Imports DevExpress.BarCodes
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports NortaVan.Win.CommonTools
Imports NortaVan.dbSchemaHelper
Imports NortaVan.CarpetWorkFlow
Imports DevExpress.Utils

Public Class ColumnPairs

End Class
Public Class TablesPair
    Public SourceTable As String
    Public TargetTable As String
    Public Category As TableCategory
    Public Excluded As Boolean
    Public Exc As Boolean
    Public OrderByFields() As String

    ''' <summary>
    ''' Excluded, Exc and OrderByFields default to False, False and Nothing, so most calls pass only
    ''' three arguments.
    ''' </summary>
    Sub New(ByVal Source As String, Target As String, Category As TableCategory, Optional Excluded As Boolean = False, Optional Exc As Boolean = False, Optional OrderByFields() As String = Nothing)
        Me.SourceTable = Source
        Me.TargetTable = Target
        Me.Category = Category
        Me.Excluded = Excluded
        Me.Exc = Exc
        Me.OrderByFields = OrderByFields
    End Sub

End Class
''' <summary>
''' Holds one table's sync state and running counts, keyed by ID.
''' </summary>
Public Class dummy
    Public Property ID As String
    Public Property Rows As Integer
    Public Property Status As SyncStatus
    Public Property Progress As Integer

    Public Property Inserted As Integer
    Public Property Action As SyncAction
    Public Property Category As TableCategory
    Public Property Sort As Integer

    Public Property CleanBefore As Boolean
    Public Property Existing As Integer
    Public Property Errors As Integer
    Public Property Ignored As Integer

    Sub New()

    End Sub
    Sub New(ByVal ID As String)
        Me.ID = ID
    End Sub
End Class
''' <summary>
''' Holds one error entry. The constructor takes Table before ID.
''' </summary>
Public Class ErrorLog
    Public Property ID As String
    Public Property Table As String
    Public Property Message As String

    Sub New()

    End Sub

    Sub New(ByVal Table As String, ByVal ID As String, ByVal Message As String)
        Me.Table = Table
        Me.ID = ID
        Me.Message = Message
    End Sub

End Class
