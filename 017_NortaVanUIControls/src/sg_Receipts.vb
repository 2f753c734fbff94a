' Prints and stores route receipts, using a split screen of a customer tile list and a record
' editor. The constructor builds both panes and the toolbar buttons. Focusing a tile loads that
' receipt into the editor. The Save, Print and Print Preview buttons then work on whatever the
' editor currently holds. Printing a receipt for the first time runs a chain of checks. It then
' assigns the next number from the matching DocsPerSerie row, saves the record, and sends one or
' more copies to the document printer. It can also archive a PDF that a later reprint reopens.
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraBars.Navigation
Imports NortaVan.UI.BaseObjects.EditorPage
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Tile
Imports System.Drawing
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports DevExpress.XtraBars.Docking2010
Imports NortaVan.Core.Resources
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters
Imports System.Linq.Expressions
Imports System.Resources

Public Class sg_Receipts
    Inherits SlideGroup

    ''' <summary>
    ''' The three buttons shown on the container, in this order. InitButtons turns each into a
    ''' WindowsUIButton, and the ButtonClick handler switches on the enum value stored in each
    ''' button's Tag.
    ''' </summary>
    Public Btns() As Buttons = {Core.General.Buttons.Save, Core.General.Buttons.Print, Core.General.Buttons.PrintPreview}

#Region " Controls "
    Protected _Grid As DevExpress.XtraGrid.GridControl
    Protected _TileBar As TileBar
    Protected _Editor As NortaVan.UI.BaseObjects.oRecordEditor
#End Region
#Region " Subs/Functions "
    ''' <summary>
    ''' Builds the two documents in a BeginUpdate/EndUpdate pair so the layout is applied once. Item
    ''' 0 is the tile grid and item 1 is the editor. The group must be added to the manager's
    ''' ContentContainers before the buttons are created.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.Name = "PrintReceipts"
        Me.BeginUpdate()
        Items.Add(UiHelper.Manager.View.AddDocument(Me.Grid, Nothing))
        Items.Add(UiHelper.Manager.View.AddDocument(Me.Editor, Nothing))
        Items(0).Caption = "Πελάτες"
        Items(1).Caption = "Παραστατικό"
        Me.Subtitle = "Παραλαβές δρομολογίου"
        Me.SetLength(Me.GetDocument(0), 300)
        ' The editor takes the screen width minus the 300 given to the grid and a 100 margin. On a
        ' 1920-pixel screen that is 1920 - 300 - 100 = 1520.
        Me.SetLength(Me.GetDocument(1), My.Computer.Screen.Bounds.Width - Me.GetLength(Me.GetDocument(0)) - 100)
        Properties.Margin = New Padding(10)
        Me.EndUpdate()
        UiHelper.Manager.View.ContentContainers.Add(Me)
        InitButtons()
    End Sub

    ''' <summary>
    ''' Caption and image are both looked up by the enum member's name, so each Buttons value needs
    ''' a resource entry with exactly that name in both resource sets. Tag keeps the enum so the
    ''' click handler can tell the buttons apart.
    ''' </summary>
    Public Sub InitButtons()
        For Each btn As Buttons In Me.Btns
            Dim pp As New DevExpress.XtraBars.Docking2010.WindowsUIButton
            With pp
                .Caption = Captions.Buttons.ResourceManager.GetString(btn.ToString())
                .Image = CType(Images.ButtonImages.ResourceManager.GetObject(btn.ToString()), System.Drawing.Image)
                .Tag = btn
            End With
            Me.Buttons.Add(pp)
        Next
    End Sub

    ''' <summary>
    ''' Creates the grid on first access and caches it in _Grid, so the constructor and View share a
    ''' single TileView. Columns must exist before the tile elements bind to them through Column.
    ''' </summary>
    Protected Friend ReadOnly Property Grid As DevExpress.XtraGrid.GridControl
        Get
            If Equals(_Grid, Nothing) Then
                _Grid = New DevExpress.XtraGrid.GridControl
                With _Grid
                    Dim mainTileView As New DevExpress.XtraGrid.Views.Tile.TileView()
                    .MainView = mainTileView
                    .ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {mainTileView})
                    Dim columnCustomer As New DevExpress.XtraGrid.Columns.TileViewColumn With {.FieldName = "ACCEPTER.FullName", .Caption = "Πελάτης", .Visible = True}
                    Dim columnAmount As New DevExpress.XtraGrid.Columns.TileViewColumn With {.FieldName = "PreTaxAmount", .Caption = "Καθαρό", .Visible = True}
                    Dim columnTax As New DevExpress.XtraGrid.Columns.TileViewColumn With {.FieldName = "Tax", .Caption = "Φόρος", .Visible = True}
                    Dim columnPayable As New DevExpress.XtraGrid.Columns.TileViewColumn With {.FieldName = "PayableAmount", .Caption = "Πελάτης", .Visible = True}
                    Dim GroupColumn5 As New DevExpress.XtraGrid.Columns.TileViewColumn() With {.Name = "colOutgoings", .UnboundType = DevExpress.Data.UnboundColumnType.[Integer]}
                    Dim columnPrinted As New DevExpress.XtraGrid.Columns.TileViewColumn With {.FieldName = "PRINTED", .Caption = "Εκτυπωμένο", .Visible = True}
                    ' Only columns added to the view can be bound by tile elements or used as the
                    ' checked column below.
                    DirectCast(_Grid.MainView, DevExpress.XtraGrid.Views.Tile.TileView).Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {columnCustomer, columnAmount, columnTax, columnPayable, GroupColumn5, columnPrinted})

                    Dim Tile1 As New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
                    Dim Tile2 As New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
                    Dim Tile3 As New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
                    Dim TileOutgoings As New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
                    Dim Tile5 As New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()

                    columnAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    ' c2 formats the net amount as currency with two decimals, following the
                    ' current culture.
                    columnAmount.DisplayFormat.FormatString = "c2"

                    Tile1.Appearance.Normal.Font = New Drawing.Font("Segoe UI", 12.25!, Drawing.FontStyle.Italic, Drawing.GraphicsUnit.Point, CType(161, Byte))
                    Tile1.Appearance.Normal.Options.UseFont = True
                    Tile1.Appearance.Normal.Options.UseTextOptions = True
                    Tile1.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    Tile1.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    Tile1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
                    Tile1.Column = columnCustomer
                    Tile1.StretchHorizontal = True
                    Tile1.TextLocation = New System.Drawing.Point(0, 0)

                    Tile2.Appearance.Normal.Font = New Drawing.Font("Segoe UI", 22.0!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(161, Byte))
                    Tile2.Appearance.Normal.Options.UseFont = True
                    Tile2.Appearance.Normal.Options.UseTextOptions = True
                    Tile2.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                    Tile2.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    Tile2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
                    Tile2.Column = columnAmount
                    Tile2.TextLocation = New System.Drawing.Point(0, 0)
                    With CType(_Grid.MainView, DevExpress.XtraGrid.Views.Tile.TileView)
                        With .ColumnSet
                            ' Binding CheckedColumn to PRINTED makes each tile show a check mark
                            ' for receipts already printed.
                            .CheckedColumn = columnPrinted
                        End With
                        With .OptionsTiles
                            .ColumnCount = 1
                            .GroupTextPadding = New Padding(12, 8, 12, 8)
                            .IndentBetweenGroups = 0
                            .IndentBetweenItems = 5
                            .ItemPadding = New Padding(0)
                            .ItemSize = New System.Drawing.Size(248, 90)
                            ' Kanban layout with one column and RowCount 0 gives a single vertical
                            ' strip of 248x90 tiles that grows with the row count and fits the
                            ' 300-pixel pane set in the constructor.
                            .LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
                            .Orientation = System.Windows.Forms.Orientation.Vertical
                            .Padding = New Padding(8)
                            .RowCount = 0
                        End With
                    End With

                    ' Only Tile1 (customer name, top left) and Tile2 (net amount, bottom left,
                    ' large bold) go into the template, so these are the only fields drawn on each
                    ' tile.
                    mainTileView.TileTemplate.Add(Tile1)
                    mainTileView.TileTemplate.Add(Tile2)

                    ' Focusing a tile pushes its row object into the editor through
                    ' FocusedRowObjectChanged. This is the only path by which a receipt reaches
                    ' the editor in this class.
                    AddHandler CType(_Grid.MainView, TileView).FocusedRowObjectChanged, AddressOf Me.FocusedRowObjectChanged
                End With
            End If
            Return _Grid
        End Get
    End Property

    ''' <summary>
    ''' Typed shortcut to the grid's main view. Reading it also forces the lazy creation of the
    ''' grid.
    ''' </summary>
    Protected Friend ReadOnly Property View() As DevExpress.XtraGrid.Views.Tile.TileView
        Get
            Return CType(Me.Grid.MainView, DevExpress.XtraGrid.Views.Tile.TileView)
        End Get
    End Property

    ''' <summary>
    ''' Lazily builds a vertical tile bar, at most 220 wide, with one empty group. InitTileBar
    ''' relies on Groups(0) existing.
    ''' </summary>
    Protected Friend Function TileBar() As TileBar
        If Equals(_TileBar, Nothing) Then
            _TileBar = New TileBar
            With _TileBar
                .Orientation = Orientation.Vertical
                .AllowSelectedItem = True
                .Groups.Add(New TileBarGroup)
                .AppearanceItem.Selected.BackColor = System.Drawing.Color.Orange
                .MaximumSize = New System.Drawing.Size(220, 0)
                .Dock = DockStyle.Fill
            End With
        End If
        Return _TileBar
    End Function

    Protected Friend Sub InitTileBar()
        ' Clears only the items of the first group, leaving the group itself in place for new
        ' items.
        CType(Me.TileBar.Groups(0).Items, CollectionBase).Clear()
    End Sub

    ''' <summary>
    ''' Creates the receipt editor once, from the XPO class metadata of Receipt. The
    ''' receipt-specific helper is attached straight after construction so every later
    ''' AssignDataSource and SaveRecord call goes through it.
    ''' </summary>
    Protected Friend Function Editor() As NortaVan.UI.BaseObjects.oRecordEditor
        If Equals(_Editor, Nothing) Then
            Dim ci As DevExpress.Xpo.Metadata.XPClassInfo = Data.PersistentObjects.dbHelper.ClassInfos(GetType(Receipt))
            _Editor = New NortaVan.UI.BaseObjects.oRecordEditor(ci, Nothing, False)
            _Editor.EditorHelper = New Helpers.RecordEditors.Receipt(_Editor)
            With _Editor
                .BorderStyle = System.Windows.Forms.BorderStyle.None
            End With
        End If
        Return _Editor
    End Function

    ''' <summary>
    ''' Hit-tests the mouse position so that double-clicks on headers or empty space are ignored.
    ''' For a focused Incoming whose receipt, seen as an Invoice, is not yet printed, it opens the
    ''' editor for that row's Carpet. UpdateView is the callback.
    ''' </summary>
    Private Sub View_DoubleClick(sender As Object, e As EventArgs)
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim pt As Point = View.GridControl.PointToClient(Control.MousePosition)
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(pt)
        If info.InRow OrElse info.InRowCell Then
            If Not Equals(View.GetFocusedRow, Nothing) Then
                Dim Row As Incoming = CType(View.GetFocusedRow, Incoming)
                If Not CType(Row.Receipt, Invoice).PRINTED Then
                    Dim tmp As Carpet = Row.Carpet
                    UiHelper.Editors.ShowEditor(Me, tmp, AddressOf UpdateView, Nothing, False, True, False, False)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Callback after a carpet is edited elsewhere. It finds the Incoming in the current receipt
    ''' whose Carpet has the same OID and reloads that carpet, so the receipt shows the stored
    ''' values. It then brings this container back to the front. If no line matches, only the
    ''' reactivation happens.
    ''' </summary>
    Protected Friend Sub UpdateView(ByRef Row As Carpet)
        Dim oid As Long = CLng(Row.GetMemberValue("OID"))
        Dim tmp As Incoming = (From i As Incoming In CType(Editor.Datasource, Receipt).Incomings
                         Where i.Carpet.OID = oid
                         Select i).FirstOrDefault
        If Not Equals(tmp, Nothing) Then tmp.Carpet.Reload()
        UiHelper.View.ActivateContainer(Me)
    End Sub
