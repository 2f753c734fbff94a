' Implements a Windows UI page that hosts an SMS recipient grid, turns the selected rows into
' campaign messages, sends them through a flyout dialog and prints the grid through a stored
' report layout. The hosted uc_sms_list control is the shared state: every property here casts
' Document.Control back to it, so nothing works until the constructor has created the document.
' Page buttons come in through SmsCampains_ButtonClick, which routes by button tag to sending,
' reloading or printing. Grid selection and template edits both recompute the credit cost shown in
' the page subtitle.
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.ReportGeneration

Imports NortaVan.Core
Imports NortaVan.Data
Imports NortaVan.Core.Resources
Imports NortaVan.UI
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Services
Imports DevExpress.Xpo.Metadata

Public Class SmsCampainGrid
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SmsCampainGrid))
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {
            New DevExpress.XtraBars.Docking2010.WindowsUIButton("Αποστολή", CType(resources.GetObject("$this.Buttons"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.[Default], DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", True, -1, True, CType(Nothing, DevExpress.Utils.SuperToolTip), True, False, True, Nothing, CType(0, Short), -1, False, False),
            New DevExpress.XtraBars.Docking2010.WindowsUIButton("Ανανέωση", CType(resources.GetObject("$this.Buttons1"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.[Default], DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", True, -1, True, CType(Nothing, DevExpress.Utils.SuperToolTip), True, False, True, Nothing, CType(1, Short), -1, False, False),
            New DevExpress.XtraBars.Docking2010.WindowsUIButton("Ελεγχος αποστολής", CType(resources.GetObject("$this.Buttons2"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.[Default], DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", True, -1, False, CType(Nothing, DevExpress.Utils.SuperToolTip), True, False, True, Nothing, CType(2, Short), -1, False, False),
            New DevExpress.XtraBars.Docking2010.WindowsUIButton("Εκτύπωση", CType(resources.GetObject("$this.Buttons3"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.[Default], DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", True, -1, True, CType(Nothing, DevExpress.Utils.SuperToolTip), True, False, True, Nothing, CType(3, Short), -1, False, False)})
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

    Private ReadOnly Property GridControl As DevExpress.XtraGrid.GridControl
        Get
            ' Valid only after the constructor has assigned Document; before that Document.Control
            ' is not the uc_sms_list.
            Return CType(Me.Document.Control, uc_sms_list).GridControl
        End Get
    End Property

    Private ReadOnly Property GridView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return CType(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        End Get
    End Property

    Private ReadOnly Property ReportGenerator As DevExpress.XtraReports.ReportGeneration.ReportGenerator
        Get
            Return CType(Me.Document.Control, uc_sms_list).ReportGenerator
        End Get
    End Property

    Protected Friend ReadOnly Property Query As String
        Get
            Return Me.Control.Query
        End Get
    End Property

    ''' <summary>
    ''' Builds an untyped DataTable for the report. Its columns come from the first result set of
    ''' the control's query result, and each row there describes one column. Its cells come from the
    ''' visible grid rows.
    ''' </summary>
    Private Function GridRowsToDatatable() As DataTable
        Dim myDatatable As System.Data.DataTable = Nothing
        Dim ld As DevExpress.Data.Helpers.ListIDictionary = GridView.DataSource
        myDatatable = New DataTable("ReportTable")
        Dim sd As DevExpress.Xpo.DB.SelectedData = Me.Control.QueryResult
        ' Values(0) gives the column name and Values(2) a type name under System; for example
        ' "Int32" becomes System.Int32.
        For Each srr As DevExpress.Xpo.DB.SelectStatementResultRow In sd.ResultSet(0).Rows
            Dim dataColumn As New DataColumn
            dataColumn.ColumnName = CType(srr.Values(0), String)
            dataColumn.DataType = System.Type.GetType(String.Format("System.{0}", CType(srr.Values(2).ToString, String)))
            myDatatable.Columns.Add(dataColumn)
        Next

        ' Copies cells by field name. A grid column with no matching table column, or a value the
        ' column type rejects, throws, and the empty catch leaves that cell empty instead of
        ' aborting the export.
        For i As Integer = 0 To GridView.RowCount - 1
            Dim myDatarow As DataRow
            myDatarow = myDatatable.NewRow()
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridView.Columns
                Try
                    myDatarow(col.FieldName) = GridView.GetRowCellValue(i, col)
                Catch ex As Exception

                End Try

            Next

            myDatatable.Rows.Add(myDatarow)
        Next
        ld = Nothing
        Return myDatatable
    End Function

    Public ReadOnly Property Control As NortaVan.UI.Controls.uc_sms_list
        Get
            Return CType(Me.Document.Control, uc_sms_list)
        End Get
    End Property

    Public ReadOnly Property Campain As NortaVan.Data.PersistentObjects.Model.SmsCampain
        Get
            Return Me.Control.Campain
        End Get
    End Property

    ''' <summary>
    ''' Wraps the messages to send in a uc_SendSms inside a popup flyout owned by the first open
    ''' form. Its Cancel and Send buttons are wired to the handlers below, which decide the dialog
    ''' result that ShowDialog returns.
    ''' </summary>
    Public Function SendSms(ByVal Rows As Object) As FlyoutDialog
        Dim dlg As FlyoutDialog = Nothing
        If Object.Equals(dlg, Nothing) Then
            Dim sc As String = "Αποστολή μηνυμάτων"
            Dim action As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction

            action.Caption = sc
            Dim sendControl As New NortaVan.UI.Controls.uc_SendSms(Rows) With {
                .Size = New System.Drawing.Size(800, 450)
            }
            AddHandler sendControl.dx_sb_Cancel.Click, AddressOf dx_sb_Cancel_Click
            AddHandler sendControl.dx_sb_Send.Click, AddressOf dx_sb_Send_Click

            dlg = New FlyoutDialog(Application.OpenForms(0), action, sendControl)
            dlg.Properties.Style = FlyoutStyle.Popup
        End If

        Return dlg
    End Function


    Private Sub dx_sb_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        UiHelper.View.HideFlyout(Windows.Forms.DialogResult.Cancel)
    End Sub

    Private Sub dx_sb_Send_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Index 1 of the top-level control's children is expected to be the uc_SendSms that the
        ' flyout hosts.
        Dim Control As NortaVan.UI.Controls.uc_SendSms = CType(CType(sender, Windows.Forms.Control).TopLevelControl.Controls(1), NortaVan.UI.Controls.uc_SendSms)
        ' Disabling the button before Send blocks a second click from sending the same batch
        ' twice.
        Control.dx_sb_Send.Enabled = False
        Control.Send()
        Control = Nothing
        ' The OK result makes the caller's ShowDialog take its commit-and-reload branch.
        CType(sender, DevExpress.XtraEditors.SimpleButton).DialogResult = DialogResult.OK
        UiHelper.View.HideFlyout(DialogResult.OK)
    End Sub

    Private Sub SmsCampains_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles MyBase.ButtonClick
        Dim _DeleteFilter As Boolean = True

        ' Dispatches on the tag set in InitializeComponent: 0 send, 1 reload, 2 nothing, 3 print.
        Select Case CInt(CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag)
            Case 0 'Εκτέλεση

                Dim vw As DevExpress.XtraGrid.Views.Grid.GridView = CType(Me.Document.Control, uc_sms_list).GridView
                Dim controller As New List(Of NortaVan.Data.PersistentObjects.Model.SmsMessage)

                ' The phone-code list drives which numbers are collected below, so sending stops
                ' when the campaign has none set.
                If Object.Equals(Campain.Phones, Nothing) Then
                    UiHelper.ShowMessageBox(
                         "Αποστολή μηνυμάτων",
                         "Δεν έχετε επιλέξει τηλέφωνα"
                     )
                    Return
                End If

                For Each selectedrow As Integer In vw.GetSelectedRows()

                    Dim row As Object = vw.GetRow(selectedrow)

                    ' Each grid row is a key/value pair whose Value is the raw result row; the
                    ' Values indexes used below are positions in that row.
                    Dim item As KeyValuePair(Of Object, DevExpress.Xpo.DB.SelectStatementResultRow) = row
                    Dim Ph As String = Nothing


                    Dim column As DevExpress.XtraGrid.Columns.GridColumn = Nothing
                    column = vw.Columns.ColumnByFieldName("Mobiles")

                    ' Select Case on a Boolean: when a Mobiles column exists, the False branch
                    ' takes its value as the phone. Otherwise the True branch, which is the value
                    ' of _DeleteFilter, builds the list from the campaign's phone codes.
                    Select Case Object.Equals(column, Nothing)
                        Case False
                            Dim index = vw.Columns.IndexOf(column)
                            ' The grid column's position doubles as the index into the result row,
                            ' which relies on both keeping the same order.
                            Dim cn As Object = item.Value.Values(index)
                            Ph = CStr(cn)
                        Case _DeleteFilter
                            For Each l As String In Campain.Phones.Split(",")
                                ' Each comma-separated code is turned into a Phones enum member
                                ' name, and that name is looked up as a grid field; codes with no
                                ' matching column are skipped.
                                Dim txx = System.Enum.GetName(GetType(Core.General.Phones), Convert.ToInt16(l.Trim))
                                Dim column_M As DevExpress.XtraGrid.Columns.GridColumn = Nothing
                                column_M = vw.Columns.ColumnByFieldName(txx)
                                If Object.Equals(column_M, Nothing) Then
                                    Continue For
                                End If

                                Dim index = vw.Columns.IndexOf(column_M)
                                Dim o = item.Value.Values(index)
                                ' AndAlso binds tighter than Or, so a value passes either as 10
                                ' digits starting 69 or as 12 digits starting 3069; for example
                                ' 6912345678 and 306912345678 pass. Accepted numbers are appended
                                ' after a comma, so the first append yields a leading comma.
                                If Not String.IsNullOrEmpty(CStr(o)) AndAlso (o.StartsWith("69") AndAlso IsNumeric(o) AndAlso o.Length = 10 Or o.StartsWith("3069") AndAlso IsNumeric(o) AndAlso o.Length = 12) Then
                                    Ph = String.Format("{0},{1}", Ph, o)
                                End If
                            Next
                    End Select

                    ' Rows that produced no phone number get no message.
                    If Object.Equals(Ph, Nothing) Then
                        Continue For
                    End If

                    ' Removes the leading comma left by the first append, so ",6912345678" becomes
                    ' "6912345678".
                    If Ph.StartsWith(",") Then
                        Ph = Ph.Substring(1, Ph.Length - 1)
                    End If
                    Dim o_Content As String = Control.dx_me_MessageTemplate.Text
                    Dim n_vContent As String = Control.dx_me_vMessageTemplate.Text

                    ' Merge fields: for each column tagged with xtraColumnInfo, "@FieldName" in
                    ' the template is replaced by the row value at info.index. Only o_Content is
                    ' merged; n_vContent is stored as typed.
                    For Each column1 As DevExpress.XtraGrid.Columns.GridColumn In vw.Columns
                        If Not Object.Equals(column1.Tag, Nothing) AndAlso column1.Tag.GetType Is GetType(NortaVan.UI.Controls.uc_sms_list.xtraColumnInfo) Then
                            Dim cc As String = String.Format("@{0}", column1.FieldName)
                            If (o_Content.Contains(cc)) Then
                                Dim info As NortaVan.UI.Controls.uc_sms_list.xtraColumnInfo = column1.Tag
                                Dim oflookup = item.Value.Values(info.index)
                                o_Content = o_Content.Replace(cc, CStr(oflookup))
                            End If
                        End If
                    Next


                    Dim column0 = vw.Columns.ColumnByFieldName("OID")
                    ' The first value of the result row is used as the object key.
                    Dim value = item.Value.Values(0)
                    Dim OID As Guid = CType(value, Guid)
                    ' Chooses the message type by the campaign's persistent class name. A plain
                    ' SMS campaign adds a SmsMessage created in the control's unit of work for
                    ' every row. A route campaign adds an AppMessage in the campaign's session.
                    Dim typeCampain As String = Me.Campain.ClassInfo.ToString()
                    Select Case typeCampain
                        Case "NortaVan.Data.PersistentObjects.Model.SmsCampain"
                            Dim message As New Model.SmsMessage(Control.uow) With {
                                .Sender = Nothing,
                                .Customer = CType(Campain.Session.GetObjectByKey(GetType(Model.Customer), (OID), True), NortaVan.Data.PersistentObjects.Model.Customer),
                                .Campain = Campain,
                                .Content = o_Content,
                                .vContent = n_vContent,
                                .MessageID = Nothing,
                                .Account = Nothing,
                                .Phone = Ph,
                                .Status = Core.General.SmsMsgStatus.Δεν_ερευνήθηκε
                            }
                            Campain.Messages.Add(message)
                        Case "NortaVan.Data.PersistentObjects.Model.RouteCampain"
                            Dim info As NortaVan.Data.PersistentObjects.Model.Appointment
                            Dim cInfo As DevExpress.Xpo.Metadata.XPClassInfo = NortaVan.Data.Controler.dbHelper.ClassInfos("Appointment")

                            info = CType(Campain.Session.GetObjectByKey(cInfo, OID, True), Model.Appointment)
                            ' Every existing message is cast to AppMessage so its appointment can
                            ' be compared; a new message is added only when none points at this
                            ' appointment, so repeated sends do not duplicate it.
                            Dim msgs = Campain.Messages.Select(Function(ms As Model.Message)
                                                                   Return CType(ms, Model.AppMessage)
                                                               End Function).Where(Function(ms As Model.AppMessage)
                                                                                       Return Not Object.Equals(ms.Appointment, Nothing) AndAlso ms.Appointment.OID = info.OID
                                                                                   End Function)
                            Dim c = msgs.Select(Function(ms As Model.AppMessage)
                                                    Return ms
                                                End Function).Count()
                            If (c = 0) Then
                                Dim message As New Model.AppMessage(Campain.Session) With {
                                    .Sender = Nothing,
                                    .Appointment = info,
                                    .Customer = info.Customer,
                                    .Campain = Campain,
                                    .Content = o_Content,
                                    .MessageID = Nothing,
                                    .Account = Nothing,
                                    .Phone = Ph,
                                    .Status = NortaVan.Core.General.SmsMsgStatus.Δεν_ερευνήθηκε
                                }
                                Campain.Messages.Add(message)
                            End If
                    End Select

                Next

                ' Collects the campaign messages that are either new in the session or not yet
                ' marked Εστάλη; these are what the send dialog receives.
                Dim collection = From m As Object In Campain.Messages Where (m.Session.IsNewObject(m) = True OrElse Not m.Status = Core.General.SmsMsgStatus.Εστάλη)

                Dim f = From m In collection Select m

                Dim sf As List(Of Object) = f.ToList()


                ' Stops when no row is selected or the selection produced nothing left to send.
                If vw.SelectedRowsCount <= 0 OrElse sf.Count = 0 Then
                    Call UiHelper.ShowMessageBox(
                         "Αποστολή μηνυμάτων",
                         "Δεν έχετε επιλέξει παραλήπτη ή τα μηνύματα για τους επιλεγμένους παραλήπτες έχουν αποσταλεί ",
                         MessageBoxButtons.OKCancel, MessageBoxIcon.Hand)
                    Return
                End If

                Select Case Me.SendSms(sf).ShowDialog()
                    Case DialogResult.OK
                        Try
                            ' Commits only when the unit of work holds pending objects, then
                            ' reassigns the control so the grid reflects the saved message states.
                            ' A route campaign reloads its template and parameters; an SMS
                            ' campaign reloads with the Route parameter set to its OID.
                            If (Control.uow.GetObjectsToSave.Count > 0) Then Control.uow.CommitChanges()

                            If TypeOf Control.Campain Is Model.RouteCampain Then
                                Control.Assign(Control.Template, Control.Parameters)
                            ElseIf TypeOf Control.Campain Is Model.SmsCampain Then
                                Control.Assign(CType(Control.Campain, Model.SmsCampain), {New Controler.dbHelper.Structures.ParamPair("Route", Campain.OID)})
                            End If
                        Catch ex As Exception
                            UiHelper.ShowMessageBox("Αποθήκευση", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Case DialogResult.Cancel
                        Return
                End Select
            Case 1 'Fetch
                Control.LoadData()
            Case 2
            Case 3 ' Εκτύπωση
                PrintQueryActionFunction()
        End Select

    End Sub
#Region "PrintQueryAction"


    ''' <summary>
    ''' Resolves the per-campaign layout path from the local user data "Queries" resources, keyed by
    ''' campaign OID; any failure yields Nothing.
    ''' </summary>
    Public Function ReportFile() As String
        Dim ArmReportFile As String = Nothing
        Try
            ArmReportFile = ResourcesHelper.GetXmlDbFileFromResource(ResourcesHelper.Kind.LocalUserData, Me.Campain.OID.ToString, "Queries")
        Catch ex As Exception

        End Try
        Return ArmReportFile
    End Function


    Private Sub PrintQueryActionFunction()
        ' File.Exists returns False for Nothing, so a path that failed to resolve also opens the
        ' designer for a new layout.
        If Not System.IO.File.Exists(ReportFile()) Then
            LoadReport("New")
        Else
            LoadReport(ReportFile())
        End If
    End Sub

    ''' <summary>
    ''' Loads the grid snapshot into a report. "New" opens the designer with FileName set to the
    ''' campaign path, so saving there creates the layout used next time. An existing file is loaded
    ''' and previewed, or opened in the designer when Shift is held.
    ''' </summary>
    Private Sub LoadReport(ByVal Report As String)
        Dim _Continue As Boolean = True
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(UiHelper.Manager.MdiParent, True, True, "Φόρτωση αναφοράς", "Παρακαλώ περιμένετε...")
            Dim report_ As New XtraReport

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = GridControl.MainView

            report_.DataSource = GridRowsToDatatable()

            Select Case Report
                Case "New"
                    Using designForm As New DevExpress.XtraReports.UserDesigner.XRDesignFormEx()
                        With designForm
                            .FileName = ReportFile()
                            .AllowTransparency = True
                            .Opacity = 50
                            .OpenReport(report_)
                            .ShowDialog(Me.Document.Control.FindForm())
                        End With

                    End Using
                    Return
                Case Else
            End Select


            Select Case True
                Case File.Exists(Report)
                    Call report_.LoadLayout(Report)
                    ' Case _Continue is True, so holding Shift edits the stored layout instead of
                    ' previewing it.
                    Select Case My.Computer.Keyboard.ShiftKeyDown
                        Case False
                            Dim printTool As ReportPrintTool = New ReportPrintTool(CType(report_, DevExpress.XtraReports.IReport), False)
                            printTool.ShowPreview()
                        Case _Continue
                            Using designForm As New DevExpress.XtraReports.UserDesigner.XRDesignFormEx()
                                With designForm
                                    .FileName = Report
                                    .AllowTransparency = True
                                    .Opacity = 50
                                    .OpenReport(report_)
                                    .ShowDialog(Me.Document.Control.FindForm())
                                End With
                            End Using
                    End Select
            End Select

        Catch ex As Exception
            Call UiHelper.ShowMessageBox("Φόρτωση αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every exit, including the early Return after the designer, so the wait form
            ' never stays open.
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try

    End Sub
#End Region
    ''' <summary>
    ''' Recomputes the credit cost for the new selection and shows it in the subtitle with the
    ''' selected row count; errors are reported in a message box.
    ''' </summary>
    Private Sub GridView_SelectionChanged(ByVal sender As System.Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(UiHelper.Manager.MdiParent, True, True, "Υπολογισμός κόστους", "Παρακαλώ περιμένετε...")
            Dim sms As String = CalculateCost()
            Me.Subtitle = String.Format("Καμπάνια sms : {0} ( Επιλεγμένοι πελάτες {1} - Credits {2} )", Campain.Title, GridView.SelectedRowsCount, sms)
        Catch ex As Exception
            Call UiHelper.ShowMessageBox("Φόρτωση αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Credits are the number of valid phones across the selected customers multiplied by the SMS
    ''' count of the template. For example, a template counted as 2 SMS with 3 customers, each
    ''' having one valid selected phone, gives 6. It returns 0 when the campaign has no phone codes.
    ''' </summary>
    Private Function CalculateCost() As Integer
        Dim Phones As Integer = 0
        Dim l As Integer = SmsClient.SmsCost.CalculateSmsLength(Control.dx_me_MessageTemplate.Text)

        If Object.Equals(Campain.Phones, Nothing) Then Return Phones
        Dim _phones As String() = Campain.Phones.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)

        Dim c As Integer = _phones.Count()


        ' Uses a separate unit of work for these lookups, which is disposed at the end, so no
        ' objects are added to the control's session.
        Using uow As NortaVan.Data.BaseObjects.oUnitOfWork = Controler.dbHelper.NewUnitOfWork
            For Each i As Integer In GridView.GetSelectedRows
                Dim row = CObj(GridView.GetRow(i))
                ' The row key is first tried as a Customer. If that fails, it is tried as an
                ' Appointment, whose Customer is used.
                Dim customer As Model.Customer = CType(uow.GetObjectByKey(GetType(Model.Customer), row.Key), Model.Customer)
                If Object.Equals(customer, Nothing) Then
                    Dim info As Object = uow.GetObjectByKey(GetType(Model.Appointment), row.Key)
                    If Not Object.Equals(info, Nothing) Then
                        customer = CType(info.Customer, Model.Customer)
                    End If
                End If
                If Not Object.Equals(customer, Nothing) Then
                    For Each dx As String In _phones
                        Dim ph As String = Nothing
                        ' Codes are padded to two digits, so "3" becomes "03" and selects
                        ' MobilePhone; unmatched codes leave ph as Nothing, which counts nothing.
                        Dim p As String = dx.PadLeft(2, "0"c).TrimStart.TrimEnd()
                        Select Case p
                            Case "00"
                                ph = customer.HomePhone
                            Case "01"
                                ph = customer.WorkPhone
                            Case "02"
                                ph = customer.OtherPhone
                            Case "03"
                                ph = customer.MobilePhone
                            Case "04"
                                ph = customer.ExtraPhone1
                            Case "05"
                                ph = customer.ExtraPhone2
                        End Select
                        If IsValidPhone(ph) Then
                            Phones = Phones + l
                        End If
                    Next

                End If

            Next
        End Using

        Return Phones
    End Function

    ''' <summary>
    ''' Counts only 10-character numbers starting with 69; unlike the send path, the 12-character
    ''' 3069 form is not accepted here.
    ''' </summary>
    Private Function IsValidPhone(phone As String) As Boolean
        Dim _valid As Boolean = False
        If Not Object.Equals(phone, Nothing) AndAlso phone.Length = 10 AndAlso phone.StartsWith("69") Then
            _valid = True
        End If
        Return _valid
    End Function


    ''' <summary>
    ''' Keeps the character and SMS count label and the credit subtitle in step with each edit of
    ''' the template.
    ''' </summary>
    Private Sub dx_me_MessageTemplate_EditValueChanged(sender As Object, e As EventArgs)
        SmsContentLabel.Text = GetContenLabel()
        Dim sms As String = CalculateCost()
        Me.Subtitle = String.Format("Καμπάνια sms : {0} ( Επιλεγμένοι πελάτες {1} - Credits {2} )", Campain.Title, GridView.SelectedRowsCount, sms)
    End Sub
    Private ReadOnly Property SmsContentLabel As DevExpress.XtraLayout.LayoutControlItem
        Get
            Return Control.LayoutControl.GetItemByControl(Control.dx_me_MessageTemplate)
        End Get
    End Property

    ''' <summary>
    ''' Shows the raw character count alongside the SMS count that CalculateSmsLength derives from
    ''' the same text.
    ''' </summary>
    Private Function GetContenLabel() As String
        Dim message_Length As Integer = SmsClient.SmsCost.CalculateSmsLength(Control.dx_me_MessageTemplate.Text)

        Return String.Format("Κείμενο προτύπου sms ( {0} χαρακτήρες - {1} sms )", Control.dx_me_MessageTemplate.Text.ToString.Length,
                             message_Length)

    End Function

    Public Sub New()

        ' The order matters: the document must exist before the handlers are attached, because
        ' GridView and Control both read Document.Control.
        MyBase.New(UiHelper.Manager.Container)
        Me.InitializeComponent()
        Document = UiHelper.View.AddDocument(New uc_sms_list(), Nothing)
        UiHelper.View.ContentContainers.Add(Me)

        AddHandler GridView.SelectionChanged,
            AddressOf Me.GridView_SelectionChanged
        AddHandler Control.dx_me_MessageTemplate.EditValueChanged,
             AddressOf Me.dx_me_MessageTemplate_EditValueChanged
    End Sub


End Class
