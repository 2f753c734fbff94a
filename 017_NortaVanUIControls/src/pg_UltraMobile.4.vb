' Lets the user import carpet measurement records from a file they pick, and supplies a toolbar
' action that starts a Siore import. For a CSV file, the rows are read into UltraRecord objects.
' When the company flags require it, their category and service codes are checked against the
' database. Each row is then inserted or updated as a ScannedCarpet through the shared unit of
' work uow, which is committed or rolled back per row. An overlay with a cancel button covers the
' import, and a message box reports the counts at the end. The Siore action is built on first
' request and cached in _Import_Siore.
Imports System.Data.SqlClient
Imports NortaVan.Core.Resources
Imports NortaVan.UI.Controls.ADODB
Imports NortaVan.UI.UserForms
Imports NortaVan.UI.Utils
Imports NortaVan.Utils.Tracking
Imports NortaVan.UI.BaseObjects.UI
Imports NortaVan.Utils.ExtensionsHelper
Imports NortaVan.Core.General
Imports Motorola.Snapi
Imports NortaVan.Data.Controler.dbHelper
Imports System.Data
Imports System.IO
Imports Babel.Licensing
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.UltraMobile
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Tables.tables
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Net.Mail
Imports NortaVan.Services.SmsClient
Imports NortaVan.Utils.MyData
Imports System.ComponentModel
Imports System.Math
Imports NortaVan.Core.Resources.Images
Imports NortaVan.UI.Controls.DevX.XtraForm
Imports DevExpress.XtraSpreadsheet
Imports NortaVan.Utils.OSRM
Imports NortaVan.Utils.Viva
Imports NortaVan.Data.Siore
Imports DevExpress.Map
Imports System.Data.SQLite
Imports System.Text.RegularExpressions
Imports DevExpress.Pdf
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils.Drawing
Imports NortaVan.Data.Orbit
Imports System.Text.Json

Partial Public Class pg_UltraMobile
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

#Region " Variables ,Enums , Properties  "

#End Region

