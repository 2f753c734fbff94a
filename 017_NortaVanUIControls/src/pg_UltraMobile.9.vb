' Lets the user pick one or more measurement files and merges their carpet rows into ScannedCarpet
' records of the page's unit of work `uow`. For each file, the extension picks a connection string
' for Access, ACE or SQLite. A CSV file is instead parsed and passed to ImportSiore, which runs on
' a worker thread behind a cancellable overlay. For a database file, the list of storage tables
' decides which of four layouts is read: data1 through an XPO collection, or Carpets, Carpet and
' ScannedCarpets through raw SQL whose rows become anonymous records. Each row is looked up by
' key, then created or updated field by field, and committed on its own. The overlay painters and
' `taskHelper` are page fields shared between OpenSiore, ImportSiore and the overlay's cancel
' button.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSplashScreen
Imports System.Text.Json.Serialization
Imports System.Text.Json
Imports System.Device.Location
Imports System.Drawing.Imaging
Imports DevExpress.Office.History
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraDialogs
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Exceptions
Imports NortaVan.Data.Controler.dbHelper
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Siore.Model
Imports NortaVan.Utils.UiHelper
Imports NortaVan.Services.SmsClient.UltraApi
Imports NortaVan.Services.SmsClient.support
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.Viva.VivaApi
Imports NortaVan.Utils.Viva.support
Imports NortaVan.Utils.Tracking.TrackingApi
Imports NortaVan.Utils.Tracking.support
Imports System.Data.Common
Imports DevExpress.Xpo.Helpers
Imports System.ComponentModel

