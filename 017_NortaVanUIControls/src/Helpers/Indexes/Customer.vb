' Registers an index helper for customers and holds a routine that writes a data table out as
' comma-separated text.
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects

Namespace Helpers.Indexes
<oIndexHelperInfos(GetType(Data.PersistentObjects.Model.Customer))> _
Public Class Customer
    Inherits IndexHelper

    Public Sub New(ByVal Index As oIndex)
        MyBase.New(Index)

        If TypeOf (Index.Page) Is IndexPage Then
            With CType(Index.Page, IndexPage)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Builds the whole file in memory, one line per row with an optional header line of column
    ''' names, then writes it in one call; on any failure it prints the exception to the console and
    ''' returns False. A value containing a comma is wrapped in double quotes, so Smith, J is
    ''' written as "Smith, J".
    ''' </summary>
    Private Function TableToCSV(ByVal sourceTable As DataTable, ByVal filePathName As String, Optional HasHeader As Boolean = False) As Boolean
        Try
            Dim sb As New Text.StringBuilder

            If HasHeader Then
                Dim headers(200) As Object
                Dim i As Integer = 0

                For Each col As DataColumn In sourceTable.Columns
                    headers(i) = col.ColumnName
                    i += 1
                Next

                ' Trims the 201-slot buffer to the columns actually read; unused slots hold
                ' Nothing and would throw when converted to strings below.
                ReDim Preserve headers(i - 1)

                sb.AppendLine(String.Join(",", Array.ConvertAll(Of Object, String)(headers, Function(o) If(o.ToString.Contains(","), """" & o.ToString & """", o))))
            End If

            For Each row As DataRow In sourceTable.Rows
                sb.AppendLine(String.Join(",", Array.ConvertAll(row.ItemArray, Function(o) If(o.ToString.Contains(","), """" & o.ToString & """", o.ToString))))
            Next

            IO.File.WriteAllText(filePathName, sb.ToString)

            Return True
        Catch ex As Exception
            Console.WriteLine(ex.ToString())
            Return False
        End Try
    End Function

    Public Sub IndexGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

End Class
End Namespace
