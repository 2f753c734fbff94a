' Adds a send button to an editor page bound to an SMS message record and, when it is clicked,
' checks the record and sends it through a configured SMS account. The constructor adds the button
' and subscribes to the page's button clicks. OnButtonClick pushes pending edits into the record
' and checks that accounts exist, that phones are set and that the text for the record's channel
' is present. It then calls SendMessage and saves the page. SendMessage picks the account matching
' the record's account, sends, and on success stores the returned id, send time and status and
' commits them.
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects


Namespace Helpers.EditorPageHelpers
    <oHelperInfos(GetType(Data.PersistentObjects.Model.SmsMessage))> Public Class SmsMessages


        Inherits EditorPageHelper
        Private Btns() As Buttons = {Buttons.SMS}
        Public Sub New(ByVal Page As EditorPage)


            MyBase.New(Page)
            ' Reading Send creates the button on first use, so the instance added here is the same
            ' one OnButtonClick later compares by reference.
            Me.Page.Buttons.Add(Send)

            AddHandler Me.Page.ButtonClick, AddressOf OnButtonClick


        End Sub

#Region "Buttons"

        Private _Send As DevExpress.XtraBars.Docking2010.WindowsUIButton

        Protected Friend ReadOnly Property Send As DevExpress.XtraBars.Docking2010.WindowsUIButton

            Get

                ' Creating the button only once keeps a single instance, which the reference check
                ' in OnButtonClick depends on.
                If _Send Is Nothing Then
                    _Send = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                    With _Send
                        Dim b As Buttons = Buttons.SMS
                        .VisibleIndex = 0
                        .Caption = "Αποστολή"
                        ' The image is looked up by the enum name of Buttons.SMS in the button
                        ' image resources.
                        .Image = ButtonImages.ResourceManager.GetObject(b.ToString())


                        .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
                    End With
                End If
                Return _Send
            End Get
        End Property

#End Region


#Region "Events"

        Public Sub OnButtonClick(ByVal sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)


            ' The page raises ButtonClick for every one of its buttons, so only this helper's Send
            ' button is handled here.
            If e.Button Is Send Then


                ' Sending is allowed only while the record is new or has no MessageID. A
                ' successful send fills MessageID, so a later click takes the Else branch.
                If (dbMessage.Session.IsNewObject(dbMessage) Or String.IsNullOrEmpty(dbMessage.MessageID)) Then


                    Try
                        ' Ending the current edit copies values still held in the editor controls
                        ' into the data source. Without it, the Phone, Channel and content checks
                        ' below could see stale values.
                        Page.EditorControl.BindingContext(Page.Datasource).EndCurrentEdit()

                        If NortaVan.Services.SmsClient.Helper.Accounts.Count = 0 Then
                            Call UiHelper.ShowMessageBox("Αποστολη μηνύματος", "Δεν υπάρχουν λογαριασμοί sms", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else

                            If (String.IsNullOrEmpty(dbMessage.Phone)) Then
                                Call UiHelper.ShowMessageBox("Αποστολη μηνύματος", "Δεν έχετε επιλέξει τηλέφωνα", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return

                            End If
                            ' The SMS channel needs Content and ViberTransactional needs vContent.
                            ' Any other channel value skips the text check.
                            Select Case Channel
                                Case SmsChannel.SMS
                                    If String.IsNullOrEmpty(dbMessage.Content) Then
                                        Call UiHelper.ShowMessageBox("Αποστολη μηνύματος sms", "Το κείμενο είναι κενό", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Return
                                    End If
                                Case SmsChannel.ViberTransactional
                                    If String.IsNullOrEmpty(dbMessage.vContent) Then
                                        Call UiHelper.ShowMessageBox("Αποστολη μηνύματος viber", "Το κείμενο είναι κενό", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Return
                                    End If
                            End Select
                            SendMessage()
                        End If

                        ' This is reached after either branch of the account check. The early
                        ' Returns above leave without saving.
                        Page.OnSaveRecord(Page.Datasource)

                    Catch ex As Exception
                        ' Exceptions from ending the edit, sending or saving are all reported here
                        ' by their message.
                        Call UiHelper.ShowMessageBox("Αποστολή μηνύματος", ex.Message)

                    End Try

                Else
                    Call UiHelper.ShowMessageBox("Αποστολή μηνύματος", "Το μήνυμα έχει ήδη αποσταλεί")

                End If
            End If
        End Sub


#End Region

#Region "Properties"

        Private ReadOnly Property dbMessage As Data.PersistentObjects.Model.SmsMessage
            Get
                ' The cast assumes the page is bound to an SmsMessage, the type named in this
                ' class's oHelperInfos attribute.
                Return CType(Page.Datasource, Data.PersistentObjects.Model.SmsMessage)
            End Get

        End Property
        Private ReadOnly Property Channel As SmsChannel
            Get
                Return dbMessage.Channel
            End Get
        End Property


#End Region

#Region "MessageSending"


        Protected Friend Function SendMessage() As Boolean

            Dim bRet = False

            Dim Account As NortaVan.Services.SmsClient.iSmsAccount

            ' The account is chosen by comparing the record's Account OID with each configured
            ' account's Account OID. If none matches, FirstOrDefault yields Nothing.
            Account = (From a In NortaVan.Services.SmsClient.Helper.Accounts Where a.Account.OID = dbMessage.Account.OID Select a).FirstOrDefault


            Dim Tpl As Tuple(Of Object, SmsLog) = Nothing

            Dim MsgID As String = Nothing

            ' Phones are split on commas with empty entries dropped, so "691,,692" gives two
            ' numbers to check. Send still receives the whole Phone string.
            Dim recipients() As String = dbMessage.Phone.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)
            For Each recp As String In recipients
                If Not Account.IsValidPhone(recp) Then
                    Call UiHelper.ShowMessageBox("Αποστολη μηνύματος επιβεβαίωσης", "Ο αριθμός τηλεφώνου που έχετε καταχωρήσει στο πεδίο ΚΙΝΗΤΟ ΤΗΛΕΦΩΝΟ δεν είναι έγκυρος", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit For
                End If
            Next
            Try

                Tpl = Account.Send(dbMessage.Session, dbMessage.Sender, dbMessage.Phone, dbMessage.Content, dbMessage.vContent, False, Date.MinValue)

                ' Item1 is either the new message id or a SendSmsException, and the type test
                ' picks the branch. On failure, the exception's Message is shown.
                If TypeOf Tpl.Item1 Is NortaVan.Services.SmsClient.SendSmsException = False Then
                    With dbMessage
                        .MessageID = Tpl.Item1
                        .SendDay = Date.Now
                        .Status = SmsMsgStatus.Transfered
                    End With
                    ' Committing here stores the id, send date and Transfered status right away,
                    ' separately from the page save that follows in OnButtonClick.
                    CType(dbMessage.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    bRet = True
                Else
                    Call UiHelper.ShowMessageBox("Αποστολη μηνύματος επιβεβαίωσης", Tpl.Item1.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    bRet = False
                End If

            Catch ex As Exception
                Call UiHelper.ShowMessageBox("Αποστολη μηνύματος επιβεβαίωσης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try
            ' Returns True only when the id was stored and committed.
            Return bRet

        End Function


#End Region


    End Class
End Namespace