Partial Public Class pg_UltraMobile
    Inherits Page

  'Εισαγωγή csv με δομή  Siore
  Private Async Sub OpenSiore()

    ' The painters are built before the dialog opens because the CSV branch draws them on its
    ' overlay. The image painter calls OnCancelButtonClick when its button is clicked. The data1
    ' branch shows a plain overlay without these painters, so only the CSV import offers a cancel
    ' button.
    buttonImage = CreateButtonImage()
    hotButtonImage = CreateHotButtonImage()
    overlayLabel = New DevExpress.XtraSplashScreen.OverlayTextPainter()
    overlayButton = New DevExpress.XtraSplashScreen.OverlayImagePainter(buttonImage, hotButtonImage, New System.Action(AddressOf OnCancelButtonClick))

    ' The year defaults to the current one and is later passed to FixCode for data1 rows. An .mdb
    ' name containing '#' replaces it with the third '#'-separated part of the name.
    Dim csel As String = DateTime.Today.Year.ToString
    Dim overlayHandle As IOverlaySplashScreenHandle = Nothing
    ' Several files may be chosen and are handled in order. The CSV case, an unrecognised
    ' extension and a file without a known table all end the whole Sub with Exit Sub, so any files
    ' after them are not processed.
    Dim ofd As New XtraOpenFileDialog
    With ofd
      .Title = "Επιλογή αρχείου προέλευσης δεδομένων"
      .Filter = "Αρχεία Access (*.mdb)|*.mdb|Αρχεία sqlite (*.db)|*.db|Αρχεία csv (*.csv)|*.csv"
      .RestoreDirectory = True
      .Multiselect = True
    End With
    If ofd.ShowDialog() <> DialogResult.OK Then Exit Sub

    For Each myfile As String In ofd.FileNames
      ' Collaborator code passed to FixCode and used to find the collaborator for category lookup.
      ' It stays "000" unless an .mdb file name selects a collaborator that has OwnNumbering set.
      Dim code As String = "000"
      Dim constring As String = Nothing
      ' The extension is lower-cased, so ".MDB" and ".mdb" reach the same case.
      Select Case New FileInfo(myfile).Extension.ToLower
        Case ".mdb"
          Dim myFormat As dbFormat = dbFormat.Access
          constring = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(myfile)
          ' Example: for a name ending "shop#12#2023.mdb", removing ".mdb" and splitting on '#'
          ' gives the parts "shop", "12" and "2023". The year becomes "2023" and the collaborator
          ' is searched by "12" padded to "012".
          If myfile.Contains("#") Then
            Dim ss() As String = myfile.Replace(".mdb", Nothing).Split("#")
            csel = ss(2)

            Dim myCollaborators As List(Of Collaborator) = (From c As Collaborator In uow.Query(Of Collaborator)()
                                                            Where c.CODE = ss(1).PadLeft(3, "0")).ToList()
            ' The file is imported only when exactly one collaborator has that code. Zero or
            ' several matches report an error and skip to the next file. With one match, the
            ' confirmation message shows the code actually used, which is still "000" when the
            ' collaborator lacks OwnNumbering.
            Select Case myCollaborators.Count
              Case 0
                SendError("Αναζήτηση συνεργάτη",
                          New Exception("Δεν βρέθηκε συνεργάτης . Αδύνατη η συνέχεια ."))
                Continue For
              Case 1
                If myCollaborators(0).OwnNumbering Then code = CType(myCollaborators(0), Auxiliary).CODE
                Dim msg As String = $"Οι εγγραφές του αρχείου {Path.GetFileName(myfile)} {vbLf}θα καταχωρηθούν σαν κωδικοί για το έτος {csel} και {vbLf} για λογαριασμό του συνεργάτη με κωδικό {code} ({CType(myCollaborators(0), Auxiliary).DESCRIPTION}) {vbLf}Θέλετε να συνεχίσετε ?"
                Dim sa As DialogResult = ShowMessageBox("Επιβεβαίωση εισαγωγής", msg, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' A YesNo box returns only Yes or No; the Cancel test has no effect here.
                ' Answering No skips this file but keeps the loop going.
                If sa = DialogResult.No Or sa = DialogResult.Cancel Then
                  ShowMessageBox("Εισαγωγή εγγραφών", "Η διαδικασία ακυρώθηκε",
                                 MessageBoxButtons.OK, MessageBoxIcon.Information)
                  Continue For
                End If
              Case Else
                SendError("Αναζήτηση συνεργάτη",
                       New Exception("Βρέθηκαν παραπάνω από ένας συνεργάτες με τον κωδικό αυτό . Αδύνατη η συνέχεια ."))
                Continue For
            End Select

          End If

        ' The .accdb, .db and .db3 cases only set the connection string and then fall through to
        ' the shared import below. For these files the year stays the current one and the code
        ' stays "000".
        Case ".accdb"
          Dim myFormat As dbFormat = dbFormat.Access
          constring = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionStringACE(myfile, Nothing)
        Case ".db", ".db3"
          Dim myFormat As dbFormat = dbFormat.sqlite
          constring = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(myfile)

        Case ".csv"
          Try
            ' The overlay covers the first open form and combines the text painter with the
            ' cancel-button painter built above.
            overlayHandle = SplashScreenManager.ShowOverlayForm(Application.OpenForms(0),
                                                                customPainter:=New OverlayWindowCompositePainter(overlayLabel, overlayButton))
            Dim ultraRecords As List(Of UltraRecord) = ReadCSV(myfile)
            ' Per-category and per-service counts and distinct value lists are built from the
            ' parsed rows before the import starts.
            Dim eidos = (From o As UltraRecord In ultraRecords
                         Group By Key = o.eidos
                         Into Group
                         Select Category = Key, Items = Group.Count).ToList()

            Dim basiki_ergasia = (From o As UltraRecord In ultraRecords
                                  Group By Key = o.basiki_ergasia
                                  Into Group
                                  Select service = Key, Items = Group.Count).ToList()

            Dim myEidos As List(Of String) = (From o As UltraRecord In ultraRecords
                                              Select eidosValue = o.eidos).Distinct().ToList()

            Dim myEidosCode As List(Of String) = (From o As UltraRecord In ultraRecords
                                              Select $"10{o.basiki_ergasia}").Distinct().ToList()

            Dim myEidosRelia As List(Of String) = (From o As UltraRecord In ultraRecords
                                                Select o.eidos_relia).Distinct().ToList()

            Dim myEidosKrosia As List(Of String) = (From o As UltraRecord In ultraRecords
                                                Select o.eidos_krosia).Distinct().ToList()

            Dim mySxolia As List(Of String) = (From o As UltraRecord In ultraRecords
                                                Select o.sxolio).Distinct().ToList()

            Dim myCategories As List(Of String) = (From x As Categorie In uow.Query(Of Categorie)()
                                                   Select CStr(x.PLC_CODE)).Distinct().ToList()

            Dim myServices As List(Of String) = (From x As Service In uow.Query(Of Service)()
                                                   Select CStr(x.PlcCode)).Distinct().ToList()

            ' Except compares the strings exactly. Example: a basiki_ergasia of "5" becomes "105",
            ' which is listed when no Service has a PlcCode of "105". An eidos of "07" does not
            ' match a PLC_CODE of "7".
            Dim iCategories = myEidos.Except(myCategories).ToList()
            Dim iServices = myEidosCode.Except(myServices).ToList()

            Dim sInputMethod As InputMethod = InputMethod.siore
            Dim countInserts As Integer = 0
            Dim countUpdates As Integer = 0
            Dim initPercent As Integer = 0
            Try
              ' Awaiting keeps the UI thread free while ImportSiore runs, so the overlay's cancel
              ' button and progress updates keep working. The inner Finally closes the overlay
              ' whether the import returns, throws or is cancelled.
              Dim mySyncResult As String = Await ImportSiore(ultraRecords)
            Finally
              SplashScreenManager.CloseOverlayForm(overlayHandle)
            End Try

          Catch ex As Exception
            SplashScreenManager.CloseOverlayForm(overlayHandle)
            ShowMessageBox("Εισαγωγή εγγραφών από αρχείο csv", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
          Finally
            SplashScreenManager.CloseOverlayForm(overlayHandle)
          End Try
          ' The CSV branch ends the whole Sub, so no further selected files are handled.
          Exit Sub

        Case Else
          Exit Sub
      End Select


      ' This shared path opens the chosen database file through XPO and imports from the first
      ' known table it finds.
      Try
        Application.OpenForms(0).Cursor = Cursors.WaitCursor
        ' AutoCreateOption.None opens the source file without creating or altering its schema. The
        ' provider is held as Object, so the method calls on it below are resolved at run time.
        Dim xProvider As Object = DevExpress.Xpo.XpoDefault.GetConnectionProvider(constring, AutoCreateOption.None)

        ' Views are excluded. The checks below run in a fixed order (data1, Carpets, Carpet,
        ' ScannedCarpets), so a file holding several of these tables is imported from the first
        ' match only. Contains compares whole table names, so "Carpet" does not match "Carpets".
        Dim mySchema() As String = xProvider.GetStorageTablesList(False)

        ' The dictionary holds only the data1 class, which lets the session load data1 objects.
        ' The raw-SQL branches use the same session to run their queries.
        Dim dict As New DevExpress.Xpo.Metadata.ReflectionDictionary()
        dict.GetDataStoreSchema(GetType(NortaVan.Data.Melrivio.Model.data1))
        Dim dl As IDataLayer = New SimpleDataLayer(dict, xProvider)
        Dim sess As New Session(dl)
        Dim oConProvider As AccessConnectionProvider = TryCast(xProvider, AccessConnectionProvider)

        oConProvider = Nothing

        If mySchema.Contains("data1") Then
          'Εισαγωγή csv με δομή  Siore

          Dim sInputMethod As InputMethod = InputMethod.siore
          ' The collection reads from the source file's session, not from `uow`. Only the target
          ' ScannedCarpets are written through `uow`.
          Dim xoSiore As New XPCollection(Of NortaVan.Data.Melrivio.Model.data1)(sess)
          Dim countInserts As Integer = 0
          Dim countUpdates As Integer = 0
          Try
            ' This overlay is shown over the page's document control without the cancel painter,
            ' so this loop runs to the end once started.
            overlayHandle = SplashScreenManager.ShowOverlayForm(CType(Document, BaseDocument).Control)

            ' Defaults are read once from the target unit of work and reused for every row.
            ' `mainService` is the Service whose key is Guid.Empty, and it fills every border and
            ' other-service slot.
            Dim myCategory As Categorie = CType(Defaults.GetDefaultValue(uow, "Categorie"), Categorie)
            Dim myQuality As Quality = CType(Defaults.GetDefaultValue(uow, "Quality"), Quality)
            Dim mySize As Size = CType(Defaults.GetDefaultValue(uow, "Size"), Size)

            Dim myService As Service = CType(Defaults.GetDefaultValue(uow, "Service"), Service)
            Dim mainService As Service = CType(uow.GetObjectByKey(GetType(Service), Guid.Empty), Service)
            Dim initPercent As Integer = 0

            For Each siore As NortaVan.Data.Melrivio.Model.data1 In xoSiore

              Try

                ' The target key is derived by FixCode from IDnumber, the year and the
                ' collaborator code, so the year and code chosen above decide which existing
                ' carpet a row matches.
                Dim iprocarpet As Long = FixCode(siore.IDnumber, csel, code)

                Dim lookScannedCarpet As ScannedCarpet =
                CType(uow.GetObjectByKey(GetType(ScannedCarpet),
                                                       iprocarpet), ScannedCarpet)
                Dim categoryCode As Integer = siore.code

                ' The collaborator is searched again for each row, and only among enabled ones. If
                ' none is found, the category is matched on PLC_CODE.
                Dim scCollaborator As Collaborator = (From x As Collaborator In uow.Query(Of Collaborator)()
                                                      Where x.CODE = code And x.ENABLED = True).FirstOrDefault()

                ' Example: for a row with code 7, the category with PLC_CODE 7 is used. If the
                ' collaborator has UseCategoryCode2 set, the category with PLC_CODE_2 7 is used
                ' instead. If neither matches, the Guid.Empty category is used, and failing that
                ' the default category.
                Dim lookcategory As Categorie = Nothing
                If Equals(scCollaborator, Nothing) Then
                  lookcategory = (From x As Categorie In uow.Query(Of Categorie)()
                                  Where CInt(x.PLC_CODE) = categoryCode).FirstOrDefault()
                Else

                  If Not scCollaborator.UseCategoryCode2 Then
                    lookcategory = (From x As Categorie In uow.Query(Of Categorie)()
                                    Where CInt(x.PLC_CODE) = categoryCode).FirstOrDefault()
                  Else
                    lookcategory = (From x As Categorie In uow.Query(Of Categorie)()
                                    Where CInt(x.PLC_CODE_2) = categoryCode).FirstOrDefault()
                  End If
                End If


                If Equals(lookcategory, Nothing) Then lookcategory = CType(uow.GetObjectByKey(GetType(Categorie), Guid.Empty), Categorie)
                Dim mySiore As String() = Nothing
                If Not Equals(siore.Num2, Nothing) Then
                  mySiore = siore.Num2.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)
                  For Each Siore_piece As String In mySiore
                  Next

                End If

                If Equals(lookcategory, Nothing) Then lookcategory = myCategory
                ' Created and Packed are the row's date plus the time-of-day of `siore.time`.
                ' Example: a date at midnight and a time of 14:30:15 give that day at 14:30:15.
                ' Sizes from this layout are recorded in centimetres.
                If Equals(lookScannedCarpet, Nothing) Then
                  lookScannedCarpet = New ScannedCarpet(uow) With {
                    .OID = iprocarpet,
                    .Categorie = lookcategory,
                    .Quality = myQuality,
                    .Size = mySize,
                    .Length = CDec(siore.mikos),
                    .Width = CDec(siore.platos),
                    .Created = siore.dates.AddHours(siore.time.Hour).AddMinutes(siore.time.Minute).AddSeconds(siore.time.Second),
                    .InputMethod = sInputMethod,
                    .InputUnit = InputUnit.Centimeters,
                    .Packed = siore.dates.AddHours(siore.time.Hour).AddMinutes(siore.time.Minute).AddSeconds(siore.time.Second),
                    .MainService = myService,
                    .TopBorderService = mainService,
                    .BottomBorderService = mainService,
                    .LeftBorderService = mainService,
                    .RightBorderService = mainService,
                    .OtherServices = mainService,
                    .Remark = siore.Num2,
                    .UltraCategory = CShort(categoryCode)
                  }

                  ' NUL characters are trimmed from both ends of RAFI, so a field holding only
                  ' NULs counts as empty. When a Shelf with that code exists, the carpet is placed
                  ' on it and Placed takes the Packed time. An unknown code leaves the shelf as it
                  ' was.
                  If Not Equals(siore.RAFI, Nothing) AndAlso siore.RAFI.Trim(ChrW(0)).Length > 0 Then

                    Dim shelfCode As String = siore.RAFI.Trim(ChrW(0))
                    Dim mshelf As Shelf = (From x As Shelf In uow.Query(Of Shelf)()
                                           Where x.CODE = shelfCode).FirstOrDefault()
                    If Not Equals(mshelf, Nothing) Then
                      lookScannedCarpet.Shelf = mshelf
                      lookScannedCarpet.Placed = lookScannedCarpet.Packed
                    End If

                  End If

                  countInserts += 1
                Else

                  With lookScannedCarpet
                    ' An existing carpet keeps its category unless it holds the Guid.Empty
                    ' placeholder. Quality, size, dimensions, unit, Packed, services and remark
                    ' are always overwritten, while Created keeps its original value.
                    If Equals(lookScannedCarpet.Categorie.OID, Guid.Empty) Then
                      .Categorie = lookcategory
                    End If
                    .Quality = myQuality
                    .Size = mySize
                    .Length = CDec(siore.mikos)
                    .Width = CDec(siore.platos)
                    .InputMethod = sInputMethod
                    .InputUnit = InputUnit.Centimeters
                    .Packed = siore.dates.AddHours(siore.time.Hour).AddMinutes(siore.time.Minute).AddSeconds(siore.time.Second)

                    .MainService = myService
                    .TopBorderService = mainService
                    .BottomBorderService = mainService
                    .LeftBorderService = mainService
                    .RightBorderService = mainService
                    .OtherServices = mainService
                    .Remark = siore.Num2
                    ' UltraCategory is filled only while it is 0. Example: a stored 0 with a row
                    ' code of 12 becomes 12, while a stored 5 stays 5.
                    If .UltraCategory = 0 AndAlso .UltraCategory <> categoryCode Then .UltraCategory = CShort(categoryCode)

                  End With


                  If Not Equals(siore.RAFI, Nothing) AndAlso siore.RAFI.Trim(ChrW(0)).Length > 0 Then

                    Dim shelfCode As String = siore.RAFI.Trim(ChrW(0))
                    Dim mshelf As Shelf = (From x As Shelf In uow.Query(Of Shelf)()
                                           Where x.CODE = shelfCode).FirstOrDefault()
                    If Not Equals(mshelf, Nothing) Then
                      lookScannedCarpet.Shelf = mshelf
                      lookScannedCarpet.Placed = lookScannedCarpet.Packed
                    End If

                  End If

                  countUpdates += 1
                End If
                ' Each row is committed on its own. On failure, DropChanges discards only that
                ' row's pending changes so the next row starts from a clean unit of work, and the
                ' row is skipped silently.
                uow.CommitChanges()
              Catch ex As Exception
                uow.DropChanges()
              End Try

            Next

            SplashScreenManager.CloseOverlayForm(overlayHandle)

            Dim infoMsg As String = $"Πραγματοποιήθηκε εισαγωγή {countInserts} εγγραφών και ενημέρωση {countUpdates} εγγραφών"
            ShowMessageBox("Εισαγωγή εγγραφών", infoMsg, MessageBoxButtons.OK, MessageBoxIcon.Information)

          Catch ex As Exception
            SplashScreenManager.CloseOverlayForm(overlayHandle)
            SendError("Εισαγωγή κινήσεων", ex)
          Finally
            SplashScreenManager.CloseOverlayForm(overlayHandle)
          End Try

        ElseIf mySchema.Contains("Carpets") Then
          ' In this layout, ResultSet(0) of ExecuteQueryWithMetadata holds the column metadata and
          ' ResultSet(1) holds the rows. Only CARPET, LENGTH, WIDTH, ED and UD, at positions 1, 3,
          ' 4, 6 and 7, are used.
          Dim dt As DevExpress.Xpo.DB.SelectedData
          dt = sess.ExecuteQueryWithMetadata(
          "select CUSTOMER,CARPET,CODE,LENGTH,WIDTH,M2,ED,UD 
                                                                                     from Carpets")

          ' This layout has no category, colour, size or shelf data, so those keys are Guid.Empty
          ' and resolve to the placeholder objects stored under that key.
          Dim fixCarpets = (From o As DevExpress.Xpo.DB.SelectStatementResultRow In dt.ResultSet(1).Rows
                            Select New With {
                              .OID = FixCode(o.Values(1), Nothing, Nothing),
                              .Category = Guid.Empty,
                              .Color = Guid.Empty,
                              .Size = Guid.Empty,
                              .Length = o.Values(3),
                              .Width = o.Values(4),
                              .Shelf = Guid.Empty,
                              .InputMethod = Convert.ToInt16(3S),
                              .Packed = o.Values(6),
                              .Placed = o.Values(7),
                              .InputUnit = Convert.ToInt16(2S)}).ToList()

          Try
            Application.OpenForms(0).Cursor = Cursors.WaitCursor

            ' Every service slot and the quality of carpets from this layout take the objects
            ' stored under Guid.Empty.
            Dim myService As Service = CType(uow.GetObjectByKey(GetType(Service), Guid.Empty), Service)
            Dim myQuality As Quality = CType(uow.GetObjectByKey(GetType(Quality), Guid.Empty), Quality)

            For Each Carpet_Track In fixCarpets

              Dim lookScannedCarpet As ScannedCarpet =
                CType(uow.GetObjectByKey(GetType(ScannedCarpet),
                                                       Carpet_Track.OID), ScannedCarpet)

              Dim lookcategory As Categorie = CType(uow.GetObjectByKey(GetType(Categorie),
                                                         Carpet_Track.Category), Categorie)
              Dim lookColor As Color = CType(uow.GetObjectByKey(GetType(Color),
                                                         Carpet_Track.Color), Color)
              Dim lookSize As Size = CType(uow.GetObjectByKey(GetType(Size),
                                                         Carpet_Track.Size), Size)
              Dim lookShelf As Shelf = CType(uow.GetObjectByKey(GetType(Shelf),
                                                         Carpet_Track.Shelf), Shelf)
              If Equals(lookScannedCarpet, Nothing) Then
                lookScannedCarpet = New ScannedCarpet(uow) With {
              .OID = Carpet_Track.OID,
              .Categorie = lookcategory,
              .Color = lookColor,
              .Size = lookSize,
              .Length = CDec(Carpet_Track.Length),
              .Width = CDec(Carpet_Track.Width),
              .Shelf = lookShelf,
              .Quality = myQuality,
              .InputMethod = InputMethod.UltraMobile,
              .InputUnit = CType(Carpet_Track.InputUnit, InputUnit),
              .Packed = CDate(Carpet_Track.Packed),
              .Placed = CDate(Carpet_Track.Placed),
              .MainService = myService,
              .OtherServices = myService,
              .TopBorderService = myService,
              .BottomBorderService = myService,
              .LeftBorderService = myService,
                  .RightBorderService = myService}

              Else

                With lookScannedCarpet

                  ' A stored reference is replaced only when the incoming key differs and the
                  ' stored key is not Guid.Empty.
                  If .Categorie.OID <> lookcategory.OID AndAlso Not .Categorie.OID = Guid.Empty Then
                    .Categorie = lookcategory
                  End If

                  If .Color.OID <> lookColor.OID AndAlso Not .Color.OID = Guid.Empty Then
                    .Color = lookColor
                  End If

                  If .Size.OID <> lookSize.OID AndAlso Not .Size.OID = Guid.Empty Then
                    .Size = lookSize
                  End If

                  ' Length is filled only when the stored value is 0, and the unit and Packed time
                  ' are taken together with it. Example: stored 0 and incoming 250 give 250;
                  ' stored 180 and incoming 250 keep 180. The incoming value is an Object, so the
                  ' comparison is late-bound.
                  If .Length <> Carpet_Track.Length Then
                    If .Length = 0 Then
                      .InputUnit = CType(Carpet_Track.InputUnit, InputUnit)
                      .Length = CDec(Carpet_Track.Length)
                      .Packed = CDate(Carpet_Track.Packed)
                    End If
                  End If

                  ' Width follows the same rule as Length: it is written only over a stored 0.
                  If .Width <> Carpet_Track.Width Then
                    If .Width = 0 Then
                      .Width = CDec(Carpet_Track.Width)
                    End If
                  End If

                  ' Moving a carpet to another shelf also copies the source's Placed time.
                  If .Shelf.OID <> lookShelf.OID AndAlso Not .Shelf.OID = Guid.Empty Then
                    .Shelf = lookShelf
                    .Placed = CDate(Carpet_Track.Placed)
                  End If


                  ' Each updated carpet is marked as UltraMobile input, whatever its earlier input
                  ' method was.
                  .InputMethod = InputMethod.UltraMobile

                End With

              End If
              ' This branch has no per-row Try. A failing row jumps to the outer Catch and stops
              ' the remaining rows, while rows committed earlier stay saved.
              uow.CommitChanges()

            Next
          Catch ex As Exception
            SendError("Εισαγωγή κινήσεων", ex)
          Finally
            Application.OpenForms(0).Cursor = Cursors.Default
          End Try
        ElseIf mySchema.Contains("Carpet") Then
          Dim dt As DevExpress.Xpo.DB.SelectedData


          ' The Guid columns are parsed with New Guid(ToString) while the list is built. A value
          ' that cannot be parsed throws before any row is written, and the error is shown by the
          ' outermost Catch of this file.
          dt = sess.ExecuteQueryWithMetadata("select OID,Category,Color,Size,Length,Width,Shelf,
                                                                             InputMethod,Packed,Placed,InputUnit 
                                                                             from Carpet")


          ' The row key is passed through FixCode with no year or code, unlike data1 rows.
          Dim fixCarpets = (From o As DevExpress.Xpo.DB.SelectStatementResultRow In dt.ResultSet(1).Rows
                            Select New With {
                              .OID = FixCode(o.Values(0), Nothing, Nothing),
                              .Category = New Guid(o.Values(1).ToString),
                              .Color = New Guid(o.Values(2).ToString),
                              .Size = New Guid(o.Values(3).ToString),
                              .Length = o.Values(4),
                              .Width = o.Values(5),
                              .Shelf = New Guid(o.Values(6).ToString),
                              .InputMethod = o.Values(7),
                              .Packed = o.Values(8),
                              .Placed = o.Values(9),
                              .InputUnit = o.Values(10)}).ToList()
          Try
            Application.OpenForms(0).Cursor = Cursors.WaitCursor


            For Each Carpet_Track In fixCarpets

              Try

                Dim lookScannedCarpet As ScannedCarpet =
                  CType(uow.GetObjectByKey(GetType(ScannedCarpet),
                                                         Carpet_Track.OID), ScannedCarpet)

                Dim lookcategory As Categorie = CType(uow.GetObjectByKey(GetType(Categorie),
                                                           Carpet_Track.Category), Categorie)
                Dim lookColor As Color = CType(uow.GetObjectByKey(GetType(Color),
                                                           Carpet_Track.Color), Color)
                Dim lookSize As Size = CType(uow.GetObjectByKey(GetType(Size),
                                                           Carpet_Track.Size), Size)
                Dim lookShelf As Shelf = CType(uow.GetObjectByKey(GetType(Shelf),
                                                           Carpet_Track.Shelf), Shelf)
                ' New carpets take the category, colour, size and shelf objects found by key.
                ' Every lookup is null when its key is missing from the target database.
                If Equals(lookScannedCarpet, Nothing) Then
                  lookScannedCarpet = New ScannedCarpet(uow) With {
                .OID = Carpet_Track.OID,
                .Categorie = lookcategory,
                .Color = lookColor,
                .Size = lookSize,
                .Length = CDec(Carpet_Track.Length),
                .Width = CDec(Carpet_Track.Width),
                .Shelf = lookShelf,
                .InputMethod = InputMethod.UltraMobile,
                .InputUnit = CType(Carpet_Track.InputUnit, InputUnit),
                .Packed = CDate(Carpet_Track.Packed),
                .Placed = CDate(Carpet_Track.Placed)}

                Else



                  ' Updates follow the same rules as the Carpets layout: a reference changes only
                  ' when the stored key is not Guid.Empty, and length and width fill only a stored
                  ' 0.
                  With lookScannedCarpet

                    If .Categorie.OID <> lookcategory.OID AndAlso Not .Categorie.OID = Guid.Empty Then
                      .Categorie = lookcategory
                    End If

                    If .Color.OID <> lookColor.OID AndAlso Not .Color.OID = Guid.Empty Then
                      .Color = lookColor
                    End If

                    If .Size.OID <> lookSize.OID AndAlso Not .Size.OID = Guid.Empty Then
                      .Size = lookSize
                    End If

                    If .Length <> Carpet_Track.Length Then
                      If .Length = 0 Then
                        .InputUnit = CType(Carpet_Track.InputUnit, InputUnit)
                        .Length = CDec(Carpet_Track.Length)
                        .Packed = CDate(Carpet_Track.Packed)
                      End If
                    End If

                    If .Width <> Carpet_Track.Width Then
                      If .Width = 0 Then
                        .Width = CDec(Carpet_Track.Width)
                      End If
                    End If
                    If .Shelf.OID <> lookShelf.OID AndAlso Not .Shelf.OID = Guid.Empty Then
                      .Shelf = lookShelf
                      .Placed = CDate(Carpet_Track.Placed)
                    End If

                    .InputMethod = InputMethod.UltraMobile
                  End With

                End If
                ' Each row is committed separately; on failure DropChanges discards that row's
                ' changes and the loop moves on to the next row.
                uow.CommitChanges()
              Catch ex As Exception
                uow.DropChanges()

              End Try

            Next
          Catch ex As Exception
            SendError("Εισαγωγή κινήσεων", ex)
          Finally
            Application.OpenForms(0).Cursor = Cursors.Default
          End Try

        ElseIf mySchema.Contains("ScannedCarpets") Then
          Dim dt As DevExpress.Xpo.DB.SelectedData
          ' This layout adds the six service keys at positions 11 to 16, after the same eleven
          ' columns as the Carpet table.
          dt = sess.ExecuteQueryWithMetadata("select OID,Category,Color,Size,Length,Width,Shelf,
                                                                                     InputMethod,Packed,Placed,InputUnit ,
                                                                                     MainService,OtherServices,
                                                                                     TopBorderService,BottomBorderService,
                                                                                     LeftBorderService,RightBorderService
                                                                             from ScannedCarpets")


          Dim fixCarpets = (From o As DevExpress.Xpo.DB.SelectStatementResultRow In dt.ResultSet(1).Rows
                            Select New With {
                              .OID = FixCode(o.Values(0), Nothing, Nothing),
                              .Category = New Guid(o.Values(1).ToString),
                              .Color = New Guid(o.Values(2).ToString),
                              .Size = New Guid(o.Values(3).ToString),
                              .Length = o.Values(4),
                              .Width = o.Values(5),
                              .Shelf = New Guid(o.Values(6).ToString),
                              .InputMethod = o.Values(7),
                              .Packed = o.Values(8),
                              .Placed = o.Values(9),
                              .InputUnit = o.Values(10),
                              .MainService = New Guid(o.Values(11).ToString),
                              .OtherServices = New Guid(o.Values(12).ToString),
                              .TopBorderService = New Guid(o.Values(13).ToString),
                              .BottomBorderService = New Guid(o.Values(14).ToString),
                              .LeftBorderService = New Guid(o.Values(15).ToString),
                              .RightBorderService = New Guid(o.Values(16).ToString)}).ToList()
          Try
            Application.OpenForms(0).Cursor = Cursors.WaitCursor

            For Each Carpet_Track In fixCarpets

              Try

                Dim lookScannedCarpet As ScannedCarpet =
                CType(uow.GetObjectByKey(GetType(ScannedCarpet),
                                                       Carpet_Track.OID), ScannedCarpet)

                Dim lookcategory As Categorie = CType(uow.GetObjectByKey(GetType(Categorie),
                                                           Carpet_Track.Category), Categorie)
                Dim lookColor As Color = CType(uow.GetObjectByKey(GetType(Color),
                                                           Carpet_Track.Color), Color)
                Dim lookSize As Size = CType(uow.GetObjectByKey(GetType(Size),
                                                           Carpet_Track.Size), Size)
                Dim lookShelf As Shelf = CType(uow.GetObjectByKey(GetType(Shelf),
                                                           Carpet_Track.Shelf), Shelf)
                Dim lookMainService As Service = CType(uow.GetObjectByKey(GetType(Service),
                      Carpet_Track.MainService), Service)

                Dim lookOtherServices As Service = CType(uow.GetObjectByKey(GetType(Service),
                  Carpet_Track.OtherServices), Service)

                Dim lookTopBorderService As Service = CType(uow.GetObjectByKey(GetType(Service),
Carpet_Track.TopBorderService), Service)

                Dim lookBottomBorderService As Service = CType(uow.GetObjectByKey(GetType(Service),
Carpet_Track.BottomBorderService), Service)

                Dim lookLeftBorderService As Service = CType(uow.GetObjectByKey(GetType(Service),
Carpet_Track.LeftBorderService), Service)

                Dim lookRightBorderService As Service = CType(uow.GetObjectByKey(GetType(Service),
Carpet_Track.RightBorderService), Service)

                If Equals(lookScannedCarpet, Nothing) Then

                  ' Packed and Placed are read as Long ticks. Example: a value of 0 gives
                  ' DateTime.MinValue.
                  lookScannedCarpet = New ScannedCarpet(uow) With {
                .OID = Carpet_Track.OID,
                .Categorie = lookcategory,
                .Color = lookColor,
                .Size = lookSize,
                .Length = CDec(Carpet_Track.Length),
                .Width = CDec(Carpet_Track.Width),
                .Shelf = lookShelf,
                .InputMethod = InputMethod.UltraMobile,
                .InputUnit = FindUnit(Carpet_Track.Width),
                .MainService = lookMainService,
                .OtherServices = lookOtherServices,
                .TopBorderService = lookTopBorderService,
                .BottomBorderService = lookBottomBorderService,
                .LeftBorderService = lookLeftBorderService,
                .RightBorderService = lookRightBorderService,
                .Packed = New Date(CType(Carpet_Track.Packed, Long)),
                .Placed = New Date(CType(Carpet_Track.Placed, Long))}

                Else

                  With lookScannedCarpet

                    If .Categorie.OID <> lookcategory.OID AndAlso Not .Categorie.OID = Guid.Empty Then
                      .Categorie = lookcategory
                    End If

                    If .Color.OID <> lookColor.OID AndAlso Not .Color.OID = Guid.Empty Then
                      .Color = lookColor
                    End If

                    If .Size.OID <> lookSize.OID AndAlso Not .Size.OID = Guid.Empty Then
                      .Size = lookSize
                    End If

                    If .Length <> Carpet_Track.Length Then
                      If .Length = 0 Then
                        .InputUnit = CType(Carpet_Track.InputUnit, InputUnit)
                        .Length = CDec(Carpet_Track.Length)
                        .Packed = New Date(CType(Carpet_Track.Packed, Long))
                      End If
                    End If

                    If .Width <> Carpet_Track.Width Then
                      If .Width = 0 Then
                        .Width = CDec(Carpet_Track.Width)
                      End If
                    End If
                    If .Shelf.OID <> lookShelf.OID AndAlso Not .Shelf.OID = Guid.Empty Then
                      .Shelf = lookShelf
                      .Placed = New Date(CType(Carpet_Track.Placed, Long))
                    End If

                    ' Service slots are replaced whenever the incoming key differs, with no
                    ' Guid.Empty guard, unlike category, colour, size and shelf.
                    If .MainService.OID <> lookMainService.OID Then .MainService = lookMainService
                    If .OtherServices.OID <> lookOtherServices.OID Then .OtherServices = lookOtherServices
                    If .TopBorderService.OID <> lookTopBorderService.OID Then .TopBorderService = lookTopBorderService
                    If .BottomBorderService.OID <> lookBottomBorderService.OID Then .BottomBorderService = lookBottomBorderService
                    If .LeftBorderService.OID <> lookLeftBorderService.OID Then .LeftBorderService = lookLeftBorderService
                    If .RightBorderService.OID <> lookRightBorderService.OID Then .RightBorderService = lookRightBorderService
                    .InputMethod = InputMethod.UltraMobile
                  End With
                End If
                ' Each row is committed separately, and a failed row's changes are dropped so the
                ' loop can go on.
                uow.CommitChanges()
              Catch ex As Exception
                uow.DropChanges()

              End Try

            Next
          Catch ex As Exception
            SendError("Εισαγωγή κινήσεων", ex)
          Finally
            Application.OpenForms(0).Cursor = Cursors.Default
          End Try

        Else
          ' A file without any known table ends the whole Sub, so later selected files are not
          ' processed.
          ShowMessageBox("Εισαγωγή αρχείου μετρήσεων",
                         "Το αρχείο δεν περιέχει συμβατούς πίνακες",
                         MessageBoxButtons.OK,
                         MessageBoxIcon.Exclamation)
          Exit Sub
        End If
      Catch ex As Exception
        ' Failures while opening the file, reading its schema or building the row list land here.
        ' The Finally restores the cursor before the next file is handled.
        ShowMessageBox("Ανοιγμα αρχείου μετρήσεων",
                       ex.Message,
                       MessageBoxButtons.OK,
                       MessageBoxIcon.Error)
      Finally
        Application.OpenForms(0).Cursor = Cursors.Default
      End Try
    Next
  End Sub



  ''' <summary>
  ''' Imports the rows of a Siore CSV file into ScannedCarpets the way the data1 layout is imported:
  ''' the carpet is found by the row's OID, the category by PLC_CODE = eidos (else the Guid.Empty
  ''' category, else the default one) and the borders take the Guid.Empty service. Runs on a worker
  ''' thread with its own unit of work, reports the percentage to the overlay and stops at the
  ''' overlay's cancel button. Each row is committed on its own. Returns the counts.
  ''' </summary>
  Private Async Function ImportSiore(records As List(Of UltraRecord)) As System.Threading.Tasks.Task(Of String)
    ' A new helper replaces the page field on each call, and OnCancelButtonClick reaches this
    ' instance through that field. Its token is checked before each row.
    taskHelper = New TaskHelperClass
    Dim token As System.Threading.CancellationToken = taskHelper.Cancellation.Token
    ' Progress(Of T) captures the synchronization context of the UI thread it is created on, so
    ' OnProgressChanged runs there while the loop runs on a worker thread.
    Dim progress As IProgress(Of Integer) = New Progress(Of Integer)(AddressOf OnProgressChanged)
    ' If the token is already cancelled before the task starts, Task.Run cancels the task and the
    ' Await throws OperationCanceledException to the caller.
    Return Await System.Threading.Tasks.Task.Run(Function()
                            ' The worker uses its own unit of work instead of the page's `uow`,
                            ' because an XPO session must not be used from two threads at once.
                            ' All lookups and commits below go through it.
                            Dim wuow As NortaVan.Data.BaseObjects.oUnitOfWork = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
                            Dim myCategory As Categorie = CType(Defaults.GetDefaultValue(wuow, "Categorie"), Categorie)
                            Dim myQuality As Quality = CType(Defaults.GetDefaultValue(wuow, "Quality"), Quality)
                            Dim mySize As Size = CType(Defaults.GetDefaultValue(wuow, "Size"), Size)
                            Dim myService As Service = CType(Defaults.GetDefaultValue(wuow, "Service"), Service)
                            Dim mainService As Service = CType(wuow.GetObjectByKey(GetType(Service), Guid.Empty), Service)
                            Dim countInserts, countUpdates, countErrors As Integer
                            ' Cancellation ends the loop at a row boundary. Rows committed before
                            ' that stay saved, and the returned counts cover only the rows
                            ' processed so far.
                            For i As Integer = 0 To records.Count - 1
                              If token.IsCancellationRequested Then Exit For
                              Dim record As UltraRecord = records(i)
                              Try
                                ' A non-numeric eidos throws here, so the row is counted as an
                                ' error and nothing is written for it. Example: "12" gives 12,
                                ' while an empty string fails.
                                Dim eidos As Integer = CInt(record.eidos)
                                Dim lookcategory As Categorie = (From x As Categorie In wuow.Query(Of Categorie)()
                                                                 Where CInt(x.PLC_CODE) = eidos).FirstOrDefault()
                                If Equals(lookcategory, Nothing) Then lookcategory = CType(wuow.GetObjectByKey(GetType(Categorie), Guid.Empty), Categorie)
                                If Equals(lookcategory, Nothing) Then lookcategory = myCategory
                                ' The record's OID is used directly as the key, without FixCode,
                                ' so CSV rows are matched only by the value in the file.
                                Dim carpet As ScannedCarpet = CType(wuow.GetObjectByKey(GetType(ScannedCarpet), record.OID), ScannedCarpet)
                                If Equals(carpet, Nothing) Then
                                  carpet = New ScannedCarpet(wuow) With {.OID = record.OID, .Categorie = lookcategory, .Created = record.TimeStamp,
                                                                         .UltraCategory = CShort(eidos)}
                                  countInserts += 1
                                Else
                                  ' An existing carpet's category is replaced only when it is
                                  ' missing or is the Guid.Empty placeholder, and UltraCategory
                                  ' only when it is 0.
                                  If Equals(carpet.Categorie, Nothing) OrElse Equals(carpet.Categorie.OID, Guid.Empty) Then carpet.Categorie = lookcategory
                                  If carpet.UltraCategory = 0 Then carpet.UltraCategory = CShort(eidos)
                                  countUpdates += 1
                                End If
                                ' Dimensions, unit, Packed, services and remark are overwritten on
                                ' both new and existing carpets. CSV sizes are recorded in
                                ' millimetres.
                                With carpet
                                  .Quality = myQuality
                                  .Size = mySize
                                  .Length = CDec(record.mhkos)
                                  .Width = CDec(record.platos)
                                  .InputMethod = InputMethod.siore
                                  .InputUnit = InputUnit.Millimeters
                                  .Packed = record.TimeStamp
                                  .MainService = myService
                                  .TopBorderService = mainService
                                  .BottomBorderService = mainService
                                  .LeftBorderService = mainService
                                  .RightBorderService = mainService
                                  .OtherServices = mainService
                                  .Remark = record.sxolio
                                End With
                                ' A failed commit is rolled back with DropChanges so the unit of
                                ' work is clean for the next row, and the row adds to the error
                                ' count.
                                wuow.CommitChanges()
                              Catch ex As Exception
                                wuow.DropChanges()
                                countErrors += 1
                              End Try
                              ' The percentage is rounded by CInt. Example: row 1 of 3 gives
                              ' 33.33, reported as 33, and the last row always gives 100. An empty
                              ' list never enters the loop, so no division by zero occurs.
                              progress.Report(CInt((i + 1) * 100 / records.Count))
                            Next
                            ' The summary reports inserts, updates and errors. Rows skipped by
                            ' cancellation are not counted in any of them.
                            Return $"Πραγματοποιήθηκε εισαγωγή {countInserts} εγγραφών και ενημέρωση {countUpdates} εγγραφών, {countErrors} σφάλματα"
                          End Function, token)
  End Function

End Class
