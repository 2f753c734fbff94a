' Provides the Ultra Mobile page's cached bar actions and the file-driven work behind them:
' filtering the page grid by item codes read from a text file, opening a production-update flyout,
' and opening a SQLite, Access or CSV data source. Each Actions_ function builds its
' DelegateAction on the first call, keeps it in a field and returns that same instance afterwards,
' and the action body turns any exception into a message box. OpenUltraMobile chooses a path by
' file extension: SQLite and Access files get a connection string and go to OpenSQLite or
' OpenAccess, while a CSV is first converted by ExcelToSqlite into a .db3 file in the same folder.
' OpenSQLite and OpenAccess show a wait cursor on the first open form and set it back to the
' default in their Finally blocks.
Imports System.IO
Imports NortaVan.Data.UltraMobile.Model
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraBars
Imports NortaVan.Data.ObjectsController
Imports NortaVan.Data.RalvoRix.Model
Imports DevExpress.XtraLayout
Imports NortaVan.Data.nortaVan2025
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Frames
Imports System.Drawing
Imports NortaVan.UI.Controls.uc_UltraMobile
Imports DevExpress.XtraPrinting.Caching
Imports System.Windows.Forms
Imports NortaVan.Utils.Viva
Imports System.Net.Http
Imports NortaVan.Services.SmsClient
Imports Osrm
Imports NortaVan.Data.Paragg1.Model
Imports DevExpress.XtraEditors
Imports NortaVan.Data.Paragg1
Imports DevExpress.XtraSpreadsheet.Forms
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Filtering
Imports NortaVan.Core.General
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Customization
Imports NortaVan.Core.General.UiHelper
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.ComputerDist
Imports NortaVan.Database
Imports Babel
Imports System.Runtime.CompilerServices
Imports System.CodeDom


