' Shows a page whose grid lists CheckCarpet wrappers loaded from a measurement database that the
' user picks. The file is either an sqlite or Access file opened directly, or a comma-separated
' file that is first converted into a new sqlite file beside it. The constructor builds a
' uc_Production document and names the page RalvoRix, and every later lookup of the grid through
' UiHelper.View.ContentContainers depends on that name. Page buttons are dispatched by their Tag
' strings, either to a progress dialog or to a refresh of every row. Double-clicking a row opens
' an editor for its Carpet, and the editor's callbacks refresh the matching row and return to this
' page.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraGrid
Imports NortaVan.Core.Resources
Imports NortaVan.Core.General
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports NortaVan.Data.RalvoRix.Model
Imports VB = Microsoft.VisualBasic

Public Class pg_RalvoRix
    Inherits WindowsUI.Page

#Region "Member Variables"
    Private _ProgressForm As FlyoutDialog
    Private WithEvents _View As BandedGridView
#End Region

    Public Sub New()
        MyBase.New()
        Me.Name = "RalvoRix"
        Me.Subtitle = "Αρχείο μετρήσεων Ultra Mec"

        Dim doc As New uc_Production
        Me.Document = UiHelper.View.AddDocument(doc)
        Call InitButtons()
        ' The grid's DoubleClick is wired after the document exists, so each page instance reacts
        ' to double-clicks on its own grid.
        AddHandler DirectCast(doc.GridControl, GridControl).DoubleClick, AddressOf Me.IndexGrid_DoubleClick
    End Sub

    ''' <summary>
    ''' Replaces the grid's rows with the given list. RefreshValue later casts the grid's data
    ''' source back to List(Of CheckCarpet), so callers must pass that type. The wait cursor is set
    ''' on the first open form and restored in Finally, even when the lookup fails.
    ''' </summary>
    Public Sub Assign(ByVal items As List(Of CheckCarpet))
        Try
            Application.OpenForms.Item(0).Cursor = Cursors.WaitCursor
            ' The grid is found through the container named RalvoRix, which is the Name set in
            ' the constructor.
            With DirectCast(UiHelper.View.ContentContainers!RalvoRix, WindowsUI.Page)
                With DirectCast(DirectCast(.Document, WindowsUI.Document).Control, uc_Production).GridControl
                    .DataSource = items
                End With
            End With
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ανοιγμα αρχείου RalvoRix", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Application.OpenForms.Item(0).Cursor = Cursors.Default
        End Try
    End Sub

#Region "Index Grid"

    Public Sub IndexGrid_DoubleClick(sender As Object, e As EventArgs)
        ' Rows with no Carpet are ignored. The editor receives RefreshValue for a saved edit and
        ' CancelChanges for a cancelled one, and both bring this page back.
        If Not Equals(View.GetFocusedRow.Carpet, Nothing) Then
            UiHelper.Editors.ShowEditor(Me, View.GetFocusedRow.Carpet, AddressOf Me.RefreshValue, AddressOf Me.CancelChanges, False, True, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Finds the CheckCarpet whose OID equals the edited Carpet's OID and calls its Refresh, so the
    ''' grid shows the values the editor wrote. If none matches, only the grid is repainted.
    ''' Activating the RalvoRix container returns to this page after the editor closes.
    ''' </summary>
    Public Sub RefreshValue(ByRef Row As Object)
        Dim tmp = CType(Row, NortaVan.Data.PersistentObjects.Model.Carpet)
        Dim Obj = DirectCast(View.DataSource, List(Of CheckCarpet)).Where(Function(o) o.OID = tmp.OID).FirstOrDefault
        If Not Equals(Obj, Nothing) Then
            Obj.Refresh()
        End If
        View.RefreshData()
        UiHelper.View.ActivateContainer(UiHelper.View.ContentContainers!RalvoRix)
    End Sub

    Public Sub CancelChanges(ByRef Row As Object)
        UiHelper.View.ActivateContainer(UiHelper.View.ContentContainers!RalvoRix)
    End Sub

