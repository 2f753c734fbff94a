' Sets up the record editor helper for Delivery records, which is attached through the
' oHelperInfos attribute to the Delivery persistent model. Either constructor finds grids and
' editors inside the editor's layout control by control name, builds grid columns from three
' parallel arrays, and subscribes handlers to editor, lookup, grid and barcode events.
' Double-clicking the QR code opens its text only when it is an absolute https URI.
' Double-clicking a log row reloads that row if it has changes and opens it in its own editor.
' TypeCriteria lazily builds and caches a filter of document types matched to this record's class.
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Helpers.Dialogs
Imports NortaVan.UI.BaseObjects.BaseEventArgs

Namespace Helpers.RecordEditors
    <oHelperInfos(GetType(Data.PersistentObjects.Model.Delivery))>
    Partial Public Class Delivery
        Inherits RecordEditorHelper


#Region "Declarations"

        ''' <summary>
        ''' Found by the control name "Outgoings" in the editor's layout control; the banded views
        ''' below are declared WithEvents alongside it.
        ''' </summary>
        Protected Friend WithEvents Outgoings As GridControl
        Protected Friend WithEvents BandedView As BandedGridView
        Protected Friend WithEvents CarpetView As BandedGridView
        Protected Friend WithEvents TasksView As BandedGridView

        ''' <summary>
        ''' Only the single-argument constructor resolves these two grids and their views, from the
        ''' controls "ExtraCharges" and "iPayments".
        ''' </summary>
        Protected Friend WithEvents ChargesGrid As GridControl
        Protected Friend WithEvents ChargesView As GridView
        Protected Friend WithEvents PaymentsGrid As GridControl
        Protected Friend WithEvents PaymentsView As GridView

        ''' <summary>
        ''' Assigned only by the two-argument constructor, and left Nothing when the other
        ''' constructor runs.
        ''' </summary>
        Dim Owner As IContentContainer

        ''' <summary>
        ''' GridEditors, GridEditorsCaptions and GridEditorsFormat are read by index together, so
        ''' index i in each array describes one column; "NetValue" is at index 2 and gets the
        ''' caption at index 2 and the format "c2".
        ''' </summary>
        Dim GridEditors() As String
        Dim GridEditorsCaptions() As String
        Dim GridEditorsFormat() As String
        Dim TextEditors() As String
        ''' <summary>
        ''' Backing field for TypeCriteria; it stays Nothing until that property is first read.
        ''' </summary>
        Private _TypeCriteria As GroupOperator

        ' Declare the GridBands as GridBand objects.
        Dim dx_gb_Carpet As GridBand
        Dim dx_gb_Cleaning As GridBand
        Dim dx_gb_Keeping As GridBand
        Dim dx_gb_Repairs As GridBand
        Dim dx_gb_Remarks As GridBand
        Dim dx_gb_Tasks As GridBand
        Dim dx_gb_Totals As GridBand
        Dim dx_gb_RowRems As GridBand
        ''' <summary>
        ''' Holds the same name, "GrossAmount", that both constructors pass to LockEditor.
        ''' </summary>
        Dim LockedAnyway() As String
#End Region


        ''' <summary>
        ''' With one argument, VB overload resolution picks this constructor over the one with an
        ''' Optional Owner, so this path runs unless an Owner is passed explicitly.
        ''' </summary>
        Sub New(Editor As oRecordEditor)
            MyBase.New(Editor)
            GridEditors = {"DiscountRate", "Discount", "NetValue", "Advance"}
            GridEditorsCaptions = {"Εκπτωση %", "Εκπτωση", "Καθαρή αξία", "Προκαταβολή"}
            GridEditorsFormat = {"n2", "c2", "c2", "c2"}
            TextEditors = {"GrossAmount",
"DiscountRate",
"Discount",
"NetAmount",
"PreTaxAmount",
"Tax",
"PayableAmount",
"Deposit",
"Total", "Payments", "OtherCharges", "Cash"}
            LockedAnyway = {"GrossAmount"}
            ' Casts Editor to oXtraUserControl and looks the child up by name in its layout
            ' control's Controls collection; that collection returns Nothing for an unknown key,
            ' so the layout must contain controls with exactly these names.
            Me.Outgoings = CType(CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl, System.Windows.Forms.Control).Controls("Outgoings"), DevExpress.XtraGrid.GridControl)
            ChargesGrid = CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl.Controls("ExtraCharges"), GridControl)
            PaymentsGrid = CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl.Controls("iPayments"), GridControl)
            ' MainView is cast to a plain GridView, so both grids must already have been found
            ' here, or these lines throw.
            ChargesView = CType(ChargesGrid.MainView, GridView)
            PaymentsView = CType(PaymentsGrid.MainView, GridView)
            InitGrid()
            Charges_Initialize()
            Payments_Initialize()

            For Each strEditor In GridEditors
                ' IndexOf gives the name's position in GridEditors, which selects the matching
                ' caption and format; "Discount" gives index 1, so "c2" applies, and each column
                ' gets a Sum summary.
                InitGridColumn(strEditor, GridEditorsCaptions(GridEditors.ToList().IndexOf(strEditor)), GridEditorsFormat(GridEditors.ToList.IndexOf(strEditor)), DevExpress.Data.SummaryItemType.Sum)
            Next
            For Each TextEditor In TextEditors
                FindAndApply(TextEditor)
            Next
            LockEditor("GrossAmount")

            AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
            AddHandler Editor.OnBindingsRemoved, AddressOf oRecordEditor_BindingsRemoved


            With Delivery_Publisher
            End With

            ' EditValueChanging fires before the new value is committed, so these handlers can
            ' inspect or cancel a choice, while the EditValueChanged handlers run after it is
            ' committed.
            With CType(CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl, System.Windows.Forms.Control).Controls("Invoices_TYPE"), oGridLookupEdit)
                AddHandler .EditValueChanging, AddressOf DocumentType_EditValueChanging
            End With

            With CType(CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl, System.Windows.Forms.Control).Controls("Invoices_TaxStatus"), oImageComboBoxEdit)
                AddHandler .EditValueChanged, AddressOf TaxStatus_EditValueChanged
            End With

            With CType(CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl, System.Windows.Forms.Control).Controls("Invoices_ACCEPTER"), oGridLookupEdit)
                AddHandler .EditValueChanging, AddressOf ACCEPTER_EditValueChanging
                AddHandler .EditValueChanged, AddressOf ACCEPTER_EditValueChanged
            End With

            With CType(CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl, System.Windows.Forms.Control).Controls("Invoices_PUBLISHED"), oDateEdit)
                AddHandler .Validating, AddressOf Published_Validating
                AddHandler .EditValueChanged, AddressOf Published_EditValueChanged
            End With
            With CType(CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl, System.Windows.Forms.Control).Controls("Invoices_PUBLISHED"), oDateEdit)
                AddHandler .Validating, AddressOf Published_Validating
            End With
            With CType(CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl, System.Windows.Forms.Control).Controls("Invoices_Truck"), oGridLookupEdit)
                AddHandler .EditValueChanging, AddressOf Truck_EditValueChanging
            End With

            With gle_TaxStatus
                AddHandler .EditValueChanged, AddressOf gle_TaxStatus_EditValueChanged
            End With

            With CType(CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl, System.Windows.Forms.Control).Controls("Invoices_QRCode"), oBarCodeControl)
                AddHandler .DoubleClick, AddressOf QRCode_DoubleClick
            End With

            With CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl.Controls("MyDataLogs"), GridControl)
                AddHandler .DoubleClick, AddressOf SignLogs_DoubleClick
            End With

            ' BandedGridView derives from GridView, so DirectCast succeeds and exposes the
            ' PopupMenuShowing event for the banded view.
            AddHandler BandedView.CustomUnboundColumnData, AddressOf BandedView_CustomUnboundColumnData
            AddHandler DirectCast(BandedView, GridView).PopupMenuShowing, AddressOf BandedView_PopupMenuShowing

        End Sub

        ''' <summary>
        ''' The barcode control's displayed text is treated as the address to open.
        ''' </summary>
        Private Sub QRCode_DoubleClick(sender As Object, e As EventArgs)
            Dim UriString = CType(sender, DevExpress.XtraEditors.BarCodeControl).Text
            Dim uriResult As Uri = Nothing
            ' AndAlso makes sure uriResult is read only after TryCreate has succeeded; a relative
            ' text, or an absolute one with the http scheme, gives False and shows the message
            ' box.
            Dim result As Boolean = Uri.TryCreate(UriString, UriKind.Absolute, uriResult) AndAlso uriResult.Scheme = Uri.UriSchemeHttps

            If result Then
                ' Process.Start with an address string passes it to the system's default handler
                ' for that scheme.
                System.Diagnostics.Process.Start(UriString)
            Else
                UiHelper.ShowMessageBox("Προβολή παραστατικού", "Λάθος στοιχεία", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Sub
        ''' <summary>
        ''' Uses the current mouse position, not the event arguments, to find what was
        ''' double-clicked.
        ''' </summary>
        Public Sub SignLogs_DoubleClick(sender As Object, e As EventArgs)
            Dim splash As IOverlaySplashScreenHandle = Nothing
            Dim view = CType(CType(sender, GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' MousePosition is in screen coordinates, so it is converted to grid client
            ' coordinates before CalcHitInfo.
            Dim pos = view.GridControl.PointToClient(System.Windows.Forms.Control.MousePosition)
            Dim hitInfo = view.CalcHitInfo(pos)
            ' Double-clicks on headers, group panels or empty space fall outside this test and do
            ' nothing.
            If hitInfo.InRow OrElse hitInfo.InRowCell Then
                Try
                    If Not IsNothing(view.GetFocusedRow) Then
                        Dim focusedRow = view.GetFocusedRow
                        ' focusedRow is typed Object, so ClassInfo, isChanged, reload and OID are
                        ' resolved at run time and require late binding.
                        Dim rowClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = focusedRow.ClassInfo
                        Dim rowKey = rowClassInfo.KeyProperty
                        With focusedRow
                            'Check if changes exist on item and reset/reload
                            If focusedRow.isChanged Then .reload()
                            ' Opens the focused row's class and OID in the active content
                            ' container; any exception from the reload or the open is shown in a
                            ' message box and not raised further.
                            UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, view.GetFocusedRow.ClassInfo, view.GetFocusedRow.OID, Nothing, Nothing, True, False, False, False)
                        End With
                    End If
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Φόρτωση εγγραφής", ex)
                Finally
                End Try
            End If


        End Sub
        ''' <summary>
        ''' Builds an OR group: OID equal to the empty-Guid string, or OID in the distinct document
        ''' type OIDs of DocuTypeMatch rows whose Owner equals the current record's class full name.
        ''' </summary>
        Private ReadOnly Property TypeCriteria As GroupOperator
            Get
                ' Once built, the criteria are reused for the life of this helper, even if the
                ' editor's data source later changes.
                If _TypeCriteria Is Nothing Then
                    _TypeCriteria = New GroupOperator(GroupOperatorType.Or)
                    Dim OID = CType(Editor.Datasource, Data.PersistentObjects.Model.Delivery).OID
                    Dim mq As System.Linq.IQueryable(Of Data.PersistentObjects.Model.DocuTypeMatch) = From x In MyBase.uow.Query(Of Data.PersistentObjects.Model.DocuTypeMatch)() Where x.Owner = Datasource.ClassInfo.FullName
                    ' Distinct keeps each document type once when several match rows point to the
                    ' same type.
                    Dim types = (From y In mq Select Id = y.DocumentType.OID.ToString).Distinct
                    Dim insub As New InOperator("OID", types)
                    _TypeCriteria.Operands.Add(New BinaryOperator("OID", Guid.Empty.ToString))
                    _TypeCriteria.Operands.Add(insub)
                End If
                Return _TypeCriteria
            End Get
        End Property

        ''' <summary>
        ''' Unlike the single-argument constructor, this one stores Owner and disables
        ''' Delivery_Publisher. It also skips the charges and payments grids and the document type,
        ''' accepter, truck, tax status and QR code handlers.
        ''' </summary>
        Public Sub New(Editor As oRecordEditor, Optional Owner As IContentContainer = Nothing)
            MyBase.New(Editor)
            GridEditors = {"DiscountRate", "Discount", "NetValue", "Advance"}
            GridEditorsCaptions = {"Εκπτωση %", "Εκπτωση", "Καθαρή αξία", "Προκαταβολή"}
            GridEditorsFormat = {"n2", "c2", "c2", "c2"}
            TextEditors = {"GrossAmount",
"DiscountRate",
"Discount",
"NetAmount",
"PreTaxAmount",
"Tax",
"PayableAmount",
"Deposit",
"Total", "Payments", "OtherCharges", "Cash"}
            LockedAnyway = {"GrossAmount"}
            Me.Owner = Owner

            Me.Outgoings = CType(CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl, System.Windows.Forms.Control).Controls("Outgoings"), DevExpress.XtraGrid.GridControl)
            InitGrid()

            For Each strEditor In GridEditors
                InitGridColumn(strEditor, GridEditorsCaptions(GridEditors.ToList().IndexOf(strEditor)), GridEditorsFormat(GridEditors.ToList.IndexOf(strEditor)), DevExpress.Data.SummaryItemType.Sum)
            Next
            For Each TextEditor In TextEditors
                FindAndApply(TextEditor)
            Next
            ' Both constructors call InitGrid, InitGridColumn, FindAndApply and LockEditor in the
            ' same order before subscribing to the binding events.
            LockEditor("GrossAmount")

            AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
            AddHandler Editor.OnBindingsRemoved, AddressOf oRecordEditor_BindingsRemoved

            With Delivery_Publisher
                .Enabled = False
            End With

            With CType(CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl, System.Windows.Forms.Control).Controls("Invoices_PUBLISHED"), oDateEdit)
                AddHandler .Validating, AddressOf Published_Validating
            End With

            'Με την εκδοση του παραστατικού ,αποτρέπουμε αλλαγή Ελευθερος-Ομαδικα
            With gle_TaxStatus
                AddHandler .EditValueChanged, AddressOf gle_TaxStatus_EditValueChanged
            End With

            With CType(CType(Me.Editor, BaseObjects.oXtraUserControl).LayoutControl.Controls("MyDataLogs"), GridControl)
                AddHandler .DoubleClick, AddressOf SignLogs_DoubleClick
            End With

            AddHandler BandedView.CustomUnboundColumnData, AddressOf BandedView_CustomUnboundColumnData
            AddHandler DirectCast(BandedView, GridView).PopupMenuShowing, AddressOf BandedView_PopupMenuShowing
        End Sub

        ''' <summary>
        ''' Typed view of Editor.Datasource; CType throws InvalidCastException for any other object
        ''' type and returns Nothing when the source is Nothing.
        ''' </summary>
        Private ReadOnly Property Datasource As Data.PersistentObjects.Model.Delivery
            Get
                Return CType(Editor.Datasource, Data.PersistentObjects.Model.Delivery)
            End Get
        End Property
        ''' <summary>
        ''' Declared as a DevExpress FlyoutDialog; neither constructor assigns it, so it starts as
        ''' Nothing.
        ''' </summary>
        Private _MatchCarpets As FlyoutDialog
    End Class
End Namespace
