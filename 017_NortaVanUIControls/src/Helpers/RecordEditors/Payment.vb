' Turns a generic record editor into a payment editor by wiring extra behaviour onto controls it
' finds by name in the editor's layout control. The constructor sets up the payments grid and
' attaches the editor's binding events, a QR code double-click and a logs-grid double-click. When
' bindings are applied, the editor locks fields if the record is printed, filters the
' document-type lookup, and starts listening for property changes on the bound record. When
' bindings are removed, it stops listening. The payments grid's navigator and cell events keep row
' values, summaries and the editor's currency manager in step, and they refuse edits once the
' record is printed.
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports Model = NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports NortaVan.Core.General
Imports DevExpress.XtraGrid

Namespace Helpers.RecordEditors

   <oHelperInfos(GetType(Model.Payment))>
   Public Class Payment : Inherits RecordEditorHelper

      Protected Friend WithEvents PaymentsGrid As DevExpress.XtraGrid.GridControl

      Protected Friend WithEvents PaymentsView As DevExpress.XtraGrid.Views.Grid.GridView

      ''' <summary>
      ''' Built lazily by TypeCriteria and kept for the whole life of this helper, so it is not
      ''' rebuilt when the editor binds a different record.
      ''' </summary>
      Private _TypeCriteria As GroupOperator

      ''' <summary>
      ''' Controls are looked up by name only among the layout control's direct children. If
      ''' "iPayments", "Invoices_QRCode" or "MyDataLogs" is missing, the lookup returns Nothing and
      ''' the next member access throws, so these names must stay in step with the layout.
      ''' </summary>
      Public Sub New(ByVal Editor As oRecordEditor)
         MyBase.New(Editor)

         PaymentsGrid = CType(CType(Me.Editor.LayoutControl, Control).Controls.Item("iPayments"), GridControl)
         PaymentsView = PaymentsGrid.MainView


         Payments_Initialize()

         AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
         AddHandler Editor.OnBindingsRemoved, AddressOf oRecordEditor_BindingsRemoved

         Dim oBC = CType(CType(Me.Editor.LayoutControl, Control).Controls("Invoices_QRCode"), oBarCodeControl)
         AddHandler oBC.DoubleClick, AddressOf QRCode_DoubleClick
         ' Clearing the local only drops this variable; the handler added above keeps the control
         ' wired.
         oBC = Nothing

         Dim oLogsGrid = CType(CType(Me.Editor.LayoutControl, Control).Controls("MyDataLogs"), DevExpress.XtraGrid.GridControl)
         AddHandler oLogsGrid.DoubleClick, AddressOf SignLogs_DoubleClick
         oLogsGrid = Nothing

      End Sub

      ''' <summary>
      ''' Acts only when the double-click lands on a row or a row cell, so clicks on headers, the
      ''' indicator or empty space do nothing. The focused row is used late-bound, and a changed row
      ''' is reloaded first so the editor opens current data. The editor is opened by the row's
      ''' ClassInfo and OID, and any failure is shown in a message box instead of propagating.
      ''' </summary>
      Sub SignLogs_DoubleClick(sender As Object, e As EventArgs)

         Dim mySplash As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing

         Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType((CType(sender, DevExpress.XtraGrid.GridControl)).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
         Dim pt As Point = View.GridControl.PointToClient(Control.MousePosition)
         Dim hit As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(pt)

         If hit.InRow OrElse hit.InRowCell Then

            Try

               If Not Object.Equals(View.GetFocusedRow(), Nothing) Then

                  Dim Log = View.GetFocusedRow()
                  Dim ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = Log.ClassInfo
                  Dim Member = ClassInfo.KeyProperty

                  '//if this record has been changed must refresh !!!!
                  Dim Instance = CType(Log, Object)
                  If Log.isChanged Then Instance.reload()

                  UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, View.GetFocusedRow().ClassInfo,
                                              View.GetFocusedRow().OID, Nothing, Nothing, True, False, False, False)


               End If

            Catch ex As Exception
               UiHelper.ShowMessageBox("Φόρτωση εγγραφής", ex)
            Finally

            End Try

         End If

      End Sub

      ''' <summary>
      ''' Only an absolute URI whose scheme is https is passed to Process.Start. For example, http
      ''' links and relative text fall to the warning branch.
      ''' </summary>
      Private Sub QRCode_DoubleClick(sender As Object, e As EventArgs)

         Dim Text As String = CType(sender, BarCodeControl).Text
         Dim uriResult As Uri = Nothing
         Dim result As Boolean = Uri.TryCreate(Text, UriKind.Absolute, uriResult) AndAlso uriResult.Scheme = Uri.UriSchemeHttps

         If result Then
            System.Diagnostics.Process.Start(Text)
         Else
            UiHelper.ShowMessageBox("Προβολή παραστατικού", "Λάθος στοιχεία", MessageBoxButtons.OK, MessageBoxIcon.Warning)
         End If

      End Sub

      ''' <summary>
      ''' The editor's datasource returned with no explicit conversion, so anything bound that is
      ''' not this model type fails here at run time.
      ''' </summary>
      Private ReadOnly Property Datasource() As Model.Payment
         Get
            Return Me.Editor.Datasource
         End Get
      End Property


      Private ReadOnly Property DocumentType() As oGridLookupEdit
         Get
            Return CType(Editor.LayoutControl, Control).Controls.Item("Invoices_TYPE")
         End Get
      End Property


      ''' <summary>
      ''' An OR group with two operands: OID equal to the string form of Guid.Empty, or OID in the
      ''' distinct document-type Oids of every DocuTypeMatch whose Owner equals this record's class
      ''' full name. The match query runs through the helper's unit of work.
      ''' </summary>
      Private ReadOnly Property TypeCriteria As GroupOperator
         Get
            If Object.Equals(_TypeCriteria, Nothing) Then

               _TypeCriteria = New GroupOperator(GroupOperatorType.Or)
               Dim DocumentId As Guid = DirectCast(Editor.Datasource, Model.Payment).Oid

               Dim subc = (From x As DocuTypeMatch In MyBase.uow.Query(Of DocuTypeMatch)()
                           Where x.Owner = DirectCast(Datasource, Model.Payment).ClassInfo.FullName
                           Select Id = x.DocumentType.Oid.ToString() Distinct)

               Dim c As InOperator = New InOperator("OID", subc)

               _TypeCriteria.Operands.Add(New BinaryOperator("OID", Guid.Empty.ToString()))
               _TypeCriteria.Operands.Add(c)


            End If
            Return _TypeCriteria
         End Get
      End Property


      ''' <summary>
      ''' Locking runs before the filter is set, so fields already reflect PRINTED when the record
      ''' appears. The lookup's DataSource must be an XPCollection, or the DirectCast throws.
      ''' </summary>
      Private Sub oRecordEditor_BindingsApplied()

         LockIfPrinted()
         With DocumentType
            DirectCast(DirectCast(.Properties, RepositoryItemGridLookUpEdit).DataSource, XPCollection).Filter = TypeCriteria
         End With
         With DocumentType.Properties.View
         End With

         ' Paired with oRecordEditor_BindingsRemoved; each apply adds one more subscription, so
         ' every apply needs a matching remove.
         AddHandler Datasource.Changed, AddressOf Record_Changed


      End Sub

      Private Sub oRecordEditor_BindingsRemoved()

         ' Detaches only if Datasource is still the same object the handler was added to.
         RemoveHandler Datasource.Changed, AddressOf Record_Changed

      End Sub

      ''' <summary>
      ''' Reacts only to the PRINTED property, so toggling it relocks or unlocks every field live.
      ''' </summary>
      Private Sub Record_Changed(sender As Object, e As ObjectChangeEventArgs)

         If e.PropertyName = "PRINTED" Then
            LockIfPrinted()
         End If

      End Sub

      ''' <summary>
      ''' Walks only the layout control's direct children and matches exact types, so subclasses of
      ''' the listed editors are skipped. The members field and LockedAnyway are read late-bound. An
      ''' exception on one control is reported and the loop goes on to the next control.
      ''' </summary>
      Private Sub LockIfPrinted()
         For Each c As Object In CType(Editor.LayoutControl, Control).Controls
            Try
               Select Case c.GetType
                  Case GetType(oGridLookupEdit),
                       GetType(oDateEdit),
                       GetType(oImageComboBoxEdit),
                       GetType(oMemoEdit)

                     ' Editors with no field, or with a field whose Name is Nothing, keep their
                     ' current ReadOnly state.
                     If Not Object.Equals(c.field, Nothing) Then
                        If Not Object.Equals(c.field.Name, Nothing) Then
                           CType(c, BaseEdit).ReadOnly = DirectCast(Datasource, Model.Invoice).PRINTED
                        End If
                     End If

                  Case GetType(oTextEdit)

                     If Not Object.Equals(c.field, Nothing) AndAlso Not Object.Equals(CType(c, oTextEdit).Field.FindAttributeInfo(GetType(oFieldEntryMethod)), Nothing) Then
                        With CType(c, oTextEdit)
                           ' LockedAnyway forces read-only whatever the printed state; otherwise
                           ' ReadOnly simply follows PRINTED.
                           If .LockedAnyway Then
                              CType(c, BaseEdit).ReadOnly = True
                           Else
                              CType(c, BaseEdit).ReadOnly = DirectCast(Datasource, Model.Invoice).PRINTED
                           End If
                        End With
                     ElseIf Not Object.Equals(c.field, Nothing) AndAlso Object.Equals(CType(c, oTextEdit).Field.FindAttributeInfo(GetType(oFieldEntryMethod)), Nothing) Then
                        With CType(c, oTextEdit)
                           If .LockedAnyway Then
                              CType(c, BaseEdit).ReadOnly = True
                           Else
                              CType(c, BaseEdit).ReadOnly = DirectCast(Datasource, Model.Invoice).PRINTED
                           End If
                        End With
                     End If

                  Case GetType(DevExpress.XtraGrid.GridControl)
                     ' Grids are locked through the view's OptionsBehavior rather than the
                     ' control, which blocks in-cell editing.
                     CType(CType(c, DevExpress.XtraGrid.GridControl).MainView, GridView).OptionsBehavior.ReadOnly = DirectCast(Datasource, Model.Invoice).PRINTED

               End Select
            Catch ex As Exception
               UiHelper.ShowMessageBox("Κλείδωμα πεδίου", ex.Message,
                                       MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
         Next
      End Sub

      ''' <summary>
      ''' Must run after PaymentsView is assigned. Each of the two lookup editors is bound to an
      ''' XPCollection on the editor's unit of work and stores OID as its value. Its popup shows one
      ''' visible display column with no indicator or headers.
      ''' </summary>
      Private Sub Payments_Initialize()

         AddHandler PaymentsView.CellValueChanged, AddressOf Payments_CellValueChanged
         AddHandler PaymentsView.RowUpdated, AddressOf Payments_RowUpdated
         AddHandler PaymentsView.RowDeleted, AddressOf Payments_RowDeleted
         AddHandler PaymentsView.GridControl.EmbeddedNavigator.ButtonClick, AddressOf Payments_EmbeddedNavigator_ButtonClick

         PaymentsView.GridControl.UseEmbeddedNavigator = True

         With PaymentsView
            With .OptionsBehavior
               .Editable = True
            End With
         End With

         Dim pGridColumn As GridColumn = DirectCast(PaymentsView.Columns.ColumnByFieldName("Method!Key"), GridColumn)
         If Not Object.Equals(pGridColumn, Nothing) Then

            Dim pSearchLookUpEdit As New Repository.RepositoryItemSearchLookUpEdit
            With pSearchLookUpEdit
               .DataSource = New XPCollection(Of Model.PaymentMethod)(Editor.uow)
               .ValueMember = "OID"
               .DisplayMember = "CodeAndName"

               With .View
                  .Columns.Add(New GridColumn() With {.FieldName = "OID", .Visible = False})
                  .Columns.Add(New GridColumn() With {.FieldName = "CodeAndName", .Visible = True})

                  With .OptionsView
                     .ShowIndicator = False
                     .ShowColumnHeaders = False
                  End With

               End With

            End With

            If Not Object.Equals(pGridColumn, Nothing) Then pGridColumn.ColumnEdit = pSearchLookUpEdit
         End If


         Dim pGridColumn2 As GridColumn = DirectCast(PaymentsView.Columns.ColumnByFieldName("Account!Key"), GridColumn)
         If Not Object.Equals(pGridColumn2, Nothing) Then

            Dim pGridLookUpEdit As New Repository.RepositoryItemGridLookUpEdit
            With pGridLookUpEdit
               .DataSource = New XPCollection(Of Model.BankAccount)(Editor.uow)
               .ValueMember = "OID"
               .DisplayMember = "DESCRIPTION"

               With .View
                  .Columns.Add(New GridColumn() With {.FieldName = "OID", .Visible = False})
                  .Columns.Add(New GridColumn() With {.FieldName = "DESCRIPTION", .Visible = True})

                  With .OptionsView
                     .ShowIndicator = False
                     .ShowColumnHeaders = False
                  End With

               End With

            End With

            If Not Object.Equals(pGridColumn2, Nothing) Then pGridColumn2.ColumnEdit = pGridLookUpEdit
         End If

      End Sub

      ''' <summary>
      ''' Rows that are not iPayment, or are not yet created, come back as Nothing and are ignored.
      ''' </summary>
      Private Sub Payments_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)

         Dim bps = e
         Dim row As Model.iPayment = PaymentsView.GetRow(bps.RowHandle)

         If Object.Equals(row, Nothing) Then Exit Sub

         Select Case bps.Column.FieldName

            ' The column's editor must be a RepositoryItemSearchLookUpEdit over an XPCollection of
            ' Item; the new value is matched by Oid against that loaded collection. For example,
            ' picking an item priced 12.50 sets the row's Value to 12.50, and an unmatched Oid
            ' leaves Value as it was.
            Case "Item!Key"

               Dim pSearchLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = DirectCast(bps.Column.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
               Dim items As XPCollection(Of Model.Item) = CType(pSearchLookUpEdit.DataSource, XPCollection(Of Model.Item))

               Dim item As Model.Item = (From i As Model.Item In items
                                         Where (i.Oid = CType(bps.Value, Guid))).FirstOrDefault

               If Not Object.Equals(item, Nothing) Then
                  row.Value = item.Price
               End If


            ' Recomputes the footer totals and commits the row, which in turn raises RowUpdated.
            Case "Value"

               PaymentsView.UpdateSummary()
               PaymentsView.UpdateCurrentRow()

         End Select

      End Sub

      ''' <summary>
      ''' Refreshing the currency manager lets controls bound through the editor see the grid's
      ''' committed changes.
      ''' </summary>
      Private Sub Payments_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
         Editor.CurrencyManager.Refresh()
      End Sub

      Private Sub Payments_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs)
         Editor.CurrencyManager.Refresh()
      End Sub

      ''' <summary>
      ''' A printed record cancels every navigator button by setting Handled. Append is let through,
      ''' and Remove runs only after a Yes answer. Other buttons keep the default Handled value, so
      ''' the grid performs them.
      ''' </summary>
      Private Sub Payments_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)

         If DirectCast(Datasource, Model.Invoice).PRINTED Then
            e.Handled = True
            UiHelper.ShowMessageBox("Ελεγχος εγγραφών", "Το παραστατικό έχει εκτυπωθεί . Δεν είναι δυνατή η μεταβολή των εγγραφών", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
         End If

         Select Case e.Button.ButtonType

            Case DevExpress.XtraEditors.NavigatorButtonType.Append

               e.Handled = False

            Case DevExpress.XtraEditors.NavigatorButtonType.Remove

               Dim MessageResult = UiHelper.ShowMessageBox("Διαγραφή πληρωμής",
                                                            "Θέλετε να διαγράψετε τις επιλεγμένες εγγραφές",
                                                            MessageBoxButtons.YesNo, MessageBoxIcon.Question)
               If MessageResult = Windows.Forms.DialogResult.Yes Then
                  e.Handled = False
               Else
                  e.Handled = True
               End If

         End Select

      End Sub

   End Class
End Namespace