#End Region
#Region " Public Interface "
    Public Sub Initialize(ByVal Datasource As Object)
    End Sub

    Private _Docs As List(Of Receipt)
    ''' <summary>
    ''' Setting the list first clears the editor, then rebinds the grid. The editor therefore never
    ''' keeps a receipt that is absent from the new list until a tile is focused again.
    ''' </summary>
    Public Property Docs() As List(Of Receipt)
        Get
            Return _Docs
        End Get
        Set(ByVal value As List(Of Receipt))
            _Docs = value
            Me.Editor.AssignDataSource(Nothing, Nothing)
            Me.Grid.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' The wait cursor is restored in Finally, so a load failure still resets the cursor after the
    ''' error message box.
    ''' </summary>
    Private Sub FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs)
        Try
            UiHelper.Manager.ContainerControl.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Me.Editor.AssignDataSource(e.Row, Nothing)
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση παραστατικού", ex.Message, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Stop)
        Finally
            UiHelper.Manager.ContainerControl.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub sg_Invoicing_ActionCustomization(sender As Object, e As ContentContainerActionCustomizationEventArgs) Handles MyBase.ActionCustomization
        ' Walks backwards because removing an action shifts the indexes of the ones after it.
        ' Detail and overview actions are matched by type name and dropped from the container's
        ' action bar.
        For i As Integer = e.Actions.Count - 1 To 0 Step -1
            Select Case e.Actions(i).GetType().Name
                Case "DetailAction", "OverviewAction"
                    e.Remove(e.Actions(i))
            End Select
        Next
    End Sub

    Private Sub sg_Invoicing_ActualActionsChanged(sender As Object, e As EventArgs) Handles MyBase.ActualActionsChanged

    End Sub

    Private _dps As XPQuery(Of DocsPerSerie)
    ''' <summary>
    ''' Lazily creates a DocsPerSerie query on the editor's current NestedUnitOfWork and caches it,
    ''' so it stays tied to the session of the first receipt loaded. The locals named dps in
    ''' PrintDocument shadow this property.
    ''' </summary>
    Private ReadOnly Property dps As XPQuery(Of DocsPerSerie)
        Get
            If Equals(_dps, Nothing) Then _dps = New XPQuery(Of DocsPerSerie)(CType(Me.Editor.Datasource.Session, NestedUnitOfWork))
            Return _dps
        End Get
    End Property

    ''' <summary>
    ''' Dispatches on the enum stored in the clicked button's Tag by InitButtons. Each branch first
    ''' requires a receipt in the editor.
    ''' </summary>
    Private Sub sg_Invoicing_ButtonClick(sender As Object, e As ButtonEventArgs) Handles MyBase.ButtonClick
        Select Case CType(CType(e.Button, WindowsUIButton).Tag, Buttons)
            Case Core.General.Buttons.Save

                If Not Equals(Editor.Datasource, Nothing) Then
                    Try
                        UiHelper.Manager.ContainerControl.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        ' The callback refreshes the focused tile after a successful save, so
                        ' amounts and the printed check mark match the stored record.
                        Editor.SaveRecord(Sub() Me.View.RefreshRow(Me.View.FocusedRowHandle))
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Αποθήκευση εγγραφής", ex.Message, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Stop)
                    Finally
                        UiHelper.Manager.ContainerControl.Cursor = System.Windows.Forms.Cursors.Default
                    End Try
                Else
                    UiHelper.ShowMessageBox("Αποθήκευση παραστατικού", "Επιλέξτε πρώτα παραστατικό", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                End If

            Case Core.General.Buttons.Print

                If Not Equals(Editor.Datasource, Nothing) Then
                    ' Printing writes the number and saves the record. It is therefore refused
                    ' while the nested unit of work still holds unsaved objects, so that
                    ' unreviewed edits are not committed along with the number.
                    If CType(Editor.Datasource.Session, NestedUnitOfWork).GetObjectsToSave.Count > 0 Then
                        UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Αποθηκεύστε πρώτα τις αλλαγές", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                    Else
                        With CType(Editor.Datasource, Receipt)
                            If Not .PRINTED Then
                            End If
                        End With
                        Me.PrintDocument()
                    End If
                Else
                    UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Επιλέξτε πρώτα παραστατικό", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                End If
            Case Core.General.Buttons.PrintPreview
                If Not Equals(Editor.Datasource, Nothing) Then
                    With CType(Editor.Datasource, Receipt)
                        ' The report layout is found from the receipt's class name and its TYPE. A
                        ' missing mapping and a missing file are reported separately, and the
                        ' check happens before anything is loaded.
                        If Equals(InvoiceHelper.Matching.ReportFile(.ClassInfo.FullName, .TYPE), Nothing) Then
                            UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν έχετε ορίσει αρχείο εκτύπωσης", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                        Else
                            Dim file As New FileInfo(InvoiceHelper.Matching.ReportFile(.ClassInfo.FullName, .TYPE))
                            If Not file.Exists Then
                                UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν βρέθηκε το αρχείο εκτύπωσης", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                            Else
                                Try
                                    ' The preview takes a one-item list and three hidden string
                                    ' parameters: a fixed copy label, the related-documents text
                                    ' from RelatedDocs and the eline value. Layouts can read these
                                    ' as named parameters. Nothing is numbered or saved here.
                                    Dim tmp As New List(Of Receipt)
                                    tmp.Add(CType(Me.Editor.Datasource, Receipt))
                                    Dim CopyPar As New Parameter With {.Name = "CopyValue", .Type = GetType(System.String), .Visible = False}
                                    CopyPar.Value = "Πρωτότυπο"
                                    Dim RelatedPar As New Parameter With {.Name = "RelatedValue", .Type = GetType(System.String), .Visible = False}
                                    RelatedPar.Value = RelatedDocs()
                                    Dim elinePar As New Parameter With {.Name = "eline", .Type = GetType(System.String), .Visible = False}
                                    elinePar.Value = eline()
                                    UiHelper.ShowPreviewGroup(Me, tmp, file, New Parameter() {CopyPar, RelatedPar, elinePar}, False)
                                Catch ex As Exception
                                    UiHelper.ShowMessageBox("Προεπισκόπηση παραστατικού", ex.Message, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                                End Try
                            End If
                        End If
                    End With
                Else
                    UiHelper.ShowMessageBox("Προεπισκόπηση παραστατικού", "Επιλέξτε πρώτα παραστατικό", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Provides the value for the hidden eline report parameter, both in preview and in
    ''' AddParameters, and for the receipt's eline field when PrintDocument numbers it.
    ''' </summary>
    Private Function eline() As String
        Dim Result As String = "ERROR"
        With CType(Editor.Datasource, Receipt)
        End With
        Return Result
    End Function

    ''' <summary>
    ''' Builds the related-documents text. For each Incoming of the current receipt, it finds the
    ''' first Incoming in the session on the same Carpet. It takes that line's receipt as an Invoice
    ''' and formats its series code (or "-" with no series) and number.
    ''' </summary>
    Private Function RelatedDocs() As String
        Dim Result As String
        Dim tmpTitle As String = Nothing
        If TypeOf Editor.Datasource Is Receipt Then
            Dim tmp As New List(Of String)
            For Each tmpPoso As Incoming In CType(Editor.Datasource, Receipt).Incomings
                Dim tmpRel As String = Nothing
                Try
                    ' Any failure for one line, such as a missing carpet or a receipt that is not
                    ' an Invoice, skips just that line.
                    Dim pp As New XPQuery(Of Incoming)(tmpPoso.Session)
                    Dim tmpInv As Incoming = (From i As Incoming In pp
                                              Where i.Carpet.OID = tmpPoso.Carpet.OID
                                              Select i).FirstOrDefault
                    Dim Serie As String = If(Not Equals(CType(tmpInv.Receipt, Invoice).SERIE, Nothing), CType(CType(tmpInv.Receipt, Invoice).SERIE, Auxiliary).CODE, "-")
                    tmpRel = String.Format("{0} {1}", Serie, CType(tmpInv.Receipt, Invoice).NUMBER)
                Catch err As Exception
                    Continue For
                End Try
                ' Duplicates are dropped, so several carpets on one document give a single entry.
                If Not tmp.Contains(tmpRel) Then tmp.Add(tmpRel)
            Next
            If tmp.Count > 0 Then
                For Each Rel As String In tmp
                    ' tmpTitle starts as Nothing, so each pass prepends " ,". For entries A and B
                    ' the text becomes " ,A ,B".
                    tmpTitle = String.Format("{0} ,{1}", tmpTitle, Rel)
                Next
            End If
        End If


        If Not Equals(tmpTitle, Nothing) Then
            ' Cutting the first two characters removes the leading " ,": " ,A ,B" (length 6)
            ' becomes Substring(2, 4) = "A ,B". With no entries the result is "-".
            Result = tmpTitle.Substring(2, tmpTitle.Length - 2)
        Else
            Result = "-"
        End If
        Return Result
    End Function


    ''' <summary>
    ''' Validates a 9-character tax number. Each of the first 8 characters must be a digit and is
    ''' weighted by 2^(9 - position), that is 256 down to 2. The sum mod 11 must equal the last
    ''' digit, and a remainder of 10 is accepted as 0. For "123456783" the sum is
    ''' 256+256+192+128+80+48+28+16 = 1004, and 1004 mod 11 = 3, so it is accepted.
    ''' </summary>
    Public Function CheckAFM(ByVal sAFM As String) As Boolean
        If sAFM = "" Or Not Len(sAFM) = 9 Then Return False
        Dim Dt As Byte
        Dim sum As Integer = 0
        Dim Checksum As Byte
        CheckAFM = False
        For Dt = 1 To Len(sAFM) - 1
            If Asc(Mid(sAFM, Dt, 1)) < 48 Or Asc(Mid(sAFM, Dt, 1)) > 57 Then
                CheckAFM = False
                Exit Function
            Else
                sum = sum + Val(Mid(sAFM, Dt, 1)) * (2 ^ (Len(sAFM) - Dt))
            End If
        Next
        ' A weighted sum of zero, as with eight leading zeros, is always rejected.
        If sum = 0 Then
            CheckAFM = False
            Exit Function
        End If
        Checksum = sum Mod 11
        If Val(Microsoft.VisualBasic.Right(sAFM, 1)) = Checksum Or (Checksum = 10 And Val(Microsoft.VisualBasic.Right(sAFM, 1)) = 0) Then CheckAFM = True
    End Function

    ''' <summary>
    ''' Prints the editor's receipt. A receipt that is already printed or already numbered is never
    ''' renumbered: the user can reopen its archived PDF or reprint it as is. Otherwise a chain of
    ''' checks runs in a fixed order, the next series number is assigned and saved, and the copies
    ''' are printed.
    ''' </summary>
    Private Sub PrintDocument()
        Dim Text As String = "Εκτύπωση παραστατικού"
        Dim Doc As Receipt = CType(Editor.Datasource, Receipt)
        If Doc.PRINTED _
        OrElse Doc.NUMBER > 0 _
        Then
            Dim Answer As DialogResult = UiHelper.ShowMessageBox(Text,
            "Το παραστατικό έχει ήδη εκτυπωθεί" & ControlChars.Lf _
            & "Θέλετε να ανοίξετε το αποθηκευμένο αρχείο ? ",
            MessageBoxButtons.YesNo,
            MessageBoxIcon.Question)
            If Answer = Windows.Forms.DialogResult.Yes Then
                ' The archived PDF is looked up by the receipt's own OID, the same key SaveToDB
                ' gives the SavedDoc record.
                Dim tmp As Byte() = (From c As SavedDoc In New XPQuery(Of SavedDoc)(dbHelper.Session)
                                     Where c.OID = Doc.OID
                                     Select c.Content).FirstOrDefault
                If Not Equals(tmp, Nothing) Then
                    UiHelper.ShowPdfViewer(Me, tmp)
                Else

                    ' Without an archive the receipt is reprinted directly. It still needs its
                    ' series mapping, report file and a valid printer, but gets no copy or
                    ' related-document parameters and keeps its number.
                    Dim dps As DocsPerSerie = (From o In New XPQuery(Of DocsPerSerie)(Doc.Session)
                                               Where (o.Type.OID = Doc.TYPE.OID) _
                                               AndAlso (o.Serie.OID = Doc.SERIE.OID)).FirstOrDefault
                    If Equals(dps, Nothing) Then
                        UiHelper.ShowMessageBox(Text,
                        "Δεν έχει γίνει αντιστοίχιση παραστατικού",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Warning)
                    ElseIf Equals(InvoiceHelper.Matching.ReportFile(Doc.ClassInfo.FullName, Doc.TYPE), Nothing) Then
                        UiHelper.ShowMessageBox("Εκτύπωση παραστατικού",
                        "Δεν έχετε ορίσει αρχείο εκτύπωσης",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Exclamation)
                    ElseIf Not New FileInfo(InvoiceHelper.Matching.ReportFile(Doc.ClassInfo.FullName, Doc.TYPE)).Exists Then
                        UiHelper.ShowMessageBox("Εκτύπωση παραστατικού",
                        "Δεν βρέθηκε το αρχείο εκτύπωσης",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Exclamation)
                    ElseIf Not UiHelper.DeviceSettings.IsPrinterValid(UiHelper.DeviceSettings.DocumentPrinter) Then
                        UiHelper.ShowMessageBox("Εκτύπωση παραστατικού",
                        "Ο εκτυπωτής παραστατικών δεν είναι υπαρκτός",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)
                    Else
                        Dim file As New FileInfo(InvoiceHelper.Matching.ReportFile(Doc.ClassInfo.FullName, Doc.TYPE))
                        Dim Row As New List(Of Receipt)
                        Row.Add(CType(Editor.Datasource, Receipt))
                        Dim Report As New XtraReport
                        With Report
                            .LoadLayout(file.FullName)
                            .DataSource = Row
                            Report.PrinterName = UiHelper.DeviceSettings.DocumentPrinter
                            Using pt As New ReportPrintTool(Report, False)
                                .ShowPrintStatusDialog = False
                                .ShowPrintMarginsWarning = False
                                .Print("")
                            End Using
                        End With
                    End If
                End If
            End If
        Else
            ' A DocsPerSerie row is matched on both the receipt's TYPE and its SERIE. It holds the
            ' last number and date used for that pair.
            Dim dps As DocsPerSerie = (From o In New XPQuery(Of DocsPerSerie)(Doc.Session)
                                       Where (o.Type.OID = Doc.TYPE.OID) _
                                       AndAlso (o.Serie.OID = Doc.SERIE.OID)).FirstOrDefault

            If Equals(dps, Nothing) Then
                UiHelper.ShowMessageBox(Text,
                "Δεν έχει γίνει αντιστοίχιση παραστατικού",
                MessageBoxButtons.OK,
                MessageBoxIcon.Warning)
            ElseIf Equals(InvoiceHelper.Matching.ReportFile(Doc.ClassInfo.FullName, Doc.TYPE), Nothing) Then
                UiHelper.ShowMessageBox(Text,
                "Δεν έχετε ορίσει αρχείο εκτύπωσης",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            ElseIf Not New FileInfo(InvoiceHelper.Matching.ReportFile(Doc.ClassInfo.FullName, Doc.TYPE)).Exists Then
                UiHelper.ShowMessageBox(Text,
                "Δεν βρέθηκε το αρχείο εκτύπωσης",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            ElseIf Doc.TYPE.FiscalCode <> DocumentFiscalCodes.Unknown _
            AndAlso NortaVan.Utils.MyData.Tools.GetFiscalPrinter(Doc).FiscalPrinterType = NortaVan.Core.General.FiscalPrinter.No Then
                UiHelper.ShowMessageBox(Text,
                "Δεν έχει οριστεί φορολογικός μηχανισμός",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            ElseIf Not UiHelper.DeviceSettings.IsPrinterValid(UiHelper.DeviceSettings.DocumentPrinter) Then
                UiHelper.ShowMessageBox(Text,
                "Ο εκτυπωτής παραστατικών δεν είναι υπαρκτός",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
            ElseIf dps.Type.EarlyPrint AndAlso NextDayPrints(Doc) Then
                UiHelper.ShowMessageBox(Text,
                "Υπάρχουν εκτυπωμένα παραστατικά με ημερομηνία μεγαλύτερη από αυτή του παραστατικού",
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
            Else

                With Doc
                    ' Early-print types keep the date already on the receipt; all others are dated
                    ' today at print time.
                    If Not dps.Type.EarlyPrint Then
                        .PUBLISHED = Date.Today
                    End If
                    ' The number is one past the series counter. With LastNumber 41 the receipt
                    ' gets 42 and the counter becomes 42 below, so the next receipt gets 43.
                    .NUMBER = dps.LastNumber + 1
                    .PRINTED = True
                    .eline = eline()
                End With

                With dps

                    .LastDate = Doc.PUBLISHED
                    .LastNumber = Doc.NUMBER
                End With

                ' The number, flag and counter are saved before any printing, so a printer failure
                ' afterwards leaves the receipt numbered and marked printed. Reprints then go
                ' through the already-printed branch.
                Editor.SaveRecord(Sub() Me.View.RefreshRow(Me.View.FocusedRowHandle))

                Dim file As New FileInfo(InvoiceHelper.Matching.ReportFile(Doc.ClassInfo.FullName, Doc.TYPE))
                ' A positive FiscalCode prints one copy of the first kind. Otherwise the copies
                ' come from the configured comma list.
                If Not Doc.TYPE.FiscalCode <= 0 Then
                    Print(file, Doc, NortaVan.Core.General.DocumentCopies.Prwto)

                Else
                    Dim tmpCopies() As String = New String() {}
                    If Not String.IsNullOrEmpty(InvoiceHelper.Matching.Copies(Doc.ClassInfo.FullName, Doc.TYPE)) Then
                        ' Each entry is converted to Short and cast to DocumentCopies. For "1,2"
                        ' two prints run, one per copy kind, and a failure in one copy is reported
                        ' without stopping the others.
                        tmpCopies = InvoiceHelper.Matching.Copies(Doc.ClassInfo.FullName, Doc.TYPE).Split(","c)
                    End If
                    Dim loops As Integer = tmpCopies.Count
                    ' With no copies configured, one print of the first kind is made.
                    If loops = 0 Then
                        Dim rrr As New XtraReport
                        Print(file, Doc, NortaVan.Core.General.DocumentCopies.Prwto)
                        Exit Sub
                    End If
                    For Each cps As String In tmpCopies
                        Try
                            Print(file, Doc, CType(cps, Short))
                        Catch ex As Exception
                            UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", ex.Message, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                        End Try
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints one copy. It loads the layout file, binds a one-item list, targets the configured
    ''' document printer and sets the hidden parameters for this copy. The parameters must be set
    ''' before Print.
    ''' </summary>
    Private Sub Print(ByVal file As FileInfo, ByVal Row As Receipt, ByVal Copy As NortaVan.Core.General.DocumentCopies)
        Dim Report As New XtraReport
        Dim sel As New List(Of Receipt)
        sel.Add(Row)
        With Report
            .LoadLayout(file.FullName)

            .DataSource = sel
            Report.PrinterName = UiHelper.DeviceSettings.DocumentPrinter
            Using pt As New ReportPrintTool(Report, False)
                AddParameters(Report, Row, Copy)
                Report.ShowPrintStatusDialog = False
                Report.ShowPrintMarginsWarning = False
                Report.Print("")
                ' Archiving happens after each print when the document type asks for it, so the
                ' PDF reflects the parameters of that copy.
                If CType(Row, Invoice).TYPE.SaveToDB Then Me.SaveToDB(Report, Row)
            End Using
        End With
    End Sub

    ''' <summary>
    ''' Parameters are created only when the layout does not already define them, then always
    ''' assigned. Non-fiscal types get a localized copy label. Fiscal types get eline instead. Every
    ''' type gets RelatedValue.
    ''' </summary>
    Private Function AddParameters(ByVal Report As XtraReport, ByVal Data As Receipt, ByVal Copy As NortaVan.Core.General.DocumentCopies) As Boolean

        If CType(Data, Invoice).TYPE.FiscalCode = DocumentFiscalCodes.Unknown Then
            Dim resource As String = "NortaVan.Core.Resources.DocumentCopies"
            Dim rmngr As ResourceManager = Nothing
            Try
                ' If the resource set cannot be loaded, no copy label is set and the layout keeps
                ' whatever CopyValue it has.
                rmngr = New ResourceManager(resource, UiHelper.Resources.ResourceAssembly)
            Catch ex As Exception

            End Try
            If Not Equals(rmngr, Nothing) Then
                ' The copy label is the resource text whose key is the DocumentCopies member name.
                Dim tmptxt As String = UiHelper.Resources.GetResourceText(rmngr, Copy.ToString, -1)
                If Equals(Report.Parameters("CopyValue"), Nothing) Then
                    Report.Parameters.Add(New Parameter With {.Name = "CopyValue", .Type = GetType(System.String), .Visible = False})
                End If
                Report.Parameters.Item("CopyValue").Value = tmptxt
            End If
        Else

            If Equals(Report.Parameters("eline"), Nothing) Then
                Report.Parameters.Add(New Parameter With {.Name = "eline", .Type = GetType(System.String), .Visible = False})
            End If
            Report.Parameters.Item("eline").Value = eline()
        End If

        Dim tmp As String = RelatedDocs()
        If Equals(Report.Parameters("RelatedValue"), Nothing) Then
            Report.Parameters.Add(New Parameter With {.Name = "RelatedValue", .Type = GetType(System.String), .Visible = False})
        End If
        Report.Parameters.Item("RelatedValue").Value = tmp
        Return True
    End Function

    ''' <summary>
    ''' Exports the printed report to an in-memory PDF (uncompressed, lowest JPEG quality). It
    ''' stores the PDF in a SavedDoc that shares the receipt's OID, which lets PrintDocument reopen
    ''' it later, and commits the nested unit of work.
    ''' </summary>
    Private Function SaveToDB(ByVal Report As XtraReport, ByVal Data As Receipt) As Boolean
        Dim Result As Boolean = False
        Try
            Using xx As New MemoryStream
                Dim ep As New PdfExportOptions
                ep.Compressed = False
                ep.ImageQuality = PdfJpegImageQuality.Lowest
                Report.ExportToPdf(xx, ep)
                Dim ss As New SavedDoc(Data.Session)
                With ss
                    .OID = Data.OID
                    .Format = DevExpress.XtraPrinting.ExportFormat.Pdf
                    .Content = xx.ToArray
                    CType(.Session, NestedUnitOfWork).CommitChanges()
                End With
            End Using

        Catch ex As Exception

        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Checks the main session, not the receipt's nested one, for any printed receipt dated after
    ''' this one. PrintDocument uses the result to block early-print numbering.
    ''' </summary>
    Private Function NextDayPrints(ByVal Doc As Receipt) As Boolean
        Dim tmp As XPQuery(Of Receipt) = New XPQuery(Of Receipt)(dbHelper.Session())
        Return (From d As Receipt In tmp
                Where (d.PRINTED) AndAlso (d.PUBLISHED > Doc.PUBLISHED)).Count > 0
    End Function
#End Region
End Class
