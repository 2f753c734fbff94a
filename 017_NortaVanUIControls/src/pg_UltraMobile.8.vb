' Page code-behind for the UltraMobile screen: it copies scanned UltraMobile measurements,
' categories, colours, sizes, shelves and flags into stored carpets, exports the page grid to
' Excel, and parses the UltraMobile CSV export into UltraRecord objects. The update and export
' routines find their grid by looking up the "UltraMobile" content container and casting its
' document control to uc_UltraMobile. For the update routines, that grid's data source must be a
' List(Of CheckUltraCarpet). Each carpet is committed through uow separately, so a failure on one
' item shows a message and the loop moves on. The FixID and FixCode helpers join a year, a
' three-digit collaborator and a five-digit code into one Long key.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler.Data_Controler
Imports NortaVan.Data.Controler.UltraMobileControler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Partial Public Class pg_UltraMobile
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    Private WithEvents _FlyProgress As oFlyoutMessage
    ''' <summary>
    ''' Created lazily on first access and bound to this page's Grid as a progress flyout, so later
    ''' reads reuse the same instance.
    ''' </summary>
    Public ReadOnly Property FlyProgress As oFlyoutMessage
        Get
            If _FlyProgress Is Nothing Then
                _FlyProgress = New oFlyoutMessage(Me.Grid, oFlyoutMessage.Kind.Progress, 0.9, True)
            End If
            Return _FlyProgress
        End Get
    End Property
    Overloads Sub LoadData(Collaborator As Collaborator)
        Try
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Gathers every year that appears in either the Created or Updated column of ScannedCarpets.
    ''' UNION removes duplicates across the two columns, and the list comes back newest first. A
    ''' null date is replaced by dbo.datetimeminvalue(), so the year of that value also appears
    ''' whenever some row has a null.
    ''' </summary>
    Function Years() As List(Of Short)
        Dim allYears As New List(Of Short)
        Dim cmd = "select [Year]
                            from
                            (
                            select distinct datepart(yyyy,isnull(Created,dbo.datetimeminvalue())) as [Year] from ScannedCarpets
                            union 
                            select distinct datepart(yyyy,isnull(Updated,dbo.datetimeminvalue())) as [Year] from ScannedCarpets) as tbl
                            order by [Year] desc"
        Dim data = uow.ExecuteQuery(cmd)
        ' Only the first result set is read, and its single column is converted to Short.
        For Each row In data.ResultSet(0).Rows
            allYears.Add(Convert.ToInt16(row.Values(0)))
        Next
        Return allYears
    End Function

    ''' <summary>
    ''' Pushes the scanned UltraMobile values into the stored Carpet objects for every grid row
    ''' whose state is at least Located. Each carpet is reloaded by key through uow, so edits land
    ''' on the object that uow commits. Afterwards its service details are recalculated against the
    ''' row's price list.
    ''' </summary>
    Private Sub UpdateFromUltraMobile()
        Dim PageGrid As GridControl
        Dim selected As List(Of CheckUltraCarpet)
        Dim page = CType(UiHelper.View.ContentContainers("UltraMobile"), DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page)
        Dim uc = CType(page.Document.Control, uc_UltraMobile)
        PageGrid = uc.GridControl
        ' The whole grid data source is processed, not only the rows the user has highlighted.
        selected = CType(uc.GridControl.DataSource, List(Of CheckUltraCarpet))
        uc = Nothing
        page = Nothing
        Dim res = (From c As CheckUltraCarpet In selected
                   Where c.State >= NortaVan.Core.General.CarpetStates.Located
                   Select c).ToList
        Try
            UiHelper.View.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            ' BeginUpdate suppresses redraws during the loop. The Finally block always pairs it
            ' with RefreshData and EndUpdate, so the grid repaints once even after an error.
            PageGrid.BeginUpdate()
            For Each car As CheckUltraCarpet In res
                ' A per-carpet Try keeps one failing carpet from aborting the rest. The message
                ' box is shown and the loop continues with the next row.
                Try
                    Dim _carpet = CType(uow.GetObjectByKey(car.Carpet.ClassInfo, car.Carpet.OID), Carpet)
                    With _carpet
                        ' Each property is written only when the scanned value differs. Reference
                        ' properties are compared by OID and replaced with the instance uow loads
                        ' for that key.
                        If .Length <> car.UltraCarpet.ActualLength Then
                            .Length = car.UltraCarpet.ActualLength
                        End If
                        If .Width <> car.UltraCarpet.ActualWidth Then
                            .Width = car.UltraCarpet.ActualWidth
                        End If
                        If .Categorie.OID <> car.UltraCarpet.Categorie.OID Then
                            .Categorie = CType(uow.GetObjectByKey(car.UltraCarpet.Categorie.ClassInfo, car.UltraCarpet.Categorie.OID), Categorie)
                        End If
                        If .Color.OID <> car.UltraCarpet.Color.OID Then
                            .Color = CType(uow.GetObjectByKey(car.UltraCarpet.Color.ClassInfo, car.UltraCarpet.Color.OID), Color)
                        End If
                        If .Size.OID <> car.UltraCarpet.Size.OID Then
                            .Size = CType(uow.GetObjectByKey(car.UltraCarpet.Size.ClassInfo, car.UltraCarpet.Size.OID), Size)
                        End If
                        If .Shelf.OID.Equals(System.Guid.Empty) Then
                            If Not .Shelf.OID.Equals(car.UltraCarpet.Shelf.OID) Then
                                .Shelf = CType(uow.GetObjectByKey(car.UltraCarpet.Shelf.ClassInfo, car.UltraCarpet.Shelf.OID), Shelf)
                            End If
                        End If
                        If .Packed <> car.UltraCarpet.Packed Then
                            .Packed = car.UltraCarpet.Packed
                        End If
                        If .Placed <> car.UltraCarpet.Placed Then
                            .Placed = car.UltraCarpet.Placed
                        End If
                    End With
                    ' Details whose Service OID equals the fixed all-nines GUID are left out of
                    ' recalculation. ToList takes a snapshot, so the loop does not run over the
                    ' live collection while Calculate may change it.
                    For Each detail In _carpet.CarpetDetails.Where(Function(tsk) tsk.Service.OID <> New Guid("99999999-9999-9999-9999-999999999999")).ToList
                        Dim info As ServiceInfos
                        info = New ServiceInfos(detail, CType(uow.GetObjectByKey(car.PriceList.ClassInfo, car.PriceList.OID), Pricelist))
                        info.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)
                    Next
                    ' Commits after each carpet, so every successfully processed carpet is saved
                    ' even if a later one fails.
                    uow.CommitChanges()
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Finally
                End Try
            Next car
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            CType(PageGrid.MainView, GridView).RefreshData()
            PageGrid.EndUpdate()
            UiHelper.View.Manager.ContainerControl.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub CheckRows()
        Try
            UiHelper.View.Manager.ContainerControl.Cursor = Cursors.WaitCursor
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ελεγχος", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            UiHelper.View.Manager.ContainerControl.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Moves carpets to the shelf recorded by UltraMobile and copies its Placed flag. This only
    ''' applies to rows whose state is at least Returned, whose scanned shelf is set, and whose
    ''' scanned shelf differs from the carpet's current shelf. The filter means rows already on the
    ''' right shelf are not touched.
    ''' </summary>
    Private Sub UpdateShelvesFromUltraMobile()
        Dim PageGrid As GridControl
        Dim selected As List(Of CheckUltraCarpet)
        Dim page = CType(UiHelper.View.ContentContainers("UltraMobile"), DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page)
        Dim uc = CType(page.Document.Control, uc_UltraMobile)
        PageGrid = uc.GridControl
        selected = CType(PageGrid.DataSource, List(Of CheckUltraCarpet))
        Dim res = (From c As CheckUltraCarpet In selected
                   Where c.State >= NortaVan.Core.General.CarpetStates.Returned AndAlso c.UltraCarpet.Shelf.OID <> Guid.Empty AndAlso c.UltraCarpet.Shelf.OID <> c.Carpet.Shelf.OID
                   Select c).ToList
        Try
            UiHelper.View.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            PageGrid.BeginUpdate()
            For Each car As CheckUltraCarpet In res
                Try
                    With CType(uow.GetObjectByKey(car.Carpet.ClassInfo, car.OID), Carpet)
                        .Shelf = CType(uow.GetObjectByKey(GetType(Shelf), car.UltraCarpet.Shelf.OID), Shelf)
                        If .Placed <> car.UltraCarpet.Placed Then
                            .Placed = car.UltraCarpet.Placed
                        End If
                    End With
                    ' Committed per carpet, as in UpdateFromUltraMobile, so the shelf changes
                    ' saved before any failure are kept.
                    uow.CommitChanges()
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Finally
                End Try
            Next car
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            CType(PageGrid.MainView, GridView).RefreshData()
            PageGrid.EndUpdate()
            UiHelper.View.Manager.ContainerControl.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Writes the UltraMobile grid's main view to an .xlsx file under Data\Export\Excel Files in
    ''' the application folder, then opens that folder in Explorer. The wait form is shown first and
    ''' closed in Finally, which also runs after the Exit Sub in the Catch block.
    ''' </summary>
    Public Sub ExportReportActionFunction([Module] As String)
        Try
            SplashScreenManager.ShowDefaultWaitForm(UiHelper.Manager.MdiParent, True, True, "Εξαγωγή αναφοράς", "Παρακαλώ περιμένετε...")
            Dim f As String = String.Format("{0}\{1}", Application.StartupPath, "Data\Export\Excel Files\")
            If Not System.IO.Directory.Exists(f) Then System.IO.Directory.CreateDirectory(f)
            ' The name is the module text followed by a timestamp down to the minute, for example
            ' Carpets_yyyyMMdd_HHmm.xlsx. Two exports of the same module within one minute
            ' therefore get the same file name.
            Dim filename As String = String.Format("{0}{1}_{2:yyyyMMdd_HHmm}.xlsx", f, [Module], Date.Now)
            Dim page = CType(UiHelper.View.ContentContainers("UltraMobile"), DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page)
            Dim uc = CType(page.Document.Control, uc_UltraMobile)
            Dim grd = uc.GridControl
            grd.MainView.ExportToXlsx(filename)
            grd = Nothing
            page = Nothing
            System.Diagnostics.Process.Start("explorer.exe", f)
        Catch ex As Exception
            UiHelper.ShowMessageBox("Εξαγωγή αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        Finally
            If SplashScreenManager.Default IsNot Nothing Then
                If SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Classifies a dimension value by how it parses. Integer text returns 2, text that only parses
    ''' as Decimal returns 1, and anything else returns 0. For example, "120" gives 2, "1.5" gives 1
    ''' under a culture with a point decimal separator, and "abc" gives 0.
    ''' </summary>
    Private Function FindUnit(dimension As Object) As NortaVan.Core.General.InputUnit
        Dim retval As NortaVan.Core.General.InputUnit = 0
        Dim isInt As Integer
        If Integer.TryParse(dimension, isInt) Then
            retval = 2
        Else
            Dim isdec As Decimal
            If Decimal.TryParse(dimension, isdec) Then
                retval = 1
            End If
        End If
        Return retval
    End Function
    ''' <summary>
    ''' Gets the image for cancel button
    ''' </summary>
    Private Function CreateButtonImage() As System.Drawing.Image
        Dim imgExport As Image = ImageHelper.CreateImage(Core.Resources.Images.SvgImages.cancel_normal, Nothing)
        Return imgExport
    End Function
    ''' <summary>
    ''' Gets the image for cancel button when cursor is over button
    ''' </summary>
    Private Function CreateHotButtonImage() As System.Drawing.Image
        Dim imgExport As Image = ImageHelper.CreateImage(Core.Resources.Images.SvgImages.cancel_active, Nothing)
        Return imgExport
    End Function
    ''' <summary>
    ''' cancel button click function
    ''' the cancel function is defined in TaskHelperClass
    ''' </summary>
    Private Sub OnCancelButtonClick()
        If taskHelper IsNot Nothing Then taskHelper.Cancel()
    End Sub
    ''' <summary>
    ''' showing the progress value in layered label
    ''' </summary>
    Private Sub OnProgressChanged(value As Integer)
        ' Shows a value of 45 as "45%".
        overlayLabel.Text = value.ToString & "%"
    End Sub
    ''' <summary>
    ''' Reads data exported from UltraMobile software
    ''' </summary>
    Private Function ReadCSV(FileName As String) As List(Of UltraRecord)
        ' Column positions are looked up by header name, so the CSV columns may come in any order.
        ' The first line must be the header row.
        Dim retval As New List(Of UltraRecord)
        Try
            Dim curRecords As New List(Of UltraRecord)
            Dim pr = New Microsoft.VisualBasic.FileIO.TextFieldParser(FileName)
            pr.Delimiters = New String() {","}
            pr.TextFieldType = FileIO.FieldType.Delimited
            Dim HeaderText = pr.ReadFields()
            Dim RecordIndex As Integer = 0
            Dim FailedItems As Integer = 0
            ' A row that fails to map is counted and skipped rather than stopping the import. This
            ' includes a header missing one of the required names, because IndexOf gives -1 and
            ' indexing then throws. Skipped rows are reported together in one message after the
            ' loop.
            While Not pr.EndOfData
                Try
                    Dim text = pr.ReadFields()
                    Dim rec As New UltraRecord
                    With rec
                        .Date = text(CType(HeaderText, IList(Of String)).IndexOf("Date"))
                        .Time = text(CType(HeaderText, IList(Of String)).IndexOf("Time"))
                        .xali_16bit = text(CType(HeaderText, IList(Of String)).IndexOf("xali_16bit"))
                        .mhkos = text(CType(HeaderText, IList(Of String)).IndexOf("mhkos"))
                        .platos = text(CType(HeaderText, IList(Of String)).IndexOf("platos"))
                        .tetr = text(CType(HeaderText, IList(Of String)).IndexOf("tetr"))
                        .eidos = text(CType(HeaderText, IList(Of String)).IndexOf("eidos"))
                        .xeirist = text(CType(HeaderText, IList(Of String)).IndexOf("xeirist"))
                        .sxolio = text(CType(HeaderText, IList(Of String)).IndexOf("sxolio"))
                        .pelatis = text(CType(HeaderText, IList(Of String)).IndexOf("pelatis"))
                        .diadikasia = text(CType(HeaderText, IList(Of String)).IndexOf("diadikasia"))
                        .basiki_ergasia = text(CType(HeaderText, IList(Of String)).IndexOf("basiki_ergasia"))
                        .epistrofi = text(CType(HeaderText, IList(Of String)).IndexOf("epistrofi"))
                        .XALI_32bit = text(CType(HeaderText, IList(Of String)).IndexOf("XALI_32bit"))
                        .manual = text(CType(HeaderText, IList(Of String)).IndexOf("manual"))
                        .xronos_skopismatos = text(CType(HeaderText, IList(Of String)).IndexOf("xronos_skopismatos"))
                        .grhgorh_taxythta = text(CType(HeaderText, IList(Of String)).IndexOf("grhgorh_taxythta"))
                        .xronos_paushs = text(CType(HeaderText, IList(Of String)).IndexOf("xronos_paushs"))
                        .fores_paushs = text(CType(HeaderText, IList(Of String)).IndexOf("fores_paushs"))
                        .xronos_synolo = text(CType(HeaderText, IList(Of String)).IndexOf("xronos_synolo"))
                        .xronos_naylon = text(CType(HeaderText, IList(Of String)).IndexOf("xronos_naylon"))
                        .metra2 = text(CType(HeaderText, IList(Of String)).IndexOf("metra^2"))
                        ' R21 is the only optional column. When it is absent, Etos defaults to the
                        ' current year.
                        If CType(HeaderText, IList(Of String)).IndexOf("R21") >= 0 Then
                            .Etos = text(CType(HeaderText, IList(Of String)).IndexOf("R21"))
                        Else
                            .Etos = Date.Today.Year
                        End If
                        .eidos_krosia = text(CType(HeaderText, IList(Of String)).IndexOf("eidos_krosia"))
                        .eidos_relia = text(CType(HeaderText, IList(Of String)).IndexOf("eidos_relia"))
                        .metra_krosia = text(CType(HeaderText, IList(Of String)).IndexOf("metra_krosia"))
                        .metra_relia = text(CType(HeaderText, IList(Of String)).IndexOf("metra_relia"))
                        .barcode_raw = text(CType(HeaderText, IList(Of String)).IndexOf("barcode_raw"))
                    End With
                    retval.Add(rec)
                Catch
                    FailedItems += 1
                    Continue While
                End Try
            End While
            If FailedItems > 0 Then
                UiHelper.ShowMessageBox("Ανάγνωση δεδομένων",
                                        String.Format("{0} εγγραφές δεν συμπεριλήφθηκαν", FailedItems))
            End If
        Catch ex As Exception
            UiHelper.ShowMessageBox("Μετατροπή αρχείου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
        End Try
        ' If the file cannot be opened or the header cannot be read, the outer Catch shows the
        ' error and the records parsed so far are returned, which may be an empty list.
        Return retval
    End Function
    ''' <summary>
    ''' Concatenates Year, Collaborator left-padded to three zeros, and Code left-padded to five
    ''' zeros. For example, Collaborator "7" and Code "42" give the year followed by "00700042".
    ''' CType throws if the resulting text is not a valid Long.
    ''' </summary>
    Private Function FixID(Year As String, Collaborator As String, Code As String) As Long
        Dim retval As Long = 0
        Dim idText As String
        idText = String.Format("{0}{1}{2}", Year, Collaborator.PadLeft(3, "0"), Code.PadLeft(5, "0"))
        retval = CType(idText, Long)
        Return retval
    End Function
    ''' <summary>
    ''' Chooses the layout by id length. Up to 5 characters means a bare code, so the current year
    ''' and padded customer are prefixed. Exactly 12 means a complete key, which is parsed as is.
    ''' Any other length, such as 6 or 10, returns 0.
    ''' </summary>
    Private Function FixID(id As String, Customer As String) As Long
        Dim retval As Long = 0
        Select Case id.Length
            Case Is <= 5
                Dim idText As String
                idText = String.Format("{0}{1}{2}", Date.Today.Year.ToString, Customer.PadLeft(3, "0"), id.PadLeft(5, "0"))
                retval = Convert.ToInt64(idText)
            Case 7
                ' A 7-character id is read as a two-digit year followed by a five-digit code.
                ' Adding 2000 turns a prefix NN into 20NN, and characters 2 to 6 become the code,
                ' so "NN00345" yields 20NN, the padded customer, and "00345".
                Dim y = (Convert.ToInt64(id.Substring(0, 2)) + 2000).ToString
                Dim c = Customer.PadLeft(3, "0")
                Dim i = id.Substring(2, 5)
                Dim idText As String
                idText = String.Format("{0}{1}{2}", y, c, i)
                retval = Convert.ToInt64(idText)
            Case 12
                retval = Convert.ToInt64(id)
            Case Else
                retval = 0
        End Select
        Return retval
    End Function
    ''' <summary>
    ''' Normalises a barcode number into year, collaborator and code parts, then joins them. Year
    ''' and Collaborator fall back to the current year and "000" where the chosen branch needs them.
    ''' The comparisons on o rely on late binding because o is an Object.
    ''' </summary>
    Private Function FixCode(ByVal o As Object, Optional ByVal Year As String = Nothing, Optional ByVal Collaborator As String = Nothing) As Long
        Dim retval As Long
        Dim y As String = Year
        Dim c As String = Collaborator
        Dim i As String = Nothing
        If o < 0 Then
            y = If(Not Object.Equals(Year, Nothing), Year, Date.Today.Year)
            c = If(Not Object.Equals(Collaborator, Nothing), Collaborator, "000")
            ' A negative number is shifted up by 65536 before use, so -1 becomes 65535 as the code
            ' part.
            i = CType(o + 65536, String)
        Else
            If o.ToString.Length <= 5 Then
                y = If(Not Object.Equals(Year, Nothing), Year, Date.Today.Year)
                c = If(Not Object.Equals(Collaborator, Nothing), Collaborator, "000")
                i = o.ToString.PadLeft(5, "0")
            Else
                ' Six- or seven-digit values are padded to eight digits and split as three
                ' collaborator digits plus five code digits. For example, 1234567 becomes
                ' "01234567", which gives collaborator "012" and code "34567".
                If o.ToString.Length <= 7 Then
                    y = If(Not Object.Equals(Year, Nothing), Year, Date.Today.Year)
                    c = o.ToString.PadLeft(8, "0").Substring(0, 3)
                    i = o.ToString.PadLeft(8, "0").Substring(3, 5)
                Else
                    ' A 12-digit value is already a full key and is split into 4+3+5 parts. For
                    ' lengths 8 to 11 or above 12, the code becomes "00000" and y and c keep
                    ' whatever was passed in.
                    If o.ToString.Length = 12 Then
                        y = o.ToString.Substring(0, 4)
                        c = o.ToString.Substring(4, 3)
                        i = o.ToString.Substring(7, 5)
                    Else
                        i = "00000"
                    End If
                End If
            End If
        End If
        ' The parts are strings, so the numeric format patterns leave them unchanged. Any padding
        ' has to be done above, and the key is simply the three pieces joined before conversion to
        ' Int64.
        Dim codeText As String = String.Format("{0:0000}{1:000}{2:00000}", y, c, i)
        retval = Convert.ToInt64(codeText)

        Return retval
    End Function
End Class
