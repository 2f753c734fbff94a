' Loads carpet-to-shelf placements from a fixed-width text file and writes them to the database
' through an XPO unit of work. Choosing a file parses it into Records and enables the update
' button only if at least one row was read. The update click then looks up each row's carpet and
' shelf, assigns the shelf and placement date, commits each row separately, and reports shelf
' codes and carpet codes that were not found.
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports System.IO

Public Class uc_UpdateShelvesFromFile
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub uc_UpdateShelvesFromFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    
    ''' <summary>
    ''' Holds the rows parsed from the last chosen file; it stays Nothing until a file is chosen,
    ''' and the update click returns early in that case.
    ''' </summary>
    Dim Records As List(Of SScanRow)

    Private Sub dx_be_File_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dx_be_File.EditValueChanged
        Dim src As ChangingEventArgs = e
        Dim path As String = src.NewValue
        Records = ZebraFile(path)

        dx_sb_Update.Enabled = (Records.Count > 0)
    End Sub

    Private Function ZebraFile(ByVal Path As String) As List(Of SScanRow)
        Dim ESNList As New List(Of SScanRow)
        Dim dstreram As New StreamReader(Path)

        ' Only 40-character lines are parsed, and the first line that is empty or of another
        ' length stops reading the rest of the file; a 40-character line that fails conversion is
        ' skipped silently by the empty Catch.
        While dstreram.Peek >= 0
            Dim sLine As String = dstreram.ReadLine
            If Not String.IsNullOrEmpty(sLine) AndAlso sLine.Length = 40 Then
                Try
                    ' The carpet key is the current year, "000", then the first five characters,
                    ' for example year 2024 with "12345" gives 202400012345.
                    Dim lCarpet As Long = String.Format("{0}000{1:00000}", Date.Today.Year, sLine.Substring(0, 5))
                    Dim dPlaced As Date = String.Format("{0}-{1}-{2}", sLine.Substring(5, 2), sLine.Substring(7, 2), sLine.Substring(9, 4))
                    ' Characters 18–20 become a four-digit shelf number and characters 21–22, with
                    ' leading spaces trimmed, are appended, so "007" and " A" give "0007A".
                    Dim shelf As String = String.Format("{0:0000}", CInt(sLine.Substring(18, 3)))
                    Dim shelfc As String = sLine.Substring(21, 2).TrimStart
                    Dim sShelf As String = shelf & shelfc
                    ESNList.Add(New SScanRow(sShelf, lCarpet) With {.Packed = dPlaced})
                Catch ex As Exception

                End Try
            Else
                Exit While
            End If

        End While

        dstreram.Close()
        Return ESNList
    End Function

    Private Sub dx_sb_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dx_sb_Update.Click
        If Records Is Nothing Then Return
        dx_sb_Update.Enabled = False
        ' Both lists start as a single space so the Trim checks after the loop show whether any
        ' code was added; the Contains checks keep codes from repeating.
        Dim snc As String = " "
        Dim shc As String = " "
        Using oUow As oUnitOfWork = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            For Each esn As SScanRow In Records
                Try
                    Dim Carpet As Model.Carpet = oUow.GetObjectByKey(Of Model.Carpet)(esn.Code)
                    Dim Shelf As Model.Shelf = (From tli As Model.Shelf In New XPQuery(Of Model.Shelf)(oUow) _
                                                Where tli.Code = esn.Shelf).FirstOrDefault

                    If Not Object.Equals(Carpet, Nothing) AndAlso Not Object.Equals(Shelf, Nothing) Then
                        Carpet.Shelf = Shelf
                        Carpet.Placed = esn.Packed
                        ' Committing per row means a failure later drops only that row's
                        ' uncommitted changes.
                        oUow.CommitChanges()
                    Else
                        ' When both lookups fail, only the shelf code is reported.
                        If Object.Equals(Shelf, Nothing) Then
                            If Not shc.Contains(esn.Shelf) Then shc = String.Format("{0},{1}", shc, esn.Shelf)
                        ElseIf Object.Equals(Carpet, Nothing) Then
                            If Not snc.Contains(esn.Code) Then snc = String.Format("{0},{1}", snc, esn.Code)
                        End If
                    End If

                Catch ex As Exception
                    oUow.DropChanges()
                Finally
                    ' Percentage from the row position, for example the fourth of ten rows gives 4
                    ' / 10 * 100 = 40.
                    Dim prgv As Integer = (Records.IndexOf(esn) + 1) / Records.Count * 100
                    If CInt(dx_progress.EditValue) <> prgv Then
                        dx_progress.EditValue = prgv
                        dx_progress.Refresh()
                        ' Lets the form repaint the progress bar while the loop keeps the UI
                        ' thread busy.
                        System.Windows.Forms.Application.DoEvents()
                    End If
                End Try
            Next
        End Using
        dx_sb_Update.Enabled = True
        If shc.Trim.Length > 0 Then
            Dim msg As String = String.Format("Δεν βρέθηκαν οι εξής θέσεις : {0}", shc)
            UiHelper.ShowMessageBox("Εισαγωγή ραφιών", msg)
        End If
        If snc.Trim.Length > 0 Then
            Dim msg As String = String.Format("Δεν βρέθηκαν οι εξής κωδικοί : {0}", snc)
            UiHelper.ShowMessageBox("Εισαγωγή ραφιών", msg)
        End If
    End Sub
End Class