Partial Public Class pg_UltraMobile
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page


    ''' <summary>
    ''' Holds the ComLog action once built; because it is typed Object, the members set in the With
    ''' block below are resolved at run time.
    ''' </summary>
    Private _Action_Import_ComLogFile As Object
    ''' <summary>
    ''' The first call creates and configures the action and later calls return the cached one; the
    ''' Function() True predicate lets the action run at any time.
    ''' </summary>
    Private Function Actions_Import_ComLog() As DelegateAction
        If Equals(_Action_Import_ComLogFile, Nothing) Then
            _Action_Import_ComLogFile = New DelegateAction(Function() True, New System.Action(Sub()

                                                                                        Try
                                                                                            ' UpdateDimsFromFile builds a new flyout on each
                                                                                            ' read, so every click shows a fresh
                                                                                            ' uc_UpdateDimsFromFile.
                                                                                            Call UpdateDimsFromFile.ShowDialog
                                                                                        Catch ex As Exception
                                                                                            ShowMessageBox("Ενημέρωση από αρχείο ComLog", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                                        End Try

                                                                                    End Sub))
            ' Navigation type on the right edge places the button on the right of the action bar,
            ' and HideBarOnClick closes the bar once it is clicked.
            With _Action_Import_ComLogFile
                .Caption = "ComLog"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideBarOnClick
                .Image = Core.Resources.Images.ButtonImages.Import
            End With
        End If
        Return _Action_Import_ComLogFile
    End Function


    ''' <summary>
    ''' Same lazy, cached pattern as the ComLog action, but the body runs OpenFilterFile, so a
    ''' failure while reading or filtering shows as a message box instead of escaping the action.
    ''' </summary>
    Private Function Actions_ItemsFromFile() As DelegateAction

        If Equals(_ItemsFromFile, Nothing) Then
            _ItemsFromFile = New DelegateAction(Function() True, New System.Action(Sub()

                                                                            Try
                                                                                Call OpenFilterFile()
                                                                            Catch ex As Exception
                                                                                ShowMessageBox("Αναζήτηση ειδών από αρχείο κειμένου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                            End Try

                                                                        End Sub))
            With _ItemsFromFile
                .Caption = "Αρχείο ειδών"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideBarOnClick
                .Image = Core.Resources.Images.ButtonImages.Refresh
            End With
        End If
        Return _ItemsFromFile

    End Function


    ''' <summary>
    ''' Reads item numbers or ranges from a text file, turns each into a full carpet code and
    ''' applies them as an IN filter on UltraCarpet.OID in GridView; nothing changes if the dialog
    ''' is cancelled.
    ''' </summary>
    Private Sub OpenFilterFile()

        Dim od As New XtraOpenFileDialog

        With od
            .Title = "Επιλογή αρχείου ειδών προς φόρτωση"
            .Filter = "Αρχεία κειμένου (*.txt)|*.txt"
            .RestoreDirectory = True
        End With

        If od.ShowDialog = DialogResult.OK Then

            ' Each code is the current year, then a three-character prefix, then the number padded
            ' to five digits; the prefix is the first three characters of the file name when they
            ' are numeric, otherwise "000", so "012list.txt" gives prefix 012.
            Dim fnam As String = "000"
            If IsNumeric(od.SafeFileName.Substring(0, 3)) Then fnam = od.SafeFileName.Substring(0, 3)

            ' Each accepted code is appended followed by a comma, and the list is closed after the
            ' loop.
            Dim criterion As String = String.Format("[UltraCarpet.OID] in (")
            Dim sr As New StreamReader(od.FileName)

            ' Counts non-empty lines, not codes actually added; it only decides whether a trailing
            ' comma is trimmed.
            Dim rA As Integer = 0

            Do While sr.Peek() >= 0

                Dim line As String = sr.ReadLine()

                If Not String.IsNullOrEmpty(line) Then

                    ' A line that fails to parse is skipped here so the rest of the file is still
                    ' read.
                    Try

                        rA += 1
                        Dim idx As Long
                        ' A line with exactly one hyphen is read as an inclusive range; any other
                        ' line is read as a single number.
                        If line.Contains("-") AndAlso line.Split("-").Count = 2 Then
                            'Range From - to

                            Dim froma As Integer
                            Dim toa As Integer
                            ' The range is used only when both ends parse and the end is larger
                            ' than the start, so "5-5" or "9-3" add nothing; "12-14" with prefix
                            ' 012 appends the year followed by 01200012, then 01200013 and
                            ' 01200014.
                            If Integer.TryParse(line.Split("-")(0), froma) AndAlso Integer.TryParse(line.Split("-")(1), toa) AndAlso (toa - froma) > 0 Then
                                Dim range() As Integer = Enumerable.ToArray(Enumerable.Range(froma, toa - froma + 1))
                                For Each id As Integer In range
                                    criterion = String.Format("{0}{1}{2}{3},", criterion, Date.Today.Year, fnam, id.ToString.PadLeft(5, "0"))
                                Next
                            End If

                        Else

                            ' A single line "7" becomes the year, the prefix and 00007; numbers
                            ' with more than five digits are appended unpadded and untruncated.
                            If Long.TryParse(line, idx) Then
                                criterion = String.Format("{0}{1}{2}{3},", criterion, Date.Today.Year, fnam, idx.ToString.PadLeft(5, "0"))
                            End If

                        End If

                    Catch ex As Exception

                    End Try


                End If
            Loop

            sr.Close()

            ' Drops the comma that follows the last appended code.
            If rA > 0 Then criterion = criterion.Substring(0, criterion.Length - 1)
            criterion = String.Format("{0}{1}", criterion, ")")
            ' Parsing the assembled text replaces whatever filter the grid view had.
            Me.GridView.ActiveFilterCriteria = CriteriaOperator.Parse(criterion)

        End If

    End Sub

    ''' <summary>
    ''' Holds the Codes action once built; like the ComLog action it opens the production-update
    ''' flyout and differs only in caption, image and error title.
    ''' </summary>
    Private _CodesFile As Object
    Private Function Actions_CodesFromFile() As DelegateAction
        If Equals(_CodesFile, Nothing) Then
            _CodesFile = New DelegateAction(Function() True, New System.Action(Sub()

                                                                        Try
                                                                            Call UpdateDimsFromFile.ShowDialog
                                                                        Catch ex As Exception
                                                                            ShowMessageBox("Ενημέρωση θέσεων από αρχείο κειμένου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                        End Try


                                                                    End Sub))
            With _CodesFile
                .Caption = "Codes"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideBarOnClick
                .Image = Core.Resources.Images.ButtonImages.Refresh
            End With
        End If
        Return _CodesFile
    End Function

    ''' <summary>
    ''' Each Get creates a new FlyoutAction, a 560 by 600 uc_UpdateDimsFromFile and a FlyoutDialog
    ''' owned by the first open form, so no dialog state carries over between showings; callers call
    ''' ShowDialog on the result.
    ''' </summary>
    Private ReadOnly Property UpdateDimsFromFile As FlyoutDialog
        Get
            Dim flo As New FlyoutAction
            flo.Caption = "Ενημέρωση παραγωγής από αρχείο"
            Dim GnFilter As New uc_UpdateDimsFromFile With {.Width = 560, .Height = 600}
            Dim DlgP As New FlyoutDialog(Application.OpenForms(0), flo, GnFilter)
            Return DlgP
        End Get
    End Property


    Private Sub Print()

    End Sub

    ''' <summary>
    ''' Lets the user pick a data file and dispatches on its extension; dbf and cs record the chosen
    ''' format and connection string for each branch.
    ''' </summary>
    Private Sub OpenUltraMobile()

        Dim dbf As dbFormat
        Dim cs As String

        Dim od As New XtraOpenFileDialog

        With od
            .Title = "Επιλογή αρχείου προέλευσης δεδομένων"
            ' The first filter pattern *.db* matches both .db and .db3, the two extensions treated
            ' as SQLite below; only extensions named in the Select Case lead anywhere, and
            ' anything else, .accdb included, reaches Case Else.
            .Filter = "Αρχεία sqlite (*.db3)|*.db*|Αρχεία Access (*.mdb)|*.mdb|Νεότερα Αρχεία Access (*.accdb)|*.accdb|Αρχεία Excel (*.csv)|*.csv"
            .RestoreDirectory = True
        End With

        If od.ShowDialog = DialogResult.OK Then

            ' The extension without its dot, so "scan.db3" gives "db3".
            Dim dbtype As String = Path.GetExtension(od.FileName).TrimStart("."c)

            Select Case dbtype

                Case "db3", "db"

                    dbf = dbFormat.sqlite
                    cs = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(od.FileName)
                    ' Appending DateTimeKind=Utc makes dates read from the SQLite file come back
                    ' marked as UTC.
                    cs = String.Format("{0};DateTimeKind=Utc", cs)
                    Call OpenSQLite(cs)

                Case "mdb"

                    dbf = dbFormat.access
                    cs = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(od.FileName)
                    Call OpenAccess(cs)

                Case "csv"

                    ' The CSV is converted to a SQLite file next to it; Nothing means the
                    ' conversion failed outside the per-row handling.
                    Dim dbn As String = ExcelToSqlite(od.FileName)
                    If Equals(dbn, Nothing) Then
                        ShowMessageBox("Μετατροπή αρχείου", "Η μετατροπή του αρχείου απέτυχε !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    dbf = dbFormat.sqlite
                    cs = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(dbn)


                Case Else
                    Exit Sub
            End Select

        End If


    End Sub


    ''' <summary>
    ''' Reads the CSV, uses the header row to locate columns by name, and inserts or updates one
    ''' Carpet per row, keyed by its barcode, in a SQLite file named after the CSV; returns that
    ''' file's path, or Nothing when an exception escapes the row loop.
    ''' </summary>
    Private Function ExcelToSqlite(FileName As String) As String
        ExcelToSqlite = Nothing
        Dim sqls As Session = Nothing

        Dim fi As New FileInfo(FileName)
        ' "C:\in\scan.csv" gives "C:\in\scan.db3"; Replace removes ".csv" wherever it appears in
        ' the name.
        Dim sqlfile As String = String.Format("{0}\{1}.db3", fi.Directory.ToString(), fi.Name.Replace(".csv", ""))

        Try

            Dim connectionString As String = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(sqlfile)
            ' DatabaseAndSchema lets XPO create the database file and the Carpet table when they
            ' do not exist yet.
            sqls = New Session With {.ConnectionString = connectionString, .AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema}
            Dim csvr As New Microsoft.VisualBasic.FileIO.TextFieldParser(FileName)
            csvr.Delimiters = New String() {","}
            csvr.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            Dim cc As New XPCollection(Of NortaVan.Data.RalvoRix.Model.Carpet)(sqls)

            ' The first row is the header; columns are found by exact name, and IndexOf returns -1
            ' for a missing name, which makes the later array access throw.
            Dim fields() As String = csvr.ReadFields
            Dim idxBarcode As Integer = fields.ToList.IndexOf("barcode_raw")
            Dim idxSecBar As Integer = fields.ToList.IndexOf("XALI_32bit")

            Dim idx As Integer = 0

            Do Until csvr.EndOfData

                Dim fdata() As String = csvr.ReadFields()

                Try
                    idx += 1
                    ' idx numbers data rows from 1 without the header; a row whose field count
                    ' differs from the header is reported and skipped.
                    If Not fields.Count = fdata.Count Then
                        ShowMessageBox("Μετατροπή αρχείου", String.Format("Λανθασμένος αριθμός πεδίων στην γραμμή {0}", idx), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Continue Do
                    End If

                    Dim barcode As String = fdata(idxBarcode)
                    ' A barcode of "0" is replaced by the current year minus 2000 followed by the
                    ' XALI_32bit value; when that is also "0" the row is reported and skipped.
                    If barcode = "0" Then
                        If Not fdata(idxSecBar) = "0" Then
                            barcode = String.Format("{0}{1}", Date.Now.Year - 2000, fdata(idxSecBar))
                        Else
                            ShowMessageBox("Μετατροπή αρχείου", String.Format("Λανθασμένο bar code στην γραμμή {0}", idx), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Continue Do
                        End If
                    End If

                    Dim crp As NortaVan.Data.RalvoRix.Model.Carpet
                    Dim uid As Long

                    ' Rows whose barcode is not a whole number are skipped without a message.
                    If Long.TryParse(barcode, uid) Then

                        ' Looks up an existing Carpet by barcode so a re-imported row updates
                        ' instead of duplicating.
                        crp = sqls.GetObjectByKey(GetType(NortaVan.Data.RalvoRix.Model.Carpet), uid)
                        ' The timestamp takes the date from the first column and the hour, minute
                        ' and second from the second column; CType parses both strings with the
                        ' current culture.
                        Dim created As Date = CType(fdata(0), Date)
                        created = created.AddHours(CType(fdata(1), Date).Hour)
                        created = created.AddMinutes(CType(fdata(1), Date).Minute)
                        created = created.AddSeconds(CType(fdata(1), Date).Second)
                        ' A new barcode creates a Carpet with key and timestamp, fills every
                        ' column by header name, adds it to cc and saves it at once.
                        If Equals(crp, Nothing) Then
                            crp = New NortaVan.Data.RalvoRix.Model.Carpet(sqls, uid, created)
                            With crp
                                ' Any failed conversion here throws into the row handler, which
                                ' reports it and moves on to the next row.
                                .Length = CType(fdata(fields.ToList.IndexOf("mhkos")), Decimal)
                                .Width = CType(fdata(fields.ToList.IndexOf("platos")), Decimal)
                                .Categorie = CType(fdata(fields.ToList.IndexOf("eidos")), Integer)
                                .ArithmosLeke = CType(fdata(fields.ToList.IndexOf("fores_paushs")), Short)
                                .Customer = CType(fdata(fields.ToList.IndexOf("pelatis")), String)
                                .EidosKrosi = CType(fdata(fields.ToList.IndexOf("eidos_krosia")), Short)
                                .EidosReli = CType(fdata(fields.ToList.IndexOf("eidos_relia")), Short)
                                .MetraKrosi = CType(fdata(fields.ToList.IndexOf("metra_krosia")), Decimal)
                                .MetraReli = CType(fdata(fields.ToList.IndexOf("metra_relia")), Decimal)
                                .Remark = CType(fdata(fields.ToList.IndexOf("sxolio")), UInt64)
                                .SecEpexergasias = CType(fdata(fields.ToList.IndexOf("xronos_skopismatos")), Short)
                                .SecFast = CType(fdata(fields.ToList.IndexOf("grhgorh_taxythta")), Short)
                                .SecLeke = CType(fdata(fields.ToList.IndexOf("xronos_paushs")), Short)
                                .SecNaylon = CType(fdata(fields.ToList.IndexOf("xronos_naylon")), Short)
                                .SecXaliou = CType(fdata(fields.ToList.IndexOf("xronos_synolo")), Short)
                                .User = CType(fdata(fields.ToList.IndexOf("xeirist")), String)
                            End With
                            cc.Add(crp)
                            crp.Save()
                        Else
                            ' An existing Carpet is rewritten only when its Created differs from
                            ' the row's timestamp, so importing the same CSV twice leaves matching
                            ' records untouched.
                            If Not crp.Created = created Then
                                With crp
                                    .Length = CType(fdata(fields.ToList.IndexOf("mhkos")), Decimal)
                                    .Width = CType(fdata(fields.ToList.IndexOf("platos")), Decimal)
                                    .Categorie = CType(fdata(fields.ToList.IndexOf("eidos")), Integer)
                                    .ArithmosLeke = CType(fdata(fields.ToList.IndexOf("fores_paushs")), Short)
                                    .Customer = CType(fdata(fields.ToList.IndexOf("pelatis")), String)
                                    .EidosKrosi = CType(fdata(fields.ToList.IndexOf("eidos_krosia")), Short)
                                    .EidosReli = CType(fdata(fields.ToList.IndexOf("eidos_relia")), Short)
                                    .MetraKrosi = CType(fdata(fields.ToList.IndexOf("metra_krosia")), Decimal)
                                    .MetraReli = CType(fdata(fields.ToList.IndexOf("metra_relia")), Decimal)
                                    .Remark = CType(fdata(fields.ToList.IndexOf("sxolio")), UInt64)
                                    .SecEpexergasias = CType(fdata(fields.ToList.IndexOf("xronos_skopismatos")), Short)
                                    .SecFast = CType(fdata(fields.ToList.IndexOf("grhgorh_taxythta")), Short)
                                    .SecLeke = CType(fdata(fields.ToList.IndexOf("xronos_paushs")), Short)
                                    .SecNaylon = CType(fdata(fields.ToList.IndexOf("xronos_naylon")), Short)
                                    .SecXaliou = CType(fdata(fields.ToList.IndexOf("xronos_synolo")), Short)
                                    .User = CType(fdata(fields.ToList.IndexOf("xeirist")), String)
                                    .Created = created
                                End With
                                crp.Save()
                            End If
                        End If

                    End If

                Catch ex As Exception
                    ' A failing row is reported and the loop continues with the next row.
                    ShowMessageBox("Μετατροπή αρχείου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try


            Loop

            ' Reached only after every row has been handled, so a path here means the file was
            ' read through to the end.
            Return sqlfile


        Catch ex As Exception
            ShowMessageBox("Μετατροπή αρχείου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on both success and failure, so the session's connection is closed whether or
            ' not the import finished.
            If Not Equals(sqls, Nothing) Then sqls.Disconnect()
            fi = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Connects to the SQLite file and tells its layout apart by table name: a Carpet table is
    ''' checked first, then ScannedCarpets, and a file with neither is rejected with a message.
    ''' </summary>
    Private Sub OpenSQLite(cs As String)

        Try

            Application.OpenForms(0).Cursor = Cursors.WaitCursor
            Dim sqlS As New Session With {.ConnectionString = cs, .AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.SchemaOnly}
            sqlS.Connect()
            ' A provider built on the session's own connection is used only to list the tables in
            ' the file.
            Dim sqlProvider As New DevExpress.Xpo.DB.SQLiteConnectionProvider(sqlS.Connection, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)

            ' GetStorageTablesList(False) lists tables without views.
            If sqlProvider.GetStorageTablesList(False).Contains("Carpet") Then


            ElseIf sqlProvider.GetStorageTablesList(False).Contains("ScannedCarpets") Then

                ' The ScannedCarpets branch opens a ScannedCarpet collection on the session and
                ' finds the grid of the page registered as "UltraMobile" in UiHelper.View's
                ' content containers.
                Dim carpets As New XPCollection(Of NortaVan.Data.PersistentObjects.Model.ScannedCarpet)(sqlS)
                Dim dPage As Page = CType(UiHelper.View.ContentContainers("UltraMobile"), Page)
                Dim GC As GridControl = CType(CType(dPage.Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, uc_UltraMobile).GridControl
                GC = Nothing
                dPage = Nothing

            Else
                ShowMessageBox("Ανοιγμα αρχείου Ultra Mobile", "Λανθασμένη μορφή αρχείoυ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Exit Sub inside Try still runs Finally, so the cursor is reset on this path too.
                Exit Sub
            End If

        Catch ex As Exception
            ShowMessageBox("Ανοιγμα αρχείου Ultra Mobile", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Application.OpenForms(0).Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Sets the wait cursor for the Access path and resets it in Finally; an exception shows under
    ''' the same caption as the SQLite path.
    ''' </summary>
    Private Sub OpenAccess(cs As String)

        Try

            Application.OpenForms(0).Cursor = Cursors.WaitCursor

        Catch ex As Exception
            ShowMessageBox("Ανοιγμα αρχείου Ultra Mobile", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Application.OpenForms(0).Cursor = Cursors.Default
        End Try

    End Sub


End Class
