' Forms a category tree through the self-referencing Parent. IsMainCategory is stored as a
' separate value, and nothing here ties it to Parent being Nothing.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Runtime.Serialization

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports NortaVan.UI.Controls.TableOperations

Namespace Tables

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract()>
    Public Class ExpenseCategory
        Inherits Auxiliary

        <DataMember()>
        Public Property Parent As ExpenseCategory

        <DataMember()>
        Property IsMainCategory As Boolean

    End Class

End Namespace
