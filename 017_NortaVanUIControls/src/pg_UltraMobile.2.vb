' Builds the toolbar actions of the pg_UltraMobile page and a shelf synchronisation routine that
' reports how many records were updated. Each Actions_ function creates its DevExpress WindowsUI
' action on the first call, stores it in a field and returns that same instance afterwards, so the
' export popup menu holds the very objects the individual functions return. The export actions
' read rows from the grid's banded main view. They take the selected rows, or every row when at
' most one is selected, and write them either into a new Access database through XPO or into a
' fixed-width text file in the company sync folder. Longer work runs behind an overlay splash on
' the UI manager's container, and failures are reported through UiHelper.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Customization
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo
Imports NortaVan.Data.Siore.Model
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors

Partial Public Class pg_UltraMobile
    Inherits Page

    ''' <summary>
    ''' Shows an overlay over Manager.ContainerControl and closes it again before reporting
    ''' TotalUpdates in an information box. TotalUpdates keeps its initial 0 within this method.
    ''' </summary>
    Public Sub SynchShelvesWithOrbitFunction()
        Dim Handle As IOverlaySplashScreenHandle = Nothing
        Dim TotalUpdates As Integer = 0
        Try
            Handle = SplashScreenManager.ShowOverlayForm(Manager.ContainerControl)

            SplashScreenManager.CloseOverlayForm(Handle)


            Dim Msg = String.Format("Ενημερώθηκαν {0} εγγραφές", TotalUpdates)

            UiHelper.ShowMessageBox("Συγχρονισμός ραφιών", Msg, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' The overlay is closed on the error path as well, so the page is not left covered
            ' while the error box is open.
            SplashScreenManager.CloseOverlayForm(Handle)
            UiHelper.ShowMessageBox("Συγχρονισμός", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub



    ''' <summary>
    ''' Declared As Object, so the property sets in the With block below are late-bound and compile
    ''' only with Option Strict off.
    ''' </summary>
    Private _UpdateFromWorkspace As Object
    ''' <summary>
    ''' Lazily builds the "production" navigation action on the first call and returns the cached
    ''' instance on every later call.
    ''' </summary>
    Private Function Actions_Workspace() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        If Equals(_UpdateFromWorkspace, Nothing) Then
            ' The can-execute delegate always returns True, so the action is never disabled.
            Dim Func As Func(Of Boolean) = Function() True
            _UpdateFromWorkspace = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(Func,
                                                       Sub()
                                                           Try
                                                               ' Each click reads UpdateFromApi, which builds a new
                                                               ' flyout and user control, so nothing from an
                                                               ' earlier opening carries over. ShowDialog blocks
                                                               ' until the flyout closes, and any exception is
                                                               ' shown in an error box instead of escaping the
                                                               ' action.
                                                               Dim Fm = UpdateFromApi
                                                               Fm.ShowDialog()

                                                           Catch ex As Exception

                                                               UiHelper.ShowMessageBox("Ενημέρωση από παραγωγη", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

                                                           End Try
                                                       End Sub)
            With _UpdateFromWorkspace
                .Caption = "Παραγωγή"
                .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation
                .Edge = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionEdge.Right
                .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.HideBarOnClick
                .Image = ButtonImages.Refresh
            End With
        End If
        Return _UpdateFromWorkspace
    End Function

    ''' <summary>
    ''' Every read creates a new FlyoutAction, a 600 by 300 uc_UpdateFromApi and a FlyoutDialog, so
    ''' callers must not expect the same dialog twice.
    ''' </summary>
    Private ReadOnly Property UpdateFromApi As FlyoutDialog
        Get
            Dim Act As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {
                .Caption = "Ενημέρωση από παραγωγή"
            }
            Dim uc As New uc_UpdateFromApi With {.Width = 600,
                                                 .Height = 300}
            With uc
                ' The update button is wired to the control's own Dx_btn_Clone_Click. Because the
                ' control is new on each read, handlers do not pile up across openings.
                AddHandler uc.dx_btn_Update.Click, AddressOf uc.Dx_btn_Clone_Click
                ' Hides the category, dimension, shelf and year layout items, leaving only the
                ' remaining inputs of the control visible in this flyout.
                .dx_lci_Categories.ContentVisible = False
                .dx_lci_Dimensions.ContentVisible = False
                .dx_lci_Shelves.ContentVisible = False
                .dx_lci_Years.ContentVisible = False
            End With

            ' The dialog is owned by the first form in Application.OpenForms, so at least one form
            ' must be open, or the index access throws.
            Dim Flyout As New FlyoutDialog(Application.OpenForms(0), Act, uc)
            Return Flyout
        End Get
    End Property


    ''' <summary>
    ''' Lazily builds the vertical export popup whose children, in order, are the Excel, Siore and
    ''' CODES actions. Those child functions cache their own instances, so repeated calls reuse
    ''' them.
    ''' </summary>
    Private Function Actions_Exports() As DelegatePopupMenuAction
        If Equals(_Exports, Nothing) Then
            ' Enablement of the popup itself always returns True, whatever the action container.
            _Exports = New DelegatePopupMenuAction(Function(actionContainer) True)
            With _Exports
                .Caption = NortaVan.Core.Resources.Captions.Buttons.Export
                .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation
                .Edge = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionEdge.Right
                .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.HideBarOnClick
                .Image = ButtonImages.Upload
                .Orientation = Orientation.Vertical
                .Actions.Add(Actions_Exports_Excel)
                .Actions.Add(Actions_Export_ToSiore)
                .Actions.Add(Actions_Export_ToCodes)
            End With
        End If
        Return _Exports
    End Function

    ''' <summary>
    ''' Lazily builds the action that writes the chosen carpets into a new Access .mdb file through
    ''' XPO and then opens the sync folder in Explorer.
    ''' </summary>
    Private Function Actions_Export_ToSiore() As DelegateAction
        If Equals(_Exports_Siore, Nothing) Then
            Dim Func As Func(Of Boolean) = Function() True
            _Exports_Siore = New DelegateAction(Func,
                                                       Sub()
                                                           Dim Handle As IOverlaySplashScreenHandle = Nothing
                                                           ' The folder is the App_SynchPath of the company
                                                           ' that owns the current device's branch. The cast
                                                           ' requires CurrentDevice to be a Device.
                                                           Dim Pth = DirectCast(dbHelper.Defaults.CurrentDevice, Device).Branch.Company.App_SynchPath
                                                           ' The proposed name has minute resolution, like
                                                           ' Carpets_yyyyMMdd_HHmm.mdb, so two exports in the
                                                           ' same minute propose the same file name.
                                                           Dim FName As String = String.Format("{0}\{1}_{2:yyyyMMdd_HHmm}.mdb", Pth, "Carpets", Date.Now)
                                                           ' The Using block keeps the save dialog alive for
                                                           ' the whole export and disposes it afterwards.
                                                           ' Cancelling the dialog skips the export entirely.
                                                           Using Dlg As New XtraSaveFileDialog
                                                               Dlg.InitialDirectory = Pth
                                                               Dlg.Filter = "Αρχεία access (*.mdb)|*.mdb"
                                                               Dlg.FileName = FName
                                                               If Dlg.ShowDialog() = DialogResult.OK Then
                                                                   FName = Dlg.FileName
                                                                   Try
                                                                       Handle = SplashScreenManager.ShowOverlayForm(UiHelper.Manager.ContainerControl)
                                                                       Dim Grid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = Me.Grid.MainView
                                                                       ' GetSelectedRows returns row handles. With one or
                                                                       ' no row selected, the list is replaced by handles 0
                                                                       ' to RowCount-1; for example, 1 selected out of 40
                                                                       ' rows exports all 40.
                                                                       Dim RowList As Integer() = Grid.GetSelectedRows
                                                                       If RowList.Count <= 1 Then
                                                                           RowList = Enumerable.Range(0, Grid.RowCount).ToArray
                                                                       End If
                                                                       Dim UltraList As New List(Of ScannedCarpet)
                                                                       For Each row As Integer In RowList
                                                                           ' Each handle must map to a CheckUltraCarpet row,
                                                                           ' and only its UltraCarpet is exported.
                                                                           Dim CarpetRecord = DirectCast(Grid.GetRow(row), CheckUltraCarpet)
                                                                           UltraList.Add(CarpetRecord.UltraCarpet)
                                                                       Next
                                                                       Dim DbF As dbFormat = dbFormat.Access
                                                                       ' The connection targets the chosen file.
                                                                       ' AutoCreateOption.DatabaseAndSchema lets XPO create
                                                                       ' the .mdb and its tables if they do not exist yet.
                                                                       Dim ConnStr As String = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(FName)
                                                                       ' A new ReflectionDictionary keeps the metadata of
                                                                       ' this export layer apart from the application's
                                                                       ' default data layer.
                                                                       Dim Dict As DevExpress.Xpo.Metadata.XPDictionary = New DevExpress.Xpo.Metadata.ReflectionDictionary
                                                                       Dim Prov As DevExpress.Xpo.DB.IDataStore = XpoDefault.GetConnectionProvider(ConnStr, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
                                                                       Using SimpleProv = New SimpleDataLayer(Dict, Prov)
                                                                           Using WUOW As New Session(SimpleProv)
                                                                               ' Creates or updates the tables for every type
                                                                               ' returned by ConnectionHelper.GetPersistentTypes
                                                                               ' before any record is written.
                                                                               WUOW.UpdateSchema(NortaVan.Data.PersistentObjects.Model.ConnectionHelper.GetPersistentTypes)
                                                                               ' Carpets are written in ascending Packed order, so
                                                                               ' the output file follows the packing sequence.
                                                                               For Each ScC In UltraList.OrderBy(Function(x) x.Packed).ToList
                                                                                   Try
                                                                                       Dim Rec As New NortaVan.Data.Melrivio.Model.data1(WUOW)
                                                                                       With Rec
                                                                                           ' IDnumber takes five characters of the OID text
                                                                                           ' starting at index 7. An OID string shorter than 12
                                                                                           ' characters throws, and that carpet is skipped by
                                                                                           ' the empty catch below.
                                                                                           .IDnumber = ScC.OID.ToString.Substring(7, 5)
                                                                                           .mikos = Convert.ToSingle(ScC.ActualLength)
                                                                                           .platos = Convert.ToSingle(ScC.ActualWidth)
                                                                                           ' The area is length times width rounded to two
                                                                                           ' places; for example, 1.33 by 2.1 gives 2.793,
                                                                                           ' which is stored as 2.79.
                                                                                           .squer = Convert.ToSingle(Math.Round(ScC.ActualLength * ScC.ActualWidth, 2))
                                                                                           .code = ScC.UltraCategory
                                                                                           ' Only the date part of Packed is stored; the time
                                                                                           ' of day is dropped.
                                                                                           .dates = ScC.Packed.Date
                                                                                           .ValidFlag = True
                                                                                           .Num1 = 1
                                                                                           .Num2 = ScC.Remark
                                                                                       End With
                                                                                       ' An exception while building or saving one record
                                                                                       ' is swallowed, and the loop continues with the next
                                                                                       ' carpet.
                                                                                       Rec.Save()

                                                                                   Catch ex As Exception

                                                                                   End Try
                                                                               Next
                                                                               ' Disconnects the session before the Using blocks
                                                                               ' dispose it and its data layer, releasing the
                                                                               ' Access file.
                                                                               WUOW.Disconnect()
                                                                           End Using
                                                                       End Using






                                                                       SplashScreenManager.CloseOverlayForm(Handle)
                                                                       ' Explorer opens App_SynchPath, which is not
                                                                       ' necessarily the folder the user picked in the save
                                                                       ' dialog.
                                                                       Process.Start("explorer.exe", Pth)
                                                                   Catch ex As Exception
                                                                       SplashScreenManager.CloseOverlayForm(Handle)
                                                                       ' Errors outside the per-record loop, such as
                                                                       ' creating the database, are sent through
                                                                       ' UiHelper.SendError after the overlay is closed.
                                                                       UiHelper.SendError("Φόρτωση εφαρμογής", ex)

                                                                   Finally
                                                                       SplashScreenManager.CloseOverlayForm(Handle)
                                                                   End Try
                                                               End If
                                                           End Using
                                                       End Sub)
            With _Exports_Siore
                .Caption = NortaVan.Core.Resources.Captions.Buttons.Export
                .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation
                .Edge = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionEdge.Right
                .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.HideBarOnClick
                .Image = ButtonImages.Upload
            End With
        End If
        Return _Exports_Siore
    End Function

    ''' <summary>
    ''' Lazily builds the CODES action, which appends one fixed-width text line per carpet to a file
    ''' in the sync folder.
    ''' </summary>
    Private Function Actions_Export_ToCodes() As DelegateAction
        If Equals(_Exports_Codes, Nothing) Then
            ' The action is enabled only while at least one grid row is selected.
            _Exports_Codes = New DelegateAction(Function() DirectCast(Grid.MainView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).SelectedRowsCount > 0,
                                                         Sub()
                                                             Dim Handle As IOverlaySplashScreenHandle = Nothing
                                                             Try
                                                                 Handle = SplashScreenManager.ShowOverlayForm(UiHelper.Manager.ContainerControl)
                                                                 Dim Grid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = Me.Grid.MainView
                                                                 Dim RowList As Integer() = Grid.GetSelectedRows
                                                                 Dim Pth = DirectCast(dbHelper.Defaults.CurrentDevice, Device).Branch.Company.App_SynchPath
                                                                 ' The file name carries a minute timestamp and no
                                                                 ' extension, for example CODES_yyyyMMdd_HHmm inside
                                                                 ' App_SynchPath.
                                                                 Dim FName As String = String.Format("{0}\{1}_{2:yyyyMMdd_HHmm}", Pth, "CODES", Date.Now)

                                                                 ' As in the Siore export, a selection of one row or
                                                                 ' fewer is widened to every row handle from 0 to
                                                                 ' RowCount-1.
                                                                 If RowList.Count <= 1 Then
                                                                     RowList = Enumerable.Range(0, Grid.RowCount).ToArray
                                                                 End If
                                                                 ' The writer opens in append mode, so a second run
                                                                 ' within the same minute adds its lines to the
                                                                 ' existing file instead of replacing it.
                                                                 Dim Writer As New System.IO.StreamWriter(FName, True)

                                                                 For Each row As Integer In RowList
                                                                     Try
                                                                         Dim CarpetRecord = DirectCast(Grid.GetRow(row), CheckUltraCarpet)
                                                                         ' Builds a line from these fields: Code padded with
                                                                         ' 00000 (123 becomes 00123), the two-digit day,
                                                                         ' two-digit month, four-digit year, the literal
                                                                         ' 10425 and a space, the shelf CODE left-aligned to
                                                                         ' 6, length and width right-aligned to 8 each (250
                                                                         ' becomes five spaces then 250), and a single space
                                                                         ' right-aligned to 49. At minimum width that makes a
                                                                         ' line of 90 characters.
                                                                         Dim CVS As String = String.Format("{0:00000}{1:00}{2:00}{3:0000}10425 {4,-6}{5,8}{6,8}{7,49}",
                                                                                                           CarpetRecord.UltraCarpet.Code,
                                                                                                           CarpetRecord.UltraCarpet.Packed.Day,
                                                                                                           CarpetRecord.UltraCarpet.Packed.Month,
                                                                                                           CarpetRecord.UltraCarpet.Packed.Year,
                                                                                                           CarpetRecord.UltraCarpet.Shelf.CODE.ToString,
                                                                                                           DimsInCM(CarpetRecord.UltraCarpet.InputUnit, CarpetRecord.UltraCarpet.Length).ToString,
                                                                                                           DimsInCM(CarpetRecord.UltraCarpet.InputUnit, CarpetRecord.UltraCarpet.Width).ToString, " ")
                                                                         ' A row whose cast, shelf lookup or unit conversion
                                                                         ' throws is left out of the file without any
                                                                         ' message.
                                                                         Writer.WriteLine(CVS)
                                                                     Catch ex As Exception

                                                                     End Try
                                                                 Next
                                                                 Writer.Close()
                                                                 Writer.Dispose()
                                                                 ' The overlay is closed in Finally after Explorer
                                                                 ' has been started on the sync folder.
                                                                 Process.Start("explorer.exe", Pth)
                                                             Catch ex As Exception
                                                                 SplashScreenManager.CloseOverlayForm(Handle)
                                                                 UiHelper.SendError("Φόρτωση εφαρμογής", ex)

                                                             Finally
                                                                 SplashScreenManager.CloseOverlayForm(Handle)
                                                             End Try

                                                         End Sub)
            With _Exports_Codes
                .Caption = "CODES"
                .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation
                .Edge = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionEdge.Right
                .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.HideBarOnClick
                .Image = ButtonImages.Upload
            End With
        End If
        Return _Exports_Codes
    End Function

    ''' <summary>
    ''' Converts a length or width to an Int16 according to the carpet's input unit. Convert.ToInt16
    ''' on a Decimal rounds to the nearest whole number, with ties going to the even one, and throws
    ''' OverflowException above 32767. A unit not listed falls through, so the function returns 0.
    ''' </summary>
    Private Function DimsInCM(ByVal Unit As InputUnit, ByVal Value As Decimal) As Int16
        Select Case Unit
            Case InputUnit.Centimeters
                ' Centimetres are only rounded; for example, 199.6 becomes 200.
                Return Convert.ToInt16(Value)
            Case InputUnit.Meters
                ' Metres are divided by 100; for example, 250 becomes 2.5, which rounds to 2.
                Return Convert.ToInt16(Value / 100)
            Case InputUnit.INCHES
                ' Inches are passed through with rounding only, like centimetres.
                Return Convert.ToInt16(Value)
            Case InputUnit.FEET
                ' Feet are multiplied by 100; for example, 3.5 becomes 350.
                Return Convert.ToInt16(Value * 100)
        End Select
    End Function

    ''' <summary>
    ''' Lazily builds the always-enabled XLSX export action and returns the cached instance on later
    ''' calls.
    ''' </summary>
    Private Function Actions_Exports_Excel() As DelegateAction
        If Equals(_Exports_Excel, Nothing) Then
            Dim Func As Func(Of Boolean) = Function() True
            _Exports_Excel = New DelegateAction(Func,
                                                       Sub()
                                                           ' Hands the whole export over to ExportUltraMobile;
                                                           ' this action adds no overlay or error handling of
                                                           ' its own.
                                                           ExportUltraMobile()
                                                       End Sub)
            With _Exports_Excel
                .Caption = NortaVan.Core.Resources.Captions.Buttons.ExportToXLSX
                .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation
                .Edge = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionEdge.Right
                .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.HideBarOnClick
                .Image = ButtonImages.ExportToXLSX
            End With
        End If
        Return _Exports_Excel
    End Function

End Class