#End Region

#Region "Properties"

    Protected Friend ReadOnly Property View As BandedGridView
        Get
            ' Reached through Document, so it is valid only after the constructor has assigned the
            ' uc_Production document. The cast throws if the grid's main view is not banded.
            Return DirectCast(DirectCast(Document.Control, uc_Production).GridControl.MainView, BandedGridView)
        End Get
    End Property

#End Region

#Region "Helper Methods"

    Protected Friend Sub InitButtons()
        ' Clearing first keeps repeated calls from stacking duplicate buttons. The Tag values are
        ' the keys the ButtonClick handler matches, so a renamed tag leaves its button doing
        ' nothing.
        Buttons.Clear()

        Dim btnNext As New WindowsUIButton With {.Caption = Captions.Buttons.Apply, .Image = Images.ButtonImages.Apply, .Tag = "Update"}
        Buttons.Add(btnNext)

        Dim btnXcel As New WindowsUIButton With {.Caption = Captions.Buttons.Refresh, .Image = Images.ButtonImages.Refresh, .Tag = "Refresh"}
        Buttons.Add(btnXcel)
    End Sub

    Private Sub pg_RalvoRix_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick
        ' Dispatches on the Tag set in InitButtons; a tag with no matching Case does nothing.
        Select Case DirectCast(e.Button, BaseButton).Tag
            Case "Import"
                OpenRalvoRix()
            Case "Update"
                ' The grid is repainted only when the dialog closes with Cancel; other results
                ' leave it as it is.
                If ProgressForm.ShowDialog() = DialogResult.Cancel Then
                    With DirectCast(DirectCast(Document.Control, uc_Production).GridControl.MainView, DevExpress.XtraGrid.Views.Base.BaseView)
                        .RefreshData()
                    End With
                End If
            Case "Refresh"
                Try
                    Application.OpenForms.Item(0).Cursor = Cursors.WaitCursor
                    With CType(Document.Control, uc_Production)
                        ' This cast requires the main view to be an AdvBandedGridView. Otherwise
                        ' it throws, and the error message below is shown instead.
                        With DirectCast(.GridControl.MainView, AdvBandedGridView)
                            ' Each wrapper reloads its own data first, then a single RefreshData
                            ' repaints the grid once for all rows.
                            For i = 0 To .RowCount - 1
                                CType(.GetRow(i), CheckCarpet).Refresh()
                            Next
                            .RefreshData()
                        End With
                    End With
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Ανανέωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    Application.OpenForms.Item(0).Cursor = Cursors.Default
                End Try
        End Select
    End Sub

    Private Sub OpenRalvoRix()
        Dim OpenFile As New XtraOpenFileDialog With {.Title = "Επιλογή αρχείου προέλευσης δεδομένων"}
        With OpenFile
            .Filter = "Αρχεία sqlite (*.db3)|*.db3|Αρχεία Access (*.mdb)|*.mdb|Νεότερα Αρχεία Access (*.accdb)|*.accdb|Αρχεία Excel (*.csv)|*.csv"
            .RestoreDirectory = True

        End With

        Dim ConnStr As String = Nothing
        Dim DbType As dbFormat
        If OpenFile.ShowDialog() = DialogResult.OK Then
            ' Only the text after the last dot picks the format, so a name such as a.b.csv counts
            ' as csv. The .mdb and .accdb extensions both map to Access but use different
            ' connection string builders.
            Select Case OpenFile.FileName.Split("."c).Last
                Case "db3"
                    DbType = dbFormat.Sqlite
                    ConnStr = SQLiteConnectionProvider.GetConnectionString(OpenFile.FileName)

                Case "mdb"
                    DbType = dbFormat.Access
                    ConnStr = AccessConnectionProvider.GetConnectionString(OpenFile.FileName)

                Case "accdb"
                    DbType = dbFormat.Access
                    ConnStr = AccessConnectionProvider.GetConnectionStringACE(OpenFile.FileName, "")

                Case "csv"
                    ' The grid is emptied before conversion, so it stops showing the previous rows
                    ' while the csv is turned into an sqlite file.
                    With DirectCast(UiHelper.View.ContentContainers!RalvoRix, WindowsUI.Page)
                        With DirectCast(DirectCast(.Document, WindowsUI.Document).Control, uc_Production).GridControl
                            .DataSource = Nothing
                        End With
                    End With
                    Dim NewSqllitedb = ExcelToSqlite(OpenFile.FileName)
                    ' ExcelToSqlite returns Nothing only when its outer Try fails. Errors in
                    ' single rows still give a path.
                    If Equals(NewSqllitedb, Nothing) Then
                        UiHelper.ShowMessageBox("Μετατροπή αρχείου", "Η μετατροπή του αρχείου απέτυχε !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else
                        DbType = dbFormat.Sqlite
                        ConnStr = SQLiteConnectionProvider.GetConnectionString(NewSqllitedb)
                    End If
                Case Else
                    ' Unknown extensions and a cancelled dialog both leave the grid as it was.
                    Exit Sub
            End Select

        Else
            Exit Sub
        End If

        Try
            Application.OpenForms.Item(0).Cursor = Cursors.WaitCursor
            ' AutoCreateOption.None reads the opened file as is and creates no tables. Every
            ' Carpet in the file is loaded through the XPCollection and wrapped in a CheckCarpet,
            ' and that list becomes the grid's data source.
            Dim dc As New Session With {.ConnectionString = ConnStr, .AutoCreateOption = AutoCreateOption.None}
            Dim xpc = New XPCollection(Of Carpet)(dc)
            Dim Carpets = xpc.Select(Function(c) New CheckCarpet(c)).ToList
            With DirectCast(UiHelper.View.ContentContainers!RalvoRix, WindowsUI.Page)
                With DirectCast(DirectCast(.Document, WindowsUI.Document).Control, uc_Production).GridControl
                    .DataSource = Carpets
                End With
            End With
        Catch ex As Exception
            ' A connection or schema error is shown, and the grid keeps what it had; for a csv,
            ' that is the empty source set above.
            UiHelper.ShowMessageBox("Ανοιγμα αρχείου RalvoRix", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Application.OpenForms.Item(0).Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Converts the csv into an sqlite file with the same folder and name, so C:\data\run.csv
    ''' becomes C:\data\run.db3, and returns that path, or Nothing if the outer Try fails. Rows are
    ''' matched to stored Carpet objects by barcode key, so an existing .db3 with that name is
    ''' merged into rather than replaced.
    ''' </summary>
    Private Function ExcelToSqlite(ByVal FileName As String) As String
        ExcelToSqlite = Nothing
        Dim s As Session = Nothing
        Dim f As New System.IO.FileInfo(FileName)
        Dim NewSqllitedb = String.Format("{0}\{1}.db3", f.Directory.ToString, f.Name.Replace(".csv", ""))

        Try
            Dim ConnStr = SQLiteConnectionProvider.GetConnectionString(NewSqllitedb)
            ' DatabaseAndSchema creates the file and tables when they are missing. Files opened
            ' directly in OpenRalvoRix use None, so those files must already have the schema.
            s = New Session With {.ConnectionString = ConnStr, .AutoCreateOption = AutoCreateOption.DatabaseAndSchema}
            Dim MyParser As New FileIO.TextFieldParser(FileName)
            MyParser.Delimiters = New String() {","}
            MyParser.TextFieldType = FileIO.FieldType.Delimited
            Dim xpc = New XPCollection(Of Carpet)(s)
            Dim xpCurrentRow As NortaVan.Data.RalvoRix.Model.Carpet
            ' The first line is the header. Columns are later found by header name, except the
            ' date and time, which are read from positions 0 and 1.
            Dim Headers As String() = MyParser.ReadFields()
            ' IndexOf returns -1 for a missing header. Indexing Fields with -1 throws inside the
            ' per-row Try, so each row then fails with its own message.
            Dim BarcodeIndex As Integer = Headers.ToList.IndexOf("barcode_raw")
            Dim XaliIndex As Integer = Headers.ToList.IndexOf("XALI_32bit")
            Dim LineNumber As Integer = 0
            Do While MyParser.EndOfData = False
                Dim Fields As String() = MyParser.ReadFields()
                Try
                    ' LineNumber counts data rows only, with 1 being the first line after the
                    ' header. It is raised before any check, so a skipped row still advances it.
                    LineNumber += 1
                    If Not Headers.Count = Fields.Count Then
                        UiHelper.ShowMessageBox("Μετατροπή αρχείου", String.Format("Λανθασμένος αριθμός πεδίων στην γραμμή {0}", LineNumber), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Continue Do
                    End If

                    Dim Barcode As Long
                    Dim BarcodeText As String = Fields(BarcodeIndex)
                    ' A barcode of 0 is rebuilt as Year - 2000 followed by XALI_32bit; with Year -
                    ' 2000 equal to 25 and XALI_32bit equal to 4711, the key text is 254711. When
                    ' both values are 0, the row is reported and skipped.
                    If BarcodeText = "0" Then
                        If Fields(XaliIndex) <> "0" Then
                            BarcodeText = String.Format("{0}{1}", Date.Now.Year - 2000, Fields(XaliIndex))
                        Else
                            UiHelper.ShowMessageBox("Μετατροπή αρχείου", String.Format("Λανθασμένο bar code στην γραμμή {0}", LineNumber), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Continue Do
                        End If
                    End If

                    ' Rows whose barcode text is not a valid Long are skipped without a message.
                    If Long.TryParse(BarcodeText, Barcode) Then
                        xpCurrentRow = DirectCast(s.GetObjectByKey(GetType(Carpet), Barcode), Carpet)
                        ' Takes the day from column 0 and the hour, minute and second from column
                        ' 1, both parsed by CDate with the current culture. A column-1 time of
                        ' 14:20:09 gives the column-0 day at 14:20:09.
                        Dim RowDate As Date = CDate(Fields(0)).AddHours(CDate(Fields(1)).Hour).AddMinutes(CDate(Fields(1)).Minute).AddSeconds(CDate(Fields(1)).Second)
                        ' A barcode not yet stored creates a new Carpet keyed by it, fills it from
                        ' the named columns and saves it at once.
                        If Equals(xpCurrentRow, Nothing) Then
                            xpCurrentRow = New Carpet(s, Barcode, RowDate)
                            With xpCurrentRow
                                .Length = CDec(Fields(Headers.ToList.IndexOf("mhkos")))
                                .Width = CDec(Fields(Headers.ToList.IndexOf("platos")))
                                .Categorie = CInt(Fields(Headers.ToList.IndexOf("eidos")))
                                .ArithmosLeke = CShort(Fields(Headers.ToList.IndexOf("fores_paushs")))
                                .Customer = Fields(Headers.ToList.IndexOf("pelatis"))
                                .EidosKrosi = CShort(Fields(Headers.ToList.IndexOf("eidos_krosia")))
                                .EidosReli = CShort(Fields(Headers.ToList.IndexOf("eidos_relia")))
                                .MetraKrosi = CDec(Fields(Headers.ToList.IndexOf("metra_krosia")))
                                .MetraReli = CDec(Fields(Headers.ToList.IndexOf("metra_relia")))
                                .Remark = CULng(Fields(Headers.ToList.IndexOf("sxolio")))
                                .SecEpexergasias = CShort(Fields(Headers.ToList.IndexOf("xronos_skopismatos")))
                                .SecFast = CShort(Fields(Headers.ToList.IndexOf("grhgorh_taxythta")))
                                .SecLeke = CShort(Fields(Headers.ToList.IndexOf("xronos_paushs")))
                                .SecNaylon = CShort(Fields(Headers.ToList.IndexOf("xronos_naylon")))
                                .SecXaliou = CShort(Fields(Headers.ToList.IndexOf("xronos_synolo")))
                                .User = Fields(Headers.ToList.IndexOf("xeirist"))
                            End With
                            xpc.Add(xpCurrentRow)
                            xpCurrentRow.Save()
                        Else
                            ' An existing barcode is rewritten only when its Created value differs
                            ' from this row's timestamp, so importing the same file again leaves
                            ' unchanged rows alone. Otherwise the row's values and timestamp
                            ' replace the stored ones.
                            If xpCurrentRow.Created <> RowDate Then
                                With xpCurrentRow
                                    .Length = CDec(Fields(Headers.ToList.IndexOf("mhkos")))
                                    .Width = CDec(Fields(Headers.ToList.IndexOf("platos")))
                                    .Categorie = CInt(Fields(Headers.ToList.IndexOf("eidos")))
                                    .ArithmosLeke = CShort(Fields(Headers.ToList.IndexOf("fores_paushs")))
                                    .Customer = Fields(Headers.ToList.IndexOf("pelatis"))
                                    .EidosKrosi = CShort(Fields(Headers.ToList.IndexOf("eidos_krosia")))
                                    .EidosReli = CShort(Fields(Headers.ToList.IndexOf("eidos_relia")))
                                    .MetraKrosi = CDec(Fields(Headers.ToList.IndexOf("metra_krosia")))
                                    .MetraReli = CDec(Fields(Headers.ToList.IndexOf("metra_relia")))
                                    .Remark = CULng(Fields(Headers.ToList.IndexOf("sxolio")))
                                    .SecEpexergasias = CShort(Fields(Headers.ToList.IndexOf("xronos_skopismatos")))
                                    .SecFast = CShort(Fields(Headers.ToList.IndexOf("grhgorh_taxythta")))
                                    .SecLeke = CShort(Fields(Headers.ToList.IndexOf("xronos_paushs")))
                                    .SecNaylon = CShort(Fields(Headers.ToList.IndexOf("xronos_naylon")))
                                    .SecXaliou = CShort(Fields(Headers.ToList.IndexOf("xronos_synolo")))
                                    .User = Fields(Headers.ToList.IndexOf("xeirist"))
                                    .Created = RowDate
                                End With
                                xpCurrentRow.Save()
                            End If
                        End If
                    End If
                Catch ex As Exception
                    ' A conversion error in one row is reported and the loop moves on to the next
                    ' row. Rows saved earlier stay in the file.
                    UiHelper.ShowMessageBox("Μετατροπή αρχείου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Loop
            ' Reached only after every line has been read, so a returned path means the file holds
            ' all accepted rows.
            ExcelToSqlite = NewSqllitedb
        Catch ex As Exception
            UiHelper.ShowMessageBox("Μετατροπή αρχείου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Disconnecting releases the sqlite file before OpenRalvoRix opens its own Session on
            ' the returned path.
            If Not Equals(s, Nothing) Then s.Disconnect()
            f = Nothing
        End Try

        Return ExcelToSqlite
    End Function

    ''' <summary>
    ''' Creates the flyout dialog on first use, holding a uc_UpdateFromPlc of width 900, and returns
    ''' that same instance afterwards. On reuse the progress bar is reset to 0, which relies on that
    ''' control being the dialog's first child.
    ''' </summary>
    Private ReadOnly Property ProgressForm As FlyoutDialog
        Get
            If Equals(_ProgressForm, Nothing) Then
                Dim action = New WindowsUI.FlyoutAction With {.Caption = "Ενημέρωση αποθήκης από αρχείο RalvoRix"}
                Dim Control As New uc_UpdateFromPlc With {.Width = 900}
                _ProgressForm = New FlyoutDialog(Application.OpenForms.Item(0), action, Control)

            Else
                Dim Control As uc_UpdateFromPlc = DirectCast(_ProgressForm.Controls.Item(0), uc_UpdateFromPlc)
                Control.dx_pbc_Progress.EditValue = 0
                Control = Nothing
            End If
            Return _ProgressForm
        End Get
    End Property

#End Region

End Class
