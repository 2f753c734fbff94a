' Customises an invoice index page by replacing the page's toolbar-click and grid double-click
' handlers with its own and adding photo, export and cancel actions. A toolbar button tagged with
' a persistent class creates a new object of that class by reflection and opens it in an editor;
' any other button goes back to the page's own handler. The export writes the deliveries shown in
' the grid to a text file and opens that file in Notepad. The cancel action builds a reversal
' delivery that copies the focused printed delivery's amounts, lines and payments, then opens it
' for editing. Each action is built on first use and cached in a field, so the page always holds
' the same instance.
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Helpers.EditorPageHelpers
Imports NortaVan.UI.Controls.Helpers.RecordEditors
Imports Delivery = NortaVan.Data.PersistentObjects.Model.Delivery

Namespace Helpers.Indexes
   <oIndexHelperInfos(GetType(Global.NortaVan.Data.PersistentObjects.Model.Invoice))>
   Public Class Invoice
      Inherits IndexHelper

      ''' <summary>
      ''' Takes over the page's toolbar clicks and the grid's double-click, so each is handled once,
      ''' here, and adds the photo, export and cancel actions.
      ''' </summary>
      Public Sub New(ByVal Index As oIndex)
         MyBase.New(Index)
         ' When the index is hosted on any other kind of page, no handler is swapped and no action
         ' is added, so the page keeps its default behaviour.
         If TypeOf Index.Page Is IndexPage Then
            With DirectCast(Index.Page, IndexPage)
               ' The page's own handler is detached before this one is attached. Otherwise both
               ' would run for every click.
               RemoveHandler .ButtonClick, AddressOf .IndexPage_ButtonClick
               AddHandler .ButtonClick, AddressOf IndexPage_ButtonClick
               RemoveHandler Index.GridControl.DoubleClick, AddressOf .IndexGrid_DoubleClick
               AddHandler Index.GridControl.DoubleClick, AddressOf IndexGrid_DoubleClick
               .Actions.Add(ShowPhotoAction)
               .Actions.Add(ExportAction())
               .Actions.Add(CancelDocumentAction)
            End With
         End If
      End Sub

      Public Sub IndexPage_ButtonClick(sender As Object, e As ButtonEventArgs)
         Dim button As WindowsUIButton = CType(e.Button, WindowsUIButton)
         ' Only buttons whose Tag is class metadata are handled here. Every other button, such as
         ' the standard ones, is passed to the page's handler in the Else branch.
         If TypeOf button.Tag Is XPClassInfo Then
            Dim _assembly As Assembly = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
            ' The tagged class must live in NortaVan.Data.PersistentObjects and have a constructor
            ' taking the page's unit of work. The name match ignores case.
            Dim x As Object = _assembly.CreateInstance(CType(button.Tag, XPClassInfo).FullName, True, BindingFlags.Default, Nothing, {Page.uow}, Nothing, Nothing)
            ' Saving the new object goes through the page's ApplyValue. Cancelling goes through
            ' CancelChanges, which refocuses the grid.
            UiHelper.Editors.ShowEditor(Page, x, AddressOf Page.ApplyValue, AddressOf CancelChanges, False, True, False, False)
         Else
            MyBase.Page.IndexPage_ButtonClick(sender, e)
         End If
      End Sub

      Private ReadOnly Property AddButton As WindowsUIButton
         Get
            ' Returns the first page button whose Tag equals Buttons.Add, or Nothing when none
            ' matches. Each button is cast to WindowsUIButton, so any other button type in the
            ' collection would make the cast throw.
            Return DirectCast((From o As IBaseButton In Page.Buttons Where CType(o, WindowsUIButton).Tag = Buttons.Add).FirstOrDefault(), WindowsUIButton)
         End Get
      End Property

      Public Sub IndexGrid_DoubleClick(sender As Object, e As EventArgs)
         Dim _view As GridView = CType((CType(sender, DevExpress.XtraGrid.GridControl)).MainView(), GridView)
         ' The screen-based mouse position is converted to grid coordinates, because CalcHitInfo
         ' expects client coordinates.
         Dim _pt As Point = _view.GridControl.PointToClient(Control.MousePosition)
         Dim _hi As GridHitInfo = _view.CalcHitInfo(_pt)
         ' Double-clicks on headers, group panels or empty space do nothing. Only a hit on a row
         ' or a row cell opens the focused row.
         If _hi.InRow OrElse _hi.InRowCell Then
            UiHelper.Editors.ShowEditor(Index.Page, _view.GetFocusedRow(), AddressOf RefreshValue, AddressOf CancelChanges, False, False, True, False)
         End If
      End Sub

      Public Sub RefreshValue(ByRef Row As Object)
         ' Only reactivates the index page. The edited row passed in is not used.
         UiHelper.View.ActivateContainer(Index.Page)
      End Sub

      Public Sub CancelChanges(ByRef Row As Object)
         ' Focus goes back to the grid before the page container is reactivated, so the user lands
         ' on the list after an editor is closed.
         View.GridControl.Focus()
         UiHelper.View.ActivateContainer(Index.Page)
      End Sub

      Private _ShowPhotoAction As DelegateAction

      Private ReadOnly Property ShowPhotoAction As DelegateAction
         Get
            ' Lazy creation: the action is built once, and later reads return the same object.
            If Equals(_ShowPhotoAction, Nothing) Then
               _ShowPhotoAction = New DelegateAction(AddressOf canShowPhotoFunction, AddressOf ShowPhotoActionFunction)
               With _ShowPhotoAction
                  .Caption = "Φωτογραφία"
                  .Type = CType(2, ActionType)
                  .Edge = CType(0, ActionEdge)
                  .Behavior = CType(1, ActionBehavior)
                  .Image = ButtonImages.Cancel
               End With
            End If
            Return _ShowPhotoAction
         End Get
      End Property

      Public Function canShowPhotoFunction() As Boolean
         ' With no focused row the action is disabled, and PhotoHelper is not consulted.
         If Equals(View.GetFocusedRow(), Nothing) Then
            Return False
         End If
         Return PhotoHelper.PhotoExists(View.GetFocusedRow)
      End Function

      Public Sub ShowPhotoActionFunction()

      End Sub


      Protected _ExportAction As DelegatePopupControlAction

      Private Function ExportAction() As DelegatePopupControlAction
         ' Built once. The button panel and its handler are created on the first call only, so the
         ' company's accounting setting is read at that moment.
         If Equals(_ExportAction, Nothing) Then
            _ExportAction = New DelegatePopupControlAction(AddressOf canShowExportAction)
            Dim p1 As New WindowsUIButtonPanel
            With p1
               ' Only the ExtAccApp.APP setting adds a button. For any other value the popup panel
               ' is left empty.
               Select Case CType(Data.Controler.dbHelper.Defaults.CurrentDevice, Model.Device).Branch.Company.exGaccApp
                  Case ExtAccApp.APP
                     Dim ESEX As New WindowsUIButton With {.Caption = "Εσοδα έξοδα"}
                     AddHandler ESEX.Click, AddressOf Button_ExportToUnionEsEx_Click
                     .Buttons.Add(ESEX)
               End Select
               .Orientation = Orientation.Vertical
               ' Height grows by 50 per button plus 50 for margins. For example, one button gives
               ' 1 * 50 + 50 = 100.
               .Size = New System.Drawing.Size(100, p1.Buttons.Count * 50 + 50)
               .WrapButtons = True
               .ContentAlignment = Drawing.ContentAlignment.TopCenter
               .Padding = New Padding(10)
               With .AppearanceButton
                  With .Normal
                     .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                     .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                  End With
               End With
            End With
            With _ExportAction
               .Caption = "Εξαγωγή"
               .Type = CType(2, ActionType)
               .Edge = CType(2, ActionEdge)
               .Behavior = CType(1, ActionBehavior)
               .Image = ButtonImages.ExportToXLSX
               .Control = p1
            End With
         End If
         Return _ExportAction
      End Function

      Private Sub Button_ExportToUnionEsEx_Click(sender As Object, e As EventArgs)
         Dim Grid As DevExpress.XtraGrid.GridControl = CType(CType(Page.Document.Control, oIndex).GridControl, DevExpress.XtraGrid.GridControl)

         ' The grid's data source must be an IList(Of Delivery), or this cast throws. The list
         ' must not be empty, because Min and Max over no elements throw
         ' InvalidOperationException.
         Dim _list As IList(Of Delivery) = CType(Grid.DataSource, IList(Of Delivery))
         ' The earliest and latest PUBLISHED dates come from the whole data source and form the
         ' yyyyMMdd range in the file name. The rows written below follow the view's current
         ' filter and order.
         Dim dts As Date = (From o In _list Select o.PUBLISHED).Min
         Dim dtf As Date = (From o In _list Select o.PUBLISHED).Max


         ' Writes to the company's sync folder when one is set, and to the application's start-up
         ' folder otherwise. IIf evaluates both arguments, so the company chain is read either
         ' way.
         Dim dname As String = CStr(IIf(Not String.IsNullOrEmpty(CType(Data.Controler.dbHelper.Defaults.CurrentDevice, Model.Device).Branch.Company.App_SynchPath), CType(Data.Controler.dbHelper.Defaults.CurrentDevice, Model.Device).Branch.Company.App_SynchPath, Application.StartupPath))
         Dim fname As String = String.Format("{0}\Log_{1:yyyyMMdd}_{2:yyyyMMdd}.dat", dname, dts, dtf)
         ' The file is written with code page 737, not UTF-8, so characters outside that code page
         ' cannot be written as they are.
         Dim enc As Encoding = Encoding.GetEncoding(737)

         If Not Directory.Exists(dname) Then
            Directory.CreateDirectory(dname)
         End If
         ' False overwrites an existing file with the same date range instead of appending to it.
         Using sw As New StreamWriter(fname, False, enc)
            For i As Integer = 0 To Grid.MainView.RowCount - 1
               Dim oid As Delivery = CType(CType(Grid.MainView, GridView).GetRow(i), Delivery)
               Dim Date1 As String = oid.PUBLISHED.ToString("dd/MM/yy")
               Dim Code As String = CStr(IIf(Not String.IsNullOrEmpty(oid.Branch.Company.exGacc_rca_Code), oid.Branch.Company.exGacc_rca_Code, ""))
               ' IIf evaluates both branches, so ACCEPTER.FullName is read for every row even when
               ' the company does not use names.
               Dim Name As String = CStr(IIf(oid.Branch.Company.exGacc_ca_UseName, oid.ACCEPTER.FullName, "ΠΕΛΑΤΗΣ ΛΙΑΝΙΚΗΣ"))
               ' Each delivery produces three lines. PadRight only pads to 11 and 40 characters;
               ' longer codes or names are written in full and widen the line.
               sw.WriteLine($"01 {Code.PadRight(11)} {Name.PadRight(40)}")
               sw.WriteLine($"02 {"73.01.00024"} {String.Empty}")
               sw.WriteLine($"03 {"85.73.00024"} {String.Empty}")
            Next
            ' The writer is closed before Notepad is started, so the file is complete when it
            ' opens.
            sw.Close()
         End Using
         Dim command As String = $"notepad.exe {fname}"
         Shell(command, AppWinStyle.MaximizedFocus)
      End Sub

      Private Function canShowExportAction() As Boolean
         With CType(Data.Controler.dbHelper.Defaults.CurrentDevice, Model.Device).Branch.Company
            ' The action is enabled whenever the company's accounting-application setting converts
            ' to True, which is any non-zero value.
            Return CBool(.exGaccApp)
         End With
      End Function

      Private _CancelDocumentAction As DelegateAction

      Private ReadOnly Property CancelDocumentAction As DelegateAction
         Get
            If Equals(_CancelDocumentAction, Nothing) Then
               _CancelDocumentAction = New DelegateAction(AddressOf canCancelDocumentFunction, AddressOf CancelDocumentActionFunction)
               With _CancelDocumentAction
                  .Caption = "Ακύρωση"
                  .Type = CType(2, ActionType)
                  .Edge = CType(0, ActionEdge)
                  .Behavior = CType(1, ActionBehavior)
                  .Image = ButtonImages.Cancel
               End With
            End If
            Return _CancelDocumentAction
         End Get
      End Property

      Public Function canCancelDocumentFunction() As Boolean
         Dim enableAction As Boolean = False
         ' All four conditions must hold. The row must be a Delivery, already printed, and
         ' published in the current calendar year. A printed delivery from last year, for example,
         ' leaves the action disabled.
         If Not Equals(View.GetFocusedRow, Nothing) _
            AndAlso TypeOf View.GetFocusedRow Is Delivery _
            AndAlso CType(View.GetFocusedRow, Delivery).PRINTED _
            AndAlso (CType(View.GetFocusedRow, Delivery)).PUBLISHED.Year = Date.Today.Year _
            Then
            enableAction = True
         End If
         Return enableAction
      End Function

      Public Sub CancelDocumentActionFunction()
         ' The cast relies on the enabling check above, which admits only Delivery rows.
         Dim Row As Delivery = CType(View.GetFocusedRow, Delivery)

         ' OrElse stops the OID from being read when no reversal type exists. A reversal with an
         ' empty Guid is treated the same as none.
         If Equals(Row.TYPE.Reversal, Nothing) OrElse Equals(Row.TYPE.Reversal.OID, Guid.Empty) Then
            UiHelper.ShowMessageBox("Ακύρωση παραστατικού", "Δεν έχει οριστεί παραστατικό αντιλογισμού", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
         Else

            ' The reversal is created in the helper's unit of work. The cast below requires that
            ' session to be a NestedUnitOfWork, otherwise it throws.
            Dim roid As New Delivery(uow)

            With roid
               ' GetNestedObject brings the focused row into the same nested session, so Parent
               ' and the new lines reference objects from one session.
               .Parent = CType(.Session, NestedUnitOfWork).GetNestedObject(Row)
               ' The new document takes the reversal type configured on the original's type, is
               ' dated today, and copies the original's totals unchanged.
               .TYPE = .Parent.TYPE.Reversal
               .PUBLISHED = Date.Today
               .ACCEPTER = .Parent.ACCEPTER
               .TaxStatus = .Parent.TaxStatus
               .GrossAmount = CType(.Parent, Delivery).GrossAmount
               .DiscountRate = CType(.Parent, Delivery).DiscountRate
               .Discount = CType(.Parent, Delivery).Discount
               .NetAmount = CType(.Parent, Delivery).NetAmount
               .PreTaxAmount = CType(.Parent, Delivery).PreTaxAmount
               .Tax = CType(.Parent, Delivery).Tax
               .Total = CType(.Parent, Delivery).Total
               .Deposit = CType(.Parent, Delivery).Deposit
               .PayableAmount = CType(.Parent, Delivery).PayableAmount
               .SERIE = CType(.Parent, Delivery).SERIE
               ' The remark names the original's type code, number and short date, which links the
               ' reversal to the document it cancels.
               .Remarks = String.Format("Ακυρώνει το {0} {1} {2}", Row.TYPE.CODE, Row.NUMBER, Row.PUBLISHED.Date.ToShortDateString)
               .Truck = CType(.Parent, Delivery).Truck
               .DeliveryAddress = CType(.Parent, Delivery).DeliveryAddress
               ' Each line item is copied into a new Outgoing in the same session and pointed at
               ' the reversal. The original lines are left untouched.
               For Each out As Outgoing In CType(.Parent, Delivery).Outgoings
                  Dim oOut As New Outgoing(.Session)
                  With oOut
                     .Carpet = out.Carpet
                     .Delivery = roid
                     .Discount = out.Discount
                     .DiscountRate = out.DiscountRate
                     .GrossValue = out.GrossValue
                     .NetValue = out.NetValue
                     .TaxScale = out.TaxScale
                  End With
                  roid.Outgoings.Add(oOut)
               Next
               For Each charge As ExtraCharge In CType(.Parent, Delivery).ExtraCharges

               Next

               ' Payments are copied field by field into new records, so the reversal owns its own
               ' payment rows.
               For Each ipay As iPayment In CType(.Parent, Delivery).iPayments
                  Dim oiPay As New iPayment(.Session)
                  With oiPay
                     .Method = ipay.Method
                     .Value = ipay.Value
                     .Remarks = ipay.Remarks
                  End With
                  roid.iPayments.Add(oiPay)
               Next
            End With

            ' The reversal is only opened in the editor here. Whether it is kept depends on what
            ' the user does in that editor, and cancelling runs CancelChanges.
            UiHelper.Editors.ShowEditor(Page, roid, GetType(Deliveries), GetType(RecordEditors.Delivery), AddressOf CancelChanges, Nothing, True, False)


         End If
      End Sub
   End Class

End Namespace