#Region " Piecemeal :Mobilepoint"


    ''' <summary>
    ''' Runs the file import; the normal and hot button images and the two painters are created
    ''' first because the overlay shown during a CSV import draws its label and a cancel button that
    ''' calls OnCancelButtonClick.
    ''' </summary>
    Private Sub OpenRalvoRix()
        ' Holds True, so the category branch below compares ImportCategories with True and is
        ' taken whenever ImportCategories is set.
        Dim buttonID As Boolean = True
        buttonImage = CreateButtonImage()
        hotButtonImage = CreateHotButtonImage()
        overlayLabel = New OverlayTextPainter()
        overlayButton = New OverlayImagePainter(buttonImage, hotButtonImage, New System.Action(AddressOf OnCancelButtonClick))
        Dim maxYear As String = System.DateTime.Today.Year.ToString
        Dim maxTag As String = "000"
        Dim hndl As IOverlaySplashScreenHandle = Nothing
Start:
        Dim openfile As New XtraOpenFileDialog
        With openfile
            .Title = "Επιλογή αρχείου προέλευσης δεδομένων"
            .Filter = "Αρχεία SQLite (Αρχεία sqlite (*.db)|*.db|Αρχεία csv (*.csv)|*.csv"
            .RestoreDirectory = True
        End With
        Dim sqlitefile As String = Nothing
        Dim sourceFormat As dbFormat
        If openfile.ShowDialog() = DialogResult.OK Then
            ' The extension is lower-cased before matching, so names such as "DATA.CSV" or
            ' "DATA.DB" select the same branch as their lower-case forms.
            Select Case New FileInfo(openfile.FileName).Extension.ToLower
                Case ".db", ".db3"
                    sourceFormat = dbFormat.SQLite
                    sqlitefile = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(openfile.FileName)
                Case ".csv"
                    Try
                        ' Covers the first open application form with an overlay; the Finally
                        ' block closes it on every way out of this Try, including the early Exit
                        ' Sub statements.
                        hndl = SplashScreenManager.ShowOverlayForm(Application.OpenForms(0),
                                          Nothing,
                                          Nothing,
                                          Nothing,
                                          Nothing,
                                          Nothing,
                                          Nothing,
                                          New OverlayWindowCompositePainter(overlayLabel, overlayButton))
                        ' A failure while parsing the file skips everything below and goes to the
                        ' outer Catch, which shows the exception message.
                        Dim records As List(Of UltraRecord) = ReadCSV(openfile.FileName)

                        ' These company-level switches decide whether codes in the file must
                        ' already exist as categories and services before anything is written.
                        Dim ImportCategories As Boolean = NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.UM_ImportCategories
                        Dim ImportServices As Boolean = NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.UM_ImportServices

                        Dim categoryCounts = (From o In records
                                              Group o By [Key] = o.eidos Into Group
                                              Select Category = [Key], Items = Group.Count()
                                              ).ToList
                        Dim serviceCounts = (From o In records
                                             Group o By [Key] = o.basiki_ergasia Into Group
                                             Select service = [Key], Items = Group.Count()
                                             ).ToList

                        ' Distinct category codes from the file, kept as text so they can be
                        ' compared with the database codes below.
                        Dim newcateg = (From o In records
                                        Select o.eidos
                                        Distinct
                                         ).ToList
                        ' Service codes in the file get a "10" prefix before matching, so a
                        ' basiki_ergasia of "5" is looked up as "105".
                        Dim newcateg1 = (From o In records
                                         Let plc_code = String.Format("10{0}", o.basiki_ergasia)
                                        Select plc_code
                                        Distinct
                                        ).ToList
                        Dim newcateg2 = (From o In records
                                         Let plc_code = o.eidos_relia
                                         Select plc_code
                                        Distinct
                                        ).ToList

                        Dim newcateg3 = (From o In records
                                         Let plc_code = o.eidos_krosia
                                         Select plc_code
                                        Distinct
                                        ).ToList
                        Dim newcateg4 = (From o In records
                                         Let plc_code = o.sxolio
                                         Select plc_code
                                        Distinct
                                        ).ToList

                        ' Database codes are turned into strings so Except can compare them as
                        ' text: a stored code 7 becomes "7", and a file value of "07" will not
                        ' match it.
                        Dim categlist = (From o In New DevExpress.Xpo.XPQuery(Of Categorie)(uow) Select Convert.ToString(o.PLC_CODE)).Distinct.ToList
                        Dim servicelist = (From o In New DevExpress.Xpo.XPQuery(Of Service)(uow) Select Convert.ToString(o.PlcCode)).Distinct.ToList

                        ' Except keeps only the file codes that have no database counterpart, each
                        ' listed once.
                        Dim newcategChecked As List(Of String) = newcateg.Except(categlist).ToList
                        Dim newServiceChecked As List(Of String) = newcateg1.Except(servicelist).ToList

                        ' A single unmatched category stops the whole import before any row is
                        ' written. The message appends each code after a comma, for example the
                        ' prefix followed by ",12,15".
                        If ImportCategories AndAlso newcategChecked.Count > 0 Then
                            Dim newcategvalues As String = "Δεν υπάρχει αντιστοίχιση για τις εξής κατηγορίες : "
                            For Each value As String In newcategChecked
                                newcategvalues = String.Format("{0},{1}", newcategvalues, value)
                            Next
                            UiHelper.ShowMessageBox("Ελεγχος αντιστοίχισης", newcategvalues, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        ' Services are checked only after the category check has passed, and any
                        ' unmatched service code also ends the import before any writes.
                        If ImportServices AndAlso newServiceChecked.Count > 0 Then
                            Dim newcategvalues As String = "Δεν υπάρχει αντιστοίχιση για τις εξής υπηρεσίες : "
                            For Each value As String In newServiceChecked
                                newcategvalues = String.Format("{0},{1}", newcategvalues, value)
                            Next
                            UiHelper.ShowMessageBox("Ελεγχος αντιστοίχισης", newcategvalues, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        Dim ScanningMethod As InputMethod = InputMethod.CSV
                        Dim cnt_Inserts = 0
                        Dim cnt_Updates = 0
                        Dim cnt_Errors = 0
                        Dim cnt_Ignored = 0
                        Dim cnt_zero As Integer = 0

                        ' The objects stored under Guid.Empty act as the fallback category and
                        ' service.
                        Dim defaultCategorie As Categorie = uow.GetObjectByKey(Of Categorie)(Guid.Empty)
                        Dim defaultService As Service = uow.GetObjectByKey(Of Service)(Guid.Empty)
                        ' Each row has its own Try block and its own commit, so a failing row is
                        ' counted and dropped while rows already saved stay saved.
                        For Each record As UltraRecord In records
                            Try
                                ' OIDs whose text ends in "00000" are counted as zero codes and
                                ' skipped without any database lookup.
                                If record.OID.ToString.EndsWith("00000") Then
                                    cnt_zero += 1
                                Else

                                    ' Carpet and ScannedCarpet are both looked up with the row's
                                    ' OID as key.
                                    Dim carpet As Carpet = uow.GetObjectByKey(Of Carpet)(record.OID)
                                    Dim scannedcarpet As ScannedCarpet = uow.GetObjectByKey(Of ScannedCarpet)(record.OID)
                                    Dim categ As Categorie = Nothing
                                    Dim service As Service = Nothing
                                    ' An existing carpet supplies the service from its first
                                    ' on-site detail, and the service stays Nothing if no detail
                                    ' is on-site. Without a carpet, the Guid.Empty service is
                                    ' used.
                                    If Not Object.Equals(carpet, Nothing) Then
                                        Dim First_Service = (From s In carpet.CarpetDetails
                                                    Where s.Service.ServiceType = ServiceTypes.OnSite
                                                    Select s).FirstOrDefault
                                        If Not Object.Equals(First_Service, Nothing) Then
                                            service = First_Service.Service
                                        End If
                                    Else
                                        service = uow.GetObjectByKey(Of Service)(Guid.Empty)
                                    End If
                                    ' Without category import, an already scanned carpet keeps its
                                    ' category, and a new one gets the Guid.Empty category.
                                    If Not ImportCategories Then
                                        If Not Object.Equals(scannedcarpet, Nothing) Then
                                            categ = scannedcarpet.Categorie
                                        Else
                                            categ = defaultCategorie
                                        End If
                                    ElseIf ImportCategories = buttonID Then
                                        ' With category import, the category is found by numeric
                                        ' PLC_CODE. CShort throws for a non-numeric eidos, so that
                                        ' row ends in the per-row Catch and is counted as an
                                        ' error.
                                        categ = New DevExpress.Xpo.XPQuery(Of Categorie)(uow) _
                                        .Where(Function(c) c.PLC_CODE = CShort(record.eidos)).Select(Function(c) c).FirstOrDefault

                                    End If


                                    ' No scanned record exists yet for this OID, so one is created
                                    ' with the same key.
                                    If Object.Equals(scannedcarpet, Nothing) Then
                                        Dim newscannedcarpet As New ScannedCarpet(uow)
                                        newscannedcarpet.OID = record.OID
                                        newscannedcarpet.Categorie = categ

                                        ' Length and width are converted with CInt and stored as
                                        ' millimetres; both creation and packing times take the
                                        ' row's timestamp.
                                        newscannedcarpet.Length = CInt(record.mhkos)
                                        newscannedcarpet.Width = CInt(record.platos)
                                        newscannedcarpet.Created = record.TimeStamp
                                        newscannedcarpet.InputMethod = ScanningMethod
                                        newscannedcarpet.InputUnit = InputUnit.Millimeters
                                        newscannedcarpet.Packed = record.TimeStamp
                                        newscannedcarpet.MainService = service
                                        ' The top border service is the Guid.Empty service, and
                                        ' the same object is reused for the other three borders
                                        ' and for OtherServices.
                                        newscannedcarpet.TopBorderService = uow.GetObjectByKey(Of Service)(Guid.Empty)
                                        newscannedcarpet.BottomBorderService = newscannedcarpet.TopBorderService
                                        newscannedcarpet.LeftBorderService = newscannedcarpet.TopBorderService
                                        newscannedcarpet.RightBorderService = newscannedcarpet.TopBorderService
                                        newscannedcarpet.OtherServices = newscannedcarpet.TopBorderService
                                        newscannedcarpet.Updated = Date.Now
                                        scannedcarpet = newscannedcarpet
                                        cnt_Inserts += 1
                                    Else
                                        ' An existing record changes only when its area differs. A
                                        ' stored 2000 x 3000 and an incoming 3000 x 2000 both give
                                        ' 6,000,000, so that row counts as ignored.
                                        Dim res_dim = scannedcarpet.Length * scannedcarpet.Width
                                        Dim new_dim = CInt(record.mhkos) * CInt(record.platos)
                                        If res_dim <> new_dim Then
                                            ' The update rewrites dimensions, unit, category,
                                            ' services and the packed time; Created, InputMethod
                                            ' and Updated keep their stored values.
                                            With scannedcarpet
                                                .Length = CInt(record.mhkos)
                                                .Width = CInt(record.platos)
                                                .InputUnit = InputUnit.Millimeters
                                                .Categorie = categ
                                                .MainService = service
                                                .TopBorderService = uow.GetObjectByKey(Of Service)(Guid.Empty)
                                                .BottomBorderService = .TopBorderService
                                                .LeftBorderService = .TopBorderService
                                                .RightBorderService = .TopBorderService
                                                .OtherServices = .TopBorderService
                                                .Packed = record.TimeStamp
                                            End With
                                            cnt_Updates += 1
                                        Else
                                            cnt_Ignored += 1
                                        End If
                                    End If
                                    ' Commits after every handled row, whether it was inserted,
                                    ' updated or ignored.
                                    uow.CommitChanges()
                                End If
                            Catch ex As Exception
                                ' Discards whatever this row left uncommitted in uow so that the
                                ' next row starts from a clean unit of work.
                                uow.DropChanges()
                                cnt_Errors += 1
                            End Try

                        Next

                        ' The summary counts inserts, updates, errors, ignored rows and zero
                        ' codes; rows stopped by the code checks never reach this point.
                        SplashScreenManager.CloseOverlayForm(hndl)
                        Dim values As String = $"Καταχωρήθηκαν {cnt_Inserts} εγγραφές ,{ControlChars.Lf}Ενημερώθηκαν {cnt_Updates} εγγραφές, {cnt_Errors} σφάλματα , αγνοήθηκαν {cnt_Ignored}, Μηδενικοί κωδικοί {cnt_zero}"
                        UiHelper.ShowMessageBox("Εισαγωγή από αρχείο csv", values, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        SplashScreenManager.CloseOverlayForm(hndl)
                        UiHelper.ShowMessageBox("Εισαγωγή εγγραφών από αρχείο csv", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' Also runs after the early Exit Sub statements of the code checks, so the
                        ' overlay does not stay on screen when the import is aborted.
                        SplashScreenManager.CloseOverlayForm(hndl)
                    End Try
                ' Files with any other extension end the method without importing anything.
                Case Else
                    Exit Sub

            End Select
        End If
    End Sub
#End Region

#Region " Actions "
    ''' <summary>
    ''' Builds the Siore import action on the first call and returns the same cached instance on
    ''' every later call.
    ''' </summary>
    Private Function Actions_Import_Siore() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        If Object.Equals(_Import_Siore, Nothing) Then
            ' The can-execute delegate always returns True, so the action is always enabled;
            ' running it calls OpenSiore.
            _Import_Siore = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(Function() True,
                                                                        Sub()
                                                                            OpenSiore()
                                                                        End Sub)
            With _Import_Siore
                .Caption = "Siore"
                ' Shown as a navigation item on the right edge of the action bar, which hides when
                ' the action is clicked.
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideBarOnClick
                .Image = NortaVan.Core.Resources.Images.ButtonImages.Import
            End With
        End If
        Return _Import_Siore
    End Function

#End Region

End Class
