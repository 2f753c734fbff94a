' Reads one or more scanner export files, turns each parsable line into an SScanRow, shows them in
' a grid, and on request writes their dimensions and category to ScannedCarpet records. The Plc
' property supplies the layout: file filter, delimiter, column order and width, header skipping,
' and what each column means. Selecting files fills the shared Records list and enables the update
' button. The update then walks that list inside one unit of work, committing row by row. The
' ZebraFile, HandaFile, ComPortFile and JalrelixFile functions parse fixed layouts into the same
' row type on their own.
#Region " Imports "

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.BaseObjects
Imports DevExpress.Data.Filtering
Imports System.Drawing
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Tables
Imports NortaVan.Core.General

Imports DevExpress.XtraEditors.Repository
Imports NortaVan.Data.RalvoRix
Imports DevExpress.Xpo

Imports NortaVan.UI.BaseObjects
Imports System.Diagnostics
#End Region


''' <summary>
''' Screen for loading measured dimensions from files and applying them to scanned carpets; the Plc
''' property must be assigned before the file is chosen.
''' </summary>
Public Class uc_UpdateDimsFromFile


#Region " Private Vars "

#End Region
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Fills the manufacturer label and restricts the open dialog to the PLC's file extension; with
    ''' no Plc set, both keep their designer values.
    ''' </summary>
    Private Sub uc_UpdateShelvesFromFile_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Object.Equals(Plc, Nothing) Then
            dx_sli_Manufacturer.Text = CType(Plc, Model.Auxiliary).DESCRIPTION
            XtraOpenFileDialog1.Filter = Plc.FileExtension
        End If
    End Sub

    ''' <summary>
    ''' Read without a null check once a file is chosen, so it must be assigned before then.
    ''' </summary>
    Public Property Plc() As NortaVan.Data.PersistentObjects.Model.PLC


#Region " Update  integer dims from file"

    ''' <summary>
    ''' Joins all selected paths with ";" into the edit value, which raises EditValueChanged where
    ''' they are split again.
    ''' </summary>
    Private Sub dx_be_File_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles dx_be_File.ButtonClick
        Dim be_edit As ButtonEdit = TryCast(sender, ButtonEdit)
        If XtraOpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            be_edit.EditValue = String.Join(";", XtraOpenFileDialog1.FileNames)
        End If

    End Sub
    ''' <summary>
    ''' Filled by EditValueChanged and consumed by dx_sb_Update_Click; it accumulates rows across
    ''' every file of one selection and is cleared only when the selection changes.
    ''' </summary>
    Dim Records As New List(Of SScanRow)
    Private Sub dx_be_File_EditValueChanged(sender As Object, e As EventArgs) Handles dx_be_File.EditValueChanged
        ' NewValue carries the ";"-joined path string written by the button click.
        Dim ev As ChangingEventArgs = CType(e, ChangingEventArgs)
        ' Reloads the PLC definition so the field layout used below matches what is stored.
        Me.Plc.Reload()
        ' RemoveEmptyEntries drops empty segments, so empty text yields no files, Records stays
        ' empty and the update button ends disabled.
        Dim files() As String = ev.NewValue.ToString.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)
        Records.Clear()


        ' When a Created column exists, rows default to the file's creation time instead of the
        ' current time before that column is read.
        Dim HasCreatedOn As Boolean = Plc.PLC_Fields.Where(Function(x) x.FieldSource = NortaVan.Core.General.PlcField.Created).Count > 0

        For Each item As String In files
            Dim FileData As New IO.FileInfo(item)
            Dim Collaborator As String = "000"
            ' Only without a Collaborator column: a name starting with three digits whose last is
            ' 1–9, e.g. "123_a.txt", gives "123"; "120_a.txt" keeps "000".
            If Plc.PLC_Fields.Where(Function(x) x.FieldSource = NortaVan.Core.General.PlcField.Collaborator).Count = 0 AndAlso System.Text.RegularExpressions.Regex.Match(FileData.Name.Replace(FileData.Extension, Nothing).Substring(0, 3), "([0-9][0-9][1-9])").Success Then
                Collaborator = FileData.Name.Replace(FileData.Extension, Nothing).Substring(0, 3)
            End If

            ' These boxes are overwritten per file, so after several files they show the last one.
            dx_te_collaborator.EditValue = Collaborator
            dx_te_Packed.EditValue = FileData.CreationTime
            ' Files with any other extension are skipped without a message.
            Select Case FileData.Extension
                Case ".txt", ".log", ".csv"
                    Try
                        Me.Cursor = Cursors.WaitCursor
                        Dim packed As DateTime = Nothing

                        ' Without a code column no row can get an identity, so the whole handler
                        ' stops; later files are not read, the Finally still binds the grid, and
                        ' the button stays disabled.
                        If Plc.PLC_Fields.Where(Function(x) x.FieldSource = NortaVan.Core.General.PlcField.code).Count = 0 Then
                            dx_sb_Update.Enabled = False
                            Exit Sub
                        End If

                        If Plc.PLC_Fields.Where(Function(x) x.FieldSource = NortaVan.Core.General.PlcField.Created).Count = 0 Then
                            If Not DateTime.TryParse(FileData.Name.Replace(FileData.Extension, Nothing), packed) Then
                                DateTime.TryParse(FileData.CreationTime, packed)
                            End If
                        End If
                        Dim extractef_Rows As New List(Of String())
                        Select Case Plc.Delimiter
                            Case FieldDelimiter.None
                                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(item)
                                    MyReader.TextFieldType = FileIO.FieldType.FixedWidth
                                    ' Widths follow the Sort order so the n-th fixed-width slice
                                    ' lines up with the field whose Sort is n.
                                    MyReader.FieldWidths = Plc.PLC_Fields.OrderBy(Function(x) x.Sort).Select(Function(x) CInt(x.Length)).ToArray
                                    While Not MyReader.EndOfData
                                        Try
                                            Dim currentRow As String() = MyReader.ReadFields()
                                            extractef_Rows.Add(currentRow)
                                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                        End Try
                                    End While
                                End Using
                            Case Else
                                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(item)
                                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                                    ' Either a tab or a comma separates fields, regardless of the
                                    ' PLC's Delimiter value other than None.
                                    MyReader.Delimiters = New String() {vbTab, ","}
                                    MyReader.TrimWhiteSpace = True
                                    MyReader.HasFieldsEnclosedInQuotes = Plc.HasFieldsEnclosedInQuotes
                                    MyReader.CommentTokens = {""}


                                    While Not MyReader.EndOfData
                                        Try
                                            Dim currentRow As String() = MyReader.ReadFields()
                                            extractef_Rows.Add(currentRow)

                                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                        End Try
                                    End While
                                End Using
                        End Select

                        Dim linecount As Integer = 0

                        ' Only rows with exactly one value per configured field are kept, e.g.
                        ' with 6 fields a 5-value line is dropped.
                        Dim ValidRows As List(Of String()) = extractef_Rows.Where(Function(x) x.Count = Plc.PLC_Fields.Count).ToList
                        For Each row In ValidRows
                            If Not row.Count = Plc.PLC_Fields.Count Then
                                Continue For
                            End If
                            ' The skipped header is the first row that passed the count filter,
                            ' not necessarily the file's first line.
                            If Plc.SkipFirstLine AndAlso linecount = 0 Then
                                linecount += 1
                                Continue For
                            End If

                            Dim createdOn As Long = 0
                            Dim createdYear As Integer = Date.Today.Year
                            ' Implicit string-to-integer conversion: "000" becomes 0, "123"
                            ' becomes 123; a Collaborator column overrides it below.
                            Dim createdCollaborator As Integer = Collaborator
                            Dim createdPattern As Integer = 0
                            Dim sHelf As String = "0000"
                            Dim Length As Decimal = 0.0
                            Dim Width As Decimal = 0.0
                            Dim Category As String = "00"

                            ' Defaults used when no Created or Packed column supplies a value.
                            Dim Packedd As DateTime = If(HasCreatedOn, FileData.CreationTime.Date, DateTime.Now.Date)
                            Dim PackedTime As DateTime = If(HasCreatedOn, FileData.CreationTime, DateTime.Now)
                            Dim scanRow As New SScanRow
                            For Each field As PLC_Field In Plc.PLC_Fields.OrderBy(Function(x) x.Sort).ToList
                                ' Sort is a 1-based column position, so Sort 1 reads row(0).
                                Dim currectFieldVal As String = row(field.Sort - 1)
                                Select Case field.FieldSource
                                    Case NortaVan.Core.General.PlcField.Ignore
                                    Case NortaVan.Core.General.PlcField.Date_dd_MM_yy_HH_mm_dd_m_yy
                                        Dim tmpYear As Short = 0
                                        Integer.TryParse(currectFieldVal, tmpYear)
                                        ' Only a two-digit value changes the year: "24" gives 2000
                                        ' + 24, while "05" parses to 5, has one digit and leaves
                                        ' the current year.
                                        If tmpYear.ToString.Length.Equals(2) Then
                                            createdYear = 2000 + tmpYear
                                        End If
                                    Case NortaVan.Core.General.PlcField.collaborator
                                        ' A failed parse leaves 0 in createdCollaborator.
                                        Integer.TryParse(currectFieldVal, createdCollaborator)
                                    Case NortaVan.Core.General.PlcField.code
                                        ' An empty code stops reading further fields of this row,
                                        ' but the row is still built from the values gathered so
                                        ' far.
                                        Select Case currectFieldVal.Length
                                            Case 0
                                                Exit For
                                            Case Is <= 5
                                                Integer.TryParse(currectFieldVal, createdPattern)
                                            ' Characters 0–3 give the year, 4–6 the collaborator,
                                            ' 7–11 the pattern; a 13th character is ignored, and
                                            ' codes of other lengths keep the defaults.
                                            Case 12, 13
                                                createdYear = Integer.Parse(currectFieldVal.Substring(0, 4))
                                                createdCollaborator = Integer.Parse(currectFieldVal.Substring(4, 3))
                                                createdPattern = Integer.Parse(currectFieldVal.Substring(7, 5))
                                        End Select

                                    Case NortaVan.Core.General.PlcField.length_dd
                                        ' Swapping "." for "," lets the value parse under a
                                        ' culture with a comma decimal separator; this replaces
                                        ' Length, and a failed parse sets it to 0.
                                        Decimal.TryParse(currectFieldVal.Replace(".", ","), Length)

                                    Case NortaVan.Core.General.PlcField.Length_Centimeters
                                        Dim LenghtPart As Short = 0
                                        Short.TryParse(currectFieldVal, LenghtPart)
                                        ' Length is built from parts: 2 here, 35 in the next case
                                        ' and 5 in the one after give 2 + 0.35 + 0.005 = 2.355.
                                        Length += LenghtPart

                                    Case NortaVan.Core.General.PlcField.length_ft
                                        Dim LenghtPart As Short = 0
                                        Short.TryParse(currectFieldVal, LenghtPart)
                                        Length += (LenghtPart / 100)

                                    Case NortaVan.Core.General.PlcField.length_in
                                        Dim LenghtPart As Short = 0
                                        Short.TryParse(currectFieldVal, LenghtPart)
                                        Length += (LenghtPart / 1000)


                                    Case NortaVan.Core.General.PlcField.width_dd
                                        Decimal.TryParse(currectFieldVal.Replace(".", ","), Width)

                                    ' Width parts combine exactly like the length parts above.
                                    Case NortaVan.Core.General.PlcField.Width_Centimeters
                                        Dim WidthPart As Short = 0
                                        Short.TryParse(currectFieldVal, WidthPart)
                                        Width += WidthPart

                                    Case NortaVan.Core.General.PlcField.width_ft
                                        Dim WidthPart As Short = 0
                                        Short.TryParse(currectFieldVal, WidthPart)
                                        Width += (WidthPart / 100)

                                    Case NortaVan.Core.General.PlcField.width_in
                                        Dim WidthPart As Short = 0
                                        Short.TryParse(currectFieldVal, WidthPart)
                                        Width += (WidthPart / 1000)

                                    Case NortaVan.Core.General.PlcField.Created
                                        ' A failed TryParse resets the value to DateTime.MinValue
                                        ' rather than keeping the default.
                                        Date.TryParse(currectFieldVal, Packedd)
                                    Case NortaVan.Core.General.PlcField.Packed
                                        DateTime.TryParse(currectFieldVal, PackedTime)

                                    Case NortaVan.Core.General.PlcField.Category
                                        Category = currectFieldVal
                                    Case NortaVan.Core.General.PlcField.Unknown
                                        ' An empty value stops field reading; otherwise the value
                                        ' becomes the length with width 1, and a non-numeric value
                                        ' throws and ends reading of this file.
                                        If currectFieldVal.Length = 0 Then Exit For
                                        Width = 1
                                        Length = Decimal.Parse(currectFieldVal.Replace(".", ","))

                                End Select
                            Next
                            With scanRow
                                ' Year, collaborator 7 and pattern 42 format as the year followed
                                ' by "007" and "00042".
                                .Code = String.Format("{0}{1:000}{2:00000}", createdYear, createdCollaborator, createdPattern)
                                ' Scales to hundredths, e.g. 2.35 becomes 235.
                                .Length = Decimal.Multiply(Length, 100)
                                .Width = Decimal.Multiply(Width, 100)
                                .Category = Category
                                ' Hour and minute come from PackedTime; its seconds are dropped.
                                .Packed = Packedd.AddHours(PackedTime.Hour).AddMinutes(PackedTime.Minute)
                            End With
                            If Not Object.Equals(scanRow, Nothing) AndAlso scanRow.Code <> 0 Then
                                Records.Add(scanRow)
                            End If
                            linecount += 1
                        Next
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        UiHelper.SendError("Ανάγνωση γραμμών αρχείου", ex)
                    Finally
                        ' Rebinding after each file shows the running total of all files read so
                        ' far.
                        dx_gridcontrol.DataSource = Records
                        dx_gridcontrol.RefreshDataSource()
                        dx_te_Pieces.EditValue = Records.Count
                        Me.Cursor = Cursors.Default
                    End Try
                Case Else

            End Select

        Next
        ' The update button is usable only when at least one row was read.
        dx_sb_Update.Enabled = Records.Count > 0

    End Sub


    ''' <summary>
    ''' Reads fixed 90-character lines; other lines and lines that fail to convert are skipped, and
    ''' the cursor is reset whatever happens.
    ''' </summary>
    Private Function ZebraFile(ByVal Path As String) As List(Of SScanRow)
        ZebraFile = New List(Of SScanRow)

        Dim records As String
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim sr As New System.IO.StreamReader(Path)
            Do While sr.Peek >= 0
                records = sr.ReadLine
                If Not String.IsNullOrEmpty(records) AndAlso records.Length = 90 Then
                    Try
                        ' The first five characters are appended as text after the current year
                        ' and "000"; the numeric format has no effect on a string.
                        Dim Code As Long = CLng(String.Format("{0}000{1:00000}", Date.Today.Year, records.Substring(0, 5)))
                        ' Characters 5–6, 7–8 and 9–12 are joined with "-" and converted to a date
                        ' using the current culture.
                        Dim Packed As Date = String.Format("{0}-{1}-{2}", records.Substring(5, 2), records.Substring(7, 2), records.Substring(9, 4))
                        ' Characters 29–36 hold the length and 37–44 the width, each padded to at
                        ' least four digits.
                        Dim Length As String = String.Format("{0:0000}", CInt(records.Substring(29, 8)))
                        Dim Width As String = String.Format("{0:0000}", CInt(records.Substring(37, 8)))

                        ZebraFile.Add(New SScanRow(Code, Length, Width, "00") With {.Packed = Packed})
                    Catch ex As Exception
                        Debug.Print(ex.Message)
                        Continue Do
                    End Try
                Else
                    Continue Do
                End If
            Loop
            sr.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Reads tab-separated lines with exactly eight fields; other lines and lines that fail to
    ''' convert are skipped.
    ''' </summary>
    Private Function HandaFile(ByVal Path As String) As List(Of SScanRow)
        HandaFile = New List(Of SScanRow)

        Dim records As String
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim sr As New System.IO.StreamReader(Path)
            Do While sr.Peek >= 0
                records = sr.ReadLine
                If Not String.IsNullOrEmpty(records) AndAlso records.Split(Convert.ToChar(&H9)).Count = 8 Then
                    Try
                        Dim record() As String = records.Split(Convert.ToChar(&H9))
                        ' Field 3 is appended unpadded after the current year and "000".
                        Dim Code As Long = CLng(String.Format("{0}000{1:00000}", Date.Today.Year, record(3)))
                        Dim Packed As DateTime = Convert.ToDateTime(record(1))
                        Dim simmy As DateTime = Convert.ToDateTime(record(2))
                        ' The date comes from field 1 and the hour and minute from field 2.
                        Packed = Packed.AddHours(simmy.Hour).AddMinutes(simmy.Minute)

                        ' Field 5 is the length and field 4 the width, both scaled by 100, e.g.
                        ' "2.35" gives 235; values above the Int16 range throw and skip the line.
                        Dim Length As String = CType(Convert.ToInt16(Convert.ToDecimal(record(5)) * 100), Integer)
                        Dim Width As String = CType(Convert.ToInt16(Convert.ToDecimal(record(4)) * 100), Integer)
                        Dim Category As String = CType(record(6), String)

                        HandaFile.Add(New SScanRow(Code, Length, Width, Category) With {.Packed = Packed})
                    Catch ex As Exception
                        Debug.Print(ex.Message)
                        Continue Do

                    End Try
                Else
                    Continue Do
                End If
            Loop
            sr.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Reads 36-character lines, takes the collaborator from characters 2–4 and the pattern from
    ''' 5–9, and stamps each row with the current time.
    ''' </summary>
    Private Function ComPortFile(ByVal Path As String) As List(Of SScanRow)
        ComPortFile = New List(Of SScanRow)

        Dim records As String
        Dim sr As New System.IO.StreamReader(Path)
        Do While sr.Peek >= 0
            records = sr.ReadLine
            If Not String.IsNullOrEmpty(records) AndAlso records.Length = 36 Then
                Try
                    Dim Code As Long = CLng(String.Format("{0}{1:000}{2:00000}", Date.Today.Year, records.Substring(2, 3), records.Substring(5, 5)))
                    ' Characters 10–17 give the length and 18–25 the width, padded to nine digits.
                    Dim Length As String = String.Format("{0:000000000}", CInt(records.Substring(10, 8)))
                    Dim Width As String = String.Format("{0:000000000}", CInt(records.Substring(18, 8)))
                    ComPortFile.Add(New SScanRow(Code, Length, Width, "00") With {.Packed = Date.Now})

                Catch ex As Exception
                    Debug.Print(ex.Message)
                    Continue Do
                End Try
            Else
                Continue Do
            End If
        Loop
        sr.Close()
    End Function

    ''' <summary>
    ''' Parses the same 36-character layout as ComPortFile, line for line.
    ''' </summary>
    Private Function JalrelixFile(ByVal Path As String) As List(Of SScanRow)
        JalrelixFile = New List(Of SScanRow)

        Dim records As String
        Dim sr As New System.IO.StreamReader(Path)
        Do While sr.Peek >= 0
            records = sr.ReadLine
            If Not String.IsNullOrEmpty(records) AndAlso records.Length = 36 Then
                Try
                    Dim Code As Long = CLng(String.Format("{0}{1:000}{2:00000}", Date.Today.Year, records.Substring(2, 3), records.Substring(5, 5)))
                    Dim Length As String = String.Format("{0:000000000}", CInt(records.Substring(10, 8)))
                    Dim Width As String = String.Format("{0:000000000}", CInt(records.Substring(18, 8)))
                    JalrelixFile.Add(New SScanRow(Code, Length, Width, "00") With {.Packed = Date.Now})

                Catch ex As Exception
                    Debug.Print(ex.Message)
                    Continue Do
                End Try
            Else
                Continue Do
            End If
        Loop
        sr.Close()
    End Function

    Private Sub dx_sb_Update_Click(sender As Object, e As EventArgs) Handles dx_sb_Update.Click

        ' Disabled during the run so the loop is not restarted while DoEvents pumps clicks.
        dx_sb_Update.Enabled = False
        Dim IntegerDim As String = " "
        Dim FractionDim As String = " "
        Dim RecordsUpdated As Integer = 0
        Dim RecordsNotUpdated As Integer = 0
        dx_me_logs.Text = " "
        Application.DoEvents()
        ' One unit of work serves all rows; each row commits on its own, so earlier rows stay
        ' saved if a later one fails.
        Using unit As oUnitOfWork = NortaVan.Data.Controler.dbHelper.NewUnitOfWork


            Dim counter As Integer = 0
            For Each row As SScanRow In Records
                Try
                    ' Rows whose code is the current year followed by eight zeros (collaborator
                    ' and pattern both 0), or whose length or width is 0, are counted as without
                    ' measurements and not saved.
                    If row.Code.ToString = String.Format("{0}00000000", Date.Today.Year) OrElse row.Length * row.Width = 0 Then
                        RecordsNotUpdated += 1
                        Continue For
                    End If

                    ' The code is the ScannedCarpet key, so an existing carpet is updated and a
                    ' missing one is created below.
                    Dim carpet As NortaVan.Data.PersistentObjects.Model.ScannedCarpet = unit.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.ScannedCarpet)(row.Code)

                    If Not Object.Equals(carpet, Nothing) Then
                        With carpet
                            .InputUnit = InputUnit.Fractions
                            .Length = row.Length
                            .Width = row.Width
                            Dim orderCategorie As NortaVan.Data.PersistentObjects.Model.Categorie = Nothing
                            ' "00" maps to the category keyed by Guid.Empty; numbers match
                            ' PLC_CODE, text matches PLC_CODE_TXT, and no match falls back to the
                            ' Guid.Empty category.
                            Select Case row.Category
                                Case "00"
                                    orderCategorie = unit.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.Categorie)(Guid.Empty)
                                Case Else
                                    If IsNumeric(row.Category) Then
                                        orderCategorie = unit.Query(Of NortaVan.Data.PersistentObjects.Model.Categorie).Where(Function(x) x.PLC_CODE = CDbl(row.Category)).FirstOrDefault
                                    Else
                                        orderCategorie = unit.Query(Of NortaVan.Data.PersistentObjects.Model.Categorie).Where(Function(x) Not Object.Equals(x.PLC_CODE_TXT, Nothing) AndAlso x.PLC_CODE_TXT = row.Category).FirstOrDefault
                                    End If
                                    If Object.Equals(orderCategorie, Nothing) Then
                                        orderCategorie = unit.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.Categorie)(Guid.Empty)
                                    End If
                            End Select

                            If carpet.Categorie.OID = Guid.Empty OrElse carpet.Categorie.OID <> orderCategorie.OID Then
                                .Categorie = orderCategorie
                            End If

                        End With
                        ' Commits only when the assignments left pending changes.
                        If unit.GetObjectsToSave.Count > 0 Then unit.CommitChanges()
                        RecordsUpdated += 1
                    Else

                        ' Same resolution as above except that text categories are matched against
                        ' CODE.
                        Dim orderCategorie As NortaVan.Data.PersistentObjects.Model.Categorie = Nothing
                        Select Case row.Category
                            Case "00"
                                orderCategorie = unit.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.Categorie)(Guid.Empty)
                            Case Else
                                If IsNumeric(row.Category) Then
                                    orderCategorie = unit.Query(Of NortaVan.Data.PersistentObjects.Model.Categorie).Where(Function(x) x.PLC_CODE = CDbl(row.Category)).FirstOrDefault
                                Else
                                    orderCategorie = unit.Query(Of NortaVan.Data.PersistentObjects.Model.Categorie).Where(Function(x) x.CODE = row.Category).FirstOrDefault
                                End If
                                If Object.Equals(orderCategorie, Nothing) Then
                                    orderCategorie = unit.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.Categorie)(Guid.Empty)
                                End If
                        End Select

                        ' New carpets take their OID from the row code and all services from the
                        ' Service keyed by Guid.Empty.
                        Dim newCarpet As New NortaVan.Data.PersistentObjects.Model.ScannedCarpet(unit)
                        With newCarpet
                            .OID = row.Code
                            .InputUnit = InputUnit.Fractions
                            .Length = row.Length
                            .Width = row.Width
                            .Packed = row.Packed
                            .Categorie = orderCategorie
                            .Created = .Packed
                            .MainService = unit.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.Service)(Guid.Empty)
                            .OtherServices = .MainService
                            .TopBorderService = .MainService
                            .BottomBorderService = .MainService
                            .LeftBorderService = .MainService
                            .RightBorderService = .MainService
                            .Archived = False
                            .InputMethod = InputMethod.File
                            carpet = newCarpet
                            unit.CommitChanges()

                        End With
                        RecordsUpdated += 1


                    End If
                    counter += 1
                Catch ex As Exception
                    ' The counter counts rows that reached the save step, so skipped rows do not
                    ' advance the number shown in the log.
                    counter += 1

                    dx_me_logs.Text = String.Format("{0}{1}{2:0000} : {3}", dx_me_logs.Text, vbNewLine, counter, ex.Message)
                    dx_me_logs.SelectionStart = Integer.MaxValue
                    dx_me_logs.ScrollToCaret()
                    ' Discards the failed row's pending changes so the next row's commit does not
                    ' carry them.
                    unit.DropChanges()
                    Continue For

                Finally
                    ' Progress is the row's position over the total, e.g. row 3 of 8 gives 37.5,
                    ' converted to 38.
                    Dim ProgressValue As Integer = CType((Records.IndexOf(row) + 1) / Records.Count * 100, Integer)
                    If Not CType(dx_progress.EditValue, Integer) = ProgressValue Then
                        dx_progress.EditValue = ProgressValue
                        dx_progress.Refresh()

                        ' Repaints only when the percentage changes, keeping the form responsive
                        ' during long runs.
                        Application.DoEvents()

                    End If
                End Try
            Next

        End Using
        ' Appends a Greek summary with the updated count, the total rows and the rows without
        ' measurements.
        dx_me_logs.Text = String.Format("{0}{1}{2}", dx_me_logs.Text, vbNewLine, String.Format("Ενημερώθηκαν {0} από {1} εγγραφές . Βρέθηκαν {2} εγγραφές χωρίς μέτρα", RecordsUpdated, Records.Count, RecordsNotUpdated))

        dx_me_logs.SelectionStart = Integer.MaxValue
        dx_me_logs.ScrollToCaret()

        dx_sb_Update.Enabled = True
    End Sub

    Private Sub dx_be_Schema_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
    End Sub


#End Region


End Class
