' Provides a flyout control that sends a batch of waiting SMS messages through one chosen SMS
' account. The caller passes the rows in. Picking an account in the provider lookup stores it in
' CurrentAccount, reassigns waiting messages to it and enables the Send button, so Send can only
' be pressed after a selection. Send then resolves a sender and a receiver for each message and
' calls the SMS client. It records the outcome as a status and message ID, commits each message's
' session and advances the progress bar before closing the flyout.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Microsoft.SqlServer.Types
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Services.SmsClient
Imports Model = NortaVan.Data.PersistentObjects.Model

Public Class uc_SendSms
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    ''' <summary>
    ''' Untyped and late bound: Send needs it to enumerate SmsMessage objects and to expose IndexOf
    ''' and Count for the progress calculation.
    ''' </summary>
    Dim Rows

    ''' <summary>
    ''' Set only by the provider lookup's EditValueChanged handler; Send reads it, so a provider
    ''' must be selected before Send runs.
    ''' </summary>
    Protected Friend CurrentAccount As Model.Account
    Public Sub New(ByVal Rows)
        InitializeComponent()
        Me.Rows = Rows

        ' The schedule defaults to midnight today, and Send passes this value with every message.
        dx_te_SendDateTime.DateTime = DateTime.Today

        dx_sb_Send.Enabled = False

        ' The value and display paths are nested, so each lookup row is an item whose Account
        ' property holds the model account; the change handler casts this data source to List(Of
        ' iSmsAccount).
        With dx_lke_Providers.Properties
            .DataSource = Helper.Accounts
            .ValueMember = "Account.OID"
            .DisplayMember = "Account.DESCRIPTION"
        End With

    End Sub

    Private Sub dx_lke_Providers_SelectionChanged(sender As Object, e As DevExpress.XtraEditors.Controls.PopupSelectionChangedEventArgs) Handles dx_lke_Providers.SelectionChanged
    End Sub

    Private Sub dx_lke_Providers_EditValueChanged(sender As Object, e As EventArgs) Handles dx_lke_Providers.EditValueChanged
        dx_sb_Send.Enabled = True
        ' Finds the data-source item whose account OID equals the selected key and keeps its model
        ' account.
        Dim _Account As Model.SmsAccount = (From x As iSmsAccount In DirectCast(dx_lke_Providers.Properties.DataSource, List(Of iSmsAccount))
                                            Where x.Account.OID = CType(dx_lke_Providers.EditValue, Guid)).FirstOrDefault.Account

        CurrentAccount = _Account

        If Not Equals(_Account, Nothing) Then
            dx_sli_Sender.Text = _Account.Sender
            dx_sli_demo.Text = _Account.DemoMode.ToString
        Else
            dx_sli_Sender.Text = "--"
            dx_sli_demo.Text = "--"
        End If

        ' Scheduling is offered only for Mozeo accounts; for any other provider the date group is
        ' disabled.
        If _Account.Provider = SmsProvider.Mozeo Then
            dx_grp_schedule.Enabled = True
        Else
            dx_grp_schedule.Enabled = False
        End If

        ' Both branches below do the same thing, so every Waiting message is moved to the selected
        ' account whether or not it already had one; messages in any other status keep their
        ' account.
        For Each msg As Model.SmsMessage In Rows
            If Equals(msg.Account, Nothing) AndAlso msg.Status = SmsMsgStatus.Waiting Then
                ' The account is fetched by key in the message's own session, so the reference
                ' belongs to the session that later commits the message.
                msg.Account = msg.Session.GetObjectByKey(CurrentAccount.ClassInfo, CurrentAccount.OID, True)

                ' In demo mode the message phone is overwritten with the account's demo phones.
                If msg.Account.DemoMode Then
                    msg.Phone = msg.Account.DemoPhones
                End If

            ElseIf Not Equals(msg.Account, Nothing) AndAlso msg.Status = SmsMsgStatus.Waiting Then
                msg.Account = msg.Session.GetObjectByKey(CurrentAccount.ClassInfo, CurrentAccount.OID, True)

                If msg.Account.DemoMode Then
                    msg.Phone = msg.Account.DemoPhones
                End If

            End If
        Next

    End Sub

    Public Sub [Send]()
        'Προετοιμασια διαμορφωσης 
        Dim DoUpdate As Boolean = True
        ' Wraps the selected model account in the SMS client type that performs the actual send.
        Dim _Account As New Services.SmsClient.iSmsAccount(CurrentAccount)

        For Each msg As Model.SmsMessage In Rows
            Dim _Sender As String = GetSender(msg)
            Dim _Receivers() As String = GetPhones(msg)

            ' A message without a resolvable sender is skipped: nothing is sent or committed for
            ' it and the progress bar is not advanced on its turn.
            If Equals(_Sender, Nothing) Then
                Continue For
            End If

            Try
                Dim _Receiver As String = Nothing

                ' Demo accounts send to the demo phone instead of the message phone. AUEB takes
                ' only the first comma-separated number. SEVEN leaves the receiver as Nothing; the
                ' other providers send to the campaign's mobile numbers of the customer.
                If _Account.DemoMode = False Then
                    Select Case _Account.Provider
                        Case SmsProvider.BOSS
                            _Receiver = msg.Phone
                        Case SmsProvider.AUEB
                            _Receiver = msg.Phone.Split(","c)(0)
                        Case SmsProvider.Eurosms
                            _Receiver = msg.Phone
                        Case SmsProvider.Mozeo
                            _Receiver = msg.Phone
                        Case SmsProvider.SEVEN
                        Case Else
                            _Receiver = String.Join(",", _Receivers)
                    End Select
                ElseIf _Account.DemoMode = DoUpdate Then
                    Select Case _Account.Provider
                        Case SmsProvider.BOSS
                            _Receiver = _Account.DemoPhone
                        Case SmsProvider.AUEB
                            _Receiver = _Account.DemoPhone.Split(","c)(0)
                        Case SmsProvider.Eurosms
                            _Receiver = _Account.DemoPhone
                        Case SmsProvider.Mozeo
                            _Receiver = _Account.DemoPhone
                        Case SmsProvider.SEVEN
                        Case Else
                            _Receiver = _Account.DemoPhone
                    End Select
                End If
                Dim ok = _Account.Send(msg.Session, _Sender, _Receiver, msg.Content, msg.vContent, False, dx_te_SendDateTime.EditValue)

                ' The first item of the result decides the outcome: an exception type marks the
                ' message Failed, while a CheckResults, String or Guid is taken as the provider's
                ' message ID and marks it Sending. Any other type leaves the status unchanged, yet
                ' the sender is still stored and committed.
                If TypeOf ok.Item1 Is Services.SmsClient.SendSmsException Then
                    msg.Status = SmsMsgStatus.Failed

                ElseIf TypeOf ok.Item1 Is Services.SmsClient.iSmsAccount.CheckResults Then
                    Dim _Check As Services.SmsClient.iSmsAccount.CheckResults = CType(ok.Item1, Services.SmsClient.iSmsAccount.CheckResults)
                    msg.Status = SmsMsgStatus.Sending
                    msg.MessageID = _Check.ID
                    _Check = Nothing
                ElseIf TypeOf ok.Item1 Is String Then
                    msg.Status = SmsMsgStatus.Sending
                    msg.MessageID = ok.Item1
                ElseIf TypeOf ok.Item1 Is Guid Then
                    msg.Status = SmsMsgStatus.Sending
                    msg.MessageID = ok.Item1.ToString

                End If

                msg.Sender = _Sender
                msg.Session.CommitChanges()
            Catch ex As Exception
                ' A failure on one message is shown to the user and the loop moves on to the next,
                ' so one bad row does not stop the batch.
                UiHelper.ShowMessageBox("Αποθήκευση", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try

            ' Percentage of rows processed: VB's / divides as floating point and the result is
            ' rounded on assignment to Integer. For example, with 3 rows the values are 33, 67 and
            ' 100.
            Dim _index As Integer = ((Rows.IndexOf(msg) + 1) / Rows.Count) * 100

            ' Redraws only when the percentage changes, and Refresh repaints at once so the bar
            ' moves while the loop is still running.
            If Not ProgressBarControl.EditValue = _index Then
                With ProgressBarControl
                    .EditValue = _index
                    .Refresh()
                End With
            End If
        Next

        ' Closes the flyout with OK after the whole batch, even when some messages failed or were
        ' skipped.
        UiHelper.View.HideFlyout(DialogResult.OK)

    End Sub

    ''' <summary>
    ''' Chooses the sender text from the campaign's sender setting: the account default, or the
    ''' SmsSender of the customer's company, branch or collaborator. Route campaigns read the
    ''' setting from their template and SMS campaigns from the campaign itself. Any other campaign
    ''' type or sender value returns Nothing, which makes Send skip the message.
    ''' </summary>
    Private Function GetSender(ByVal message As Model.SmsMessage) As String

        Dim _Result As String = Nothing

        If TypeOf message.Campain Is Model.RouteCampain Then
            With DirectCast(message.Campain, Model.RouteCampain)
                Select Case .Template.Sender
                    Case SmsSender.NONE
                        _Result = message.Account.Sender
                    Case SmsSender.Eteria
                        _Result = message.Customer.Branch.Company.SmsSender
                    Case SmsSender.Branch
                        _Result = message.Customer.Branch.SmsSender
                    Case SmsSender.Collaborator
                        _Result = message.Customer.Collaborator.SmsSender
                    Case Else
                End Select
            End With


        ElseIf TypeOf message.Campain Is Model.SmsCampain Then
            With DirectCast(message.Campain, Model.SmsCampain)
                Select Case .SmsSender
                    Case SmsSender.NONE
                        _Result = message.Account.Sender
                    Case SmsSender.Eteria
                        _Result = message.Customer.Branch.Company.SmsSender
                    Case SmsSender.Branch
                        _Result = message.Customer.Branch.SmsSender
                    Case SmsSender.Collaborator
                        _Result = message.Customer.Collaborator.SmsSender
                    Case Else
                End Select
            End With

        End If

        Return _Result
    End Function
    ''' <summary>
    ''' Builds the candidate receiver list from the campaign's comma-separated phone selection,
    ''' converting each entry to the Phones enum and mapping it to the matching customer phone
    ''' field. Empty entries are dropped, values matching no case are ignored, and a field listed
    ''' twice is added twice.
    ''' </summary>
    Private Function GetPhones(ByVal message As Model.SmsMessage) As String()
        Dim _phones As New List(Of String)
        If TypeOf message.Campain Is Model.RouteCampain Then

            For Each strPhone In DirectCast(message.Campain, Model.RouteCampain).Template.Phones.Split({","}, StringSplitOptions.RemoveEmptyEntries)
                Select Case CType(strPhone, Phones)
                    Case Phones.HomePhone
                        AddPhone(_phones, message.Customer.HomePhone)
                    Case Phones.WorkPhone
                        AddPhone(_phones, message.Customer.WorkPhone)
                    Case Phones.MobilePhone
                        AddPhone(_phones, message.Customer.MobilePhone)
                    Case Phones.OtherPhone
                        AddPhone(_phones, message.Customer.OtherPhone)
                    Case Phones.ExtraPhone1
                        AddPhone(_phones, message.Customer.ExtraPhone1)
                    Case Phones.ExtraPhone2
                        AddPhone(_phones, message.Customer.ExtraPhone2)

                End Select
            Next
        ElseIf TypeOf message.Campain Is Model.SmsCampain Then
            For Each strPhone In DirectCast(message.Campain, Model.SmsCampain).Phones.Split({","}, StringSplitOptions.RemoveEmptyEntries)
                Select Case CType(strPhone, Phones)
                    Case Phones.HomePhone
                        AddPhone(_phones, message.Customer.HomePhone)
                    Case Phones.WorkPhone
                        AddPhone(_phones, message.Customer.WorkPhone)
                    Case Phones.MobilePhone
                        AddPhone(_phones, message.Customer.MobilePhone)
                    Case Phones.OtherPhone
                        AddPhone(_phones, message.Customer.OtherPhone)
                    Case Phones.ExtraPhone1
                        AddPhone(_phones, message.Customer.ExtraPhone1)
                    Case Phones.ExtraPhone2
                        AddPhone(_phones, message.Customer.ExtraPhone2)

                End Select
            Next

        End If

        Return _phones.ToArray
    End Function
    ''' <summary>
    ''' Keeps only values that are numeric, at least 10 and start with 69 or 3069. For example,
    ''' 6912345678 and 306912345678 are kept, while 2101234567 is rejected.
    ''' </summary>
    Private Sub AddPhone(ByVal list As List(Of String), ByVal Phone As String)
        If IsNumeric(Phone) AndAlso CType(Phone, Double) >= 10 AndAlso (Phone.StartsWith("69") Or Phone.StartsWith("3069")) Then
            list.Add(Phone)
        End If
    End Sub

    Private Sub CheckBeforeSend()

    End Sub

End Class
