' Adds a save-and-SMS button to the appointment editor page and handles its click. The click
' checks that the appointment has documents and that SMS accounts exist, sends confirmation texts,
' then saves the page. SendConfirmationMessages works one document at a time. For each, it picks a
' sender from the document type's campaign, collects the customer's valid mobile numbers and fills
' the campaign text's @ placeholders. It then sends through the first enabled account and records
' a pending SmsMessage in the appointment's session.
Namespace Helpers.EditorPageHelpers
    <Core.General.oHelperInfos(GetType(Data.PersistentObjects.Model.Appointment))>
    Public Class Appointments
        Inherits BaseObjects.EditorPageHelper

        Private Btns() As Core.General.Buttons = {Core.General.Buttons.SaveAndSend}
        ''' <summary>
        ''' Inserts the button at position 1 of the page's buttons and routes every page button
        ''' click to OnButtonClick.
        ''' </summary>
        Sub New(Page As BaseObjects.EditorPage)
            MyBase.New(Page)

            Me.Page.Buttons.Insert(1, SaveAndSend)
            AddHandler Me.Page.ButtonClick, AddressOf OnButtonClick
        End Sub


        ''' <summary>
        ''' Built once on first read and then cached; OnButtonClick compares e.Button to this same
        ''' instance by reference, so the button on the page and the one compared are the same
        ''' object.
        ''' </summary>
        Protected Friend ReadOnly Property SaveAndSend As DevExpress.XtraBars.Docking2010.WindowsUIButton
            Get
                If Object.Equals(_SaveAndSend, Nothing) Then
                    _SaveAndSend = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                    Dim Tag = Core.General.Buttons.SaveAndSend
                    With _SaveAndSend
                        .VisibleIndex = 0
                        .Caption = "Αποθήκευση & sms"
                        ' The icon is looked up in the button image resources by the enum member's
                        ' name, so a resource under that name is needed for an image to show.
                        .Image = Core.Resources.Images.ButtonImages.ResourceManager.GetObject(Tag.ToString)
                        .ImageOptions.Location = CType(3, DevExpress.XtraBars.Docking2010.ImageLocation)
                    End With
                End If

                Return _SaveAndSend
            End Get
        End Property


        Private _SaveAndSend As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Sub OnButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)


            If e.Button Is SaveAndSend Then
                Try
                    Dim Model = DirectCast(Page.Datasource, Data.PersistentObjects.Model.Appointment)
                    ' Documents is cast to its XPO collection base only to read Count; with no
                    ' documents nothing is sent and the page save is skipped, but OnSaveRecord
                    ' below still runs.
                    If CType(Model.Documents, DevExpress.Xpo.XPBaseCollection).Count = 0 Then
                        ShowMessageBox("Αποστολη μηνύματος επιβεβαίωσης", "Δεν υπάρχουν παραστατικά", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        If Services.SmsClient.Helper.Accounts.Count = 0 Then
                            ShowMessageBox("Αποστολη μηνύματος επιβεβαίωσης", "Δεν υπάρχουν λογαριασμοί sms", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            ' Sending comes before the save so that, for a new appointment,
                            ' Session.IsNewObject is still true inside SendConfirmationMessages
                            ' and the insert wording and SendOnInsert flag apply.
                            SendConfirmationMessages()
                            Page.OnSaveButtonClick(True)

                        End If

                    End If
                    ' Runs after any branch that did not throw, including the ones that only show
                    ' an error message.
                    Page.OnSaveRecord(Page.Datasource)
                Catch ex As Exception
                    ShowMessageBox("Αποθήκευση ραντεβού", ex.Message)

                End Try


            End If
        End Sub

        ''' <summary>
        ''' Δημιουργεί καταχωρήσεις για την αποστολή μηνυμάτων επιβεβαίωσης
        ''' Αποστέλλει σε εξωτερικό πάροχο αρκεί να είναι ορισμένη καμπανία αποστολής
        ''' Ως παραλήπτες ορίζονται το κρατούμενο τηλέφωνο κρατουμενου η οι αντίστοιχοι του παραστατικού
        ''' 
        ''' </summary>
        ''' <remarks></remarks>
        Protected Friend Sub SendConfirmationMessages()
            Dim Model = DirectCast(Page.Datasource, Data.PersistentObjects.Model.Appointment)
            ' Only the first enabled account is used; after the notice for none, processing
            ' continues with the documents.
            Dim Account = Services.SmsClient.Helper.Accounts.FirstOrDefault(Function(i) i.Account.Enabled)
            If Object.Equals(Account, Nothing) Then
                ShowMessageBox("Ελεγχος ύπαρξης λογαριασμού", "Δεν βρέθηκε λογαριασμός")
            End If

            For Each Doc In Model.Documents

                ' Documents without a type are skipped; a type without a campaign only gives a
                ' notice and moves on.
                If Not Object.Equals(Doc.Type, Nothing) Then
                    If Object.Equals(Doc.Type.Campain, Nothing) Then
                        ShowMessageBox("Αποστολή SMS", "Δεν έχετε επιλέξει καμπάνια")
                    Else

                        Dim Snd As String = Nothing
                        Dim Phone As String = Nothing
                        ' Sms starts from the campaign text afresh for each document, so
                        ' replacements never carry over between documents.
                        Dim Sms = Doc.Type.Campain.Sms
                        Dim IncalconRet As Tuple(Of Object, Data.PersistentObjects.Model.SmsLog) = Nothing


                        ' Sender text comes from the system account or from the customer's
                        ' company, branch or collaborator; any other setting leaves it empty, and
                        ' an empty sender ends the whole loop, skipping later documents too.
                        Select Case Doc.Type.Campain.Sender
                            Case Core.General.SmsSender.System

                                Snd = Account.Account.Sender

                            Case Core.General.SmsSender.Company

                                Snd = Model.Customer.Branch.Company.SmsSender

                            Case Core.General.SmsSender.Branch
                                Snd = Model.Customer.Branch.SmsSender
                            Case Core.General.SmsSender.Collaborator
                                Snd = Model.Customer.Collaborator.SmsSender
                            Case Else
                        End Select
                        If String.IsNullOrEmpty(Snd) Then
                            Exit For
                        End If
                        ' Campain.Phones holds comma-separated numeric codes. Each is trimmed,
                        ' converted to Int16 and mapped to a Phones enum member name, and that
                        ' name is read as a customer property. A non-numeric code makes
                        ' Convert.ToInt16 throw, which reaches the catch in OnButtonClick and
                        ' skips the save.
                        Dim Parameters = Doc.Type.Campain.Phones.Split(",")
                        Dim i As Integer = 0
                        While i < Parameters.Length
                            Dim Par = Parameters(i)

                            Dim pName = System.Enum.GetName(GetType(Core.General.Phones), Convert.ToInt16(Par.Trim))
                            Dim OBj = Model.Customer.GetMemberValue(pName)
                            ' A value is kept only as a 10-digit number starting 69 or a 12-digit
                            ' number starting 3069, for example 6912345678 or 306912345678.
                            If Not String.IsNullOrEmpty(OBj) AndAlso (OBj.StartsWith("69") AndAlso
                                        IsNumeric(OBj) AndAlso OBj.Length = 10 Or
                                        OBj.StartsWith("3069") AndAlso IsNumeric(OBj) AndAlso OBj.Length = 12) Then

                                ' Phone starts as Nothing, so two valid numbers give
                                ' ',6912345678,306912345678'; this comma-led form is what is
                                ' passed to Send.
                                Phone = String.Format("{0},{1}", Phone, OBj)

                            End If
                            i += 1
                        End While
                        ' Counts the numbers actually collected; with none, the loop ends for all
                        ' remaining documents.
                        If Object.Equals(Phone, Nothing) OrElse Phone.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries).Count = 0 Then
                            ShowMessageBox("Αποστολη μηνύματος επιβεβαίωσης", "Δεν βρέθηκαν κινητά τηλέφωνα ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit For
                        End If
                        Dim Title As String = Nothing
                        ' For any other document class Title stays Nothing, and String.Replace
                        ' with Nothing removes @TYPE from the text.
                        Select Case Doc.Document.ClassInfo.FullName
                            Case "NortaVan.Data.PersistentObjects.Model.Receipt"
                                Title = "ΠΑΡΑΛΑΒΗ"
                            Case "NortaVan.Data.PersistentObjects.Model.Delivery"
                                Title = "ΠΑΡΑΔΟΣΗ"
                        End Select

                        'Αποστολή μέσω του παρόχου
                        If Model.Session.IsNewObject(Model) AndAlso Doc.Type.SendOnInsert Then

                            ' A new appointment whose type lacks SendOnInsert falls through to the
                            ' SendOnUpdate check below.
                            Try
                                ' The date uses the current culture's day and month names in upper
                                ' case; times are 24-hour HH:mm.
                                Sms = Sms.Replace("@ACTION", "ΚΑΤΑΧΩΡΗΘΕΙ")
                                Sms = Sms.Replace("@TYPE", Title)
                                Sms = Sms.Replace("@DATE", Model.DoDate.ToString("dddd dd MMMM").ToUpper)
                                Sms = Sms.Replace("@START", Model.Start.ToString("HH:mm"))
                                Sms = Sms.Replace("@END", Model.Finish.ToString("HH:mm"))
                                Sms = Sms.Replace("@FULLNAME", Model.Customer.FullName)
                                Sms = Sms.Replace("@ADDRESS", Model.Customer.Address)
                                Sms = Sms.Replace("@REGION", Model.Customer.Region.DESCRIPTION)
                                Sms = Sms.Replace("@REMARKS", Model.Description)
                                Sms = Sms.Replace("@BRANCH", Model.Customer.Branch.Phone)
                                Sms = Sms.Replace("@WWW", Model.Customer.Branch.Company.WebSite)
                                Sms = Sms.Replace("@EMAIL", Model.Customer.Branch.Company.MainMail)

                                IncalconRet = Account.Send(Model.Session,
                                                       Snd,
                                                       Phone,
                                                       Sms,
                                                           Sms,
                                                       False,
                                                       Nothing)
                            Catch ex As Exception
                                ShowMessageBox("Αποστολη μηνύματος επιβεβαίωσης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        ElseIf Doc.Type.SendOnUpdate Then
                            Try
                                ' Same substitution as the insert branch except for the @ACTION
                                ' wording.
                                Sms = Sms.Replace("@ACTION", "ΤΡΟΠΟΠΟΙΗΘΕΙ")
                                Sms = Sms.Replace("@TYPE", Title)
                                Sms = Sms.Replace("@DATE", Model.DoDate.ToString("dddd dd MMMM").ToUpper)
                                Sms = Sms.Replace("@START", Model.Start.ToString("HH:mm"))
                                Sms = Sms.Replace("@END", Model.Finish.ToString("HH:mm"))
                                Sms = Sms.Replace("@FULLNAME", Model.Customer.FullName)
                                Sms = Sms.Replace("@ADDRESS", Model.Customer.Address)
                                Sms = Sms.Replace("@REGION", Model.Customer.Region.DESCRIPTION)
                                Sms = Sms.Replace("@REMARKS", Model.Description)
                                Sms = Sms.Replace("@BRANCH", Model.Customer.Branch.Phone)
                                Sms = Sms.Replace("@WWW", Model.Customer.Branch.Company.WebSite)
                                Sms = Sms.Replace("@EMAIL", Model.Customer.Branch.Company.MainMail)
                                IncalconRet = Account.Send(Model.Session,
                                                     Snd,
                                                     Phone,
                                                     Sms,
                                                         Sms,
                                                     False,
                                                     Nothing)
                            Catch ex As Exception
                                ShowMessageBox("Αποστολη μηνύματος επιβεβαίωσης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            End Try

                        End If
                        'Δέσμευση (δεν είναι απαραίτητο αλλά για να μπορούμε να τροποποιήσουμε αφού δεν θα έρθει αναφορά)
                        Try
                            ' Customer and Account are reloaded by key through the appointment's
                            ' session so the new record references objects of that same session.
                            With New Data.PersistentObjects.Model.SmsMessage(Model.Session)
                                .Customer = DirectCast(Model.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Customer), Model.Customer.OID), Data.PersistentObjects.Model.Customer)
                                .Account = DirectCast(Model.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.SmsAccount), Account.Account.OID), Data.PersistentObjects.Model.SmsAccount)
                                ' Substring(1) drops the leading comma, so
                                ' ',6912345678,306912345678' is stored as
                                ' '6912345678,306912345678'.
                                .Phone = Phone.Substring(1, Phone.Length - 1)
                                .Content = Sms
                                ' Item1 of the tuple returned by Send becomes the message ID.
                                .MessageID = IncalconRet.Item1
                                .SendDay = Date.Now()
                                ' New records start as Pending, stamped with the local time of
                                ' creation.
                                .Status = Core.General.SmsMsgStatus.Pending
                                .Sender = Snd
                            End With
                        Catch ex As Exception
                            ShowMessageBox("Αποστολη μηνύματος επιβεβαίωσης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                End If
            Next


        End Sub

    End Class
End Namespace
