Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model

''' <summary>
''' Work that a screen starts after its own changes, done in a unit of work of its own, so that a failure leaves the
''' screen's data as it is and is shown to the user.
''' </summary>
Public Class SafeOperation

    ''' <summary>
    ''' Sends the waiting messages of the appointments whose OIDs are given (Appointment.SendSMS stores them) through
    ''' the first enabled SMS account, as the SMS sending screen (uc_SendSms) does: under the message's sender or the
    ''' account's, to the account's demo numbers in demo mode. Each message is marked Sending with the provider's id,
    ''' or Failed, and saved with the exchange's log.
    ''' </summary>
    Public Shared Sub Delivery(appointments As ArrayList)
        Dim account = NortaVan.Services.SmsClient.Helper.Accounts.FirstOrDefault
        If account Is Nothing Then
            ShowMessageBox("Αποστολή SMS", "Δεν υπάρχει διαθέσιμος λογαριασμός αποστολής μηνυμάτων", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Try
            Dim count = 0, failed = 0
            Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
                For Each oid As Guid In appointments
                    For Each message In (From m In New XPQuery(Of AppMessage)(uow) Where m.Status = SmsMsgStatus.Waiting AndAlso m.Appointment IsNot Nothing AndAlso m.Appointment.OID = oid).ToList
                        message.Account = uow.GetObjectByKey(Of SmsAccount)(account.Account.OID)
                        If String.IsNullOrEmpty(message.Sender) Then message.Sender = account.Sender
                        Dim sent = account.Send(uow, message.Sender, If(account.DemoMode, account.DemoPhone, message.Phone), message.Content, message.vContent, False, Nothing)
                        If TypeOf sent.Item1 Is Exception Then
                            message.Status = SmsMsgStatus.Failed
                            failed += 1
                        Else
                            message.Status = SmsMsgStatus.Sending
                            message.MessageID = CStr(sent.Item1)
                        End If
                        count += 1
                    Next
                Next
                uow.CommitChanges()
            End Using
            If failed > 0 Then ShowMessageBox("Αποστολή SMS", $"Δεν στάλθηκαν {failed} από {count} μηνύματα", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            ShowMessageBox("Αποστολή SMS", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
