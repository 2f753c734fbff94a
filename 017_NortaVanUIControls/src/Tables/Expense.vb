' Records one expense on top of GuidBase: its date, supplier name, amount, remarks and category.
' The category is a full ExpenseCategory object, so serializing an expense also writes that
' category and its Parent chain.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Runtime.Serialization

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports NortaVan.UI.Controls.TableOperations
Imports System.ComponentModel

Namespace Tables

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract()>
    Public Class Expense
        Inherits GuidBase

        <DataMember()>
        Property PUBLISHED As DateTime

        <DataMember()>
        Property Supplier As String

        <DataMember()>
        Property Category As ExpenseCategory

        <DataMember()>
        Property Amount As Decimal

        <DataMember()>
        Property Remarks As String

    End Class

End Namespace
