Imports DevExpress.Xpo
Imports NortaVan.Core.General

''' <summary>
''' The template SMS that the routes screen (017 sg_Routes) sends to the customers of the chosen appointments.
''' </summary>
Partial Public Class Appointment

    ''' <summary>
    ''' Stores a waiting AppMessage of this appointment for its customer, built from template: the customer's mobile
    ''' numbers of the kinds in template.Phones, the Sms text with the appointment's fields in place of its @ words,
    ''' and the sender that template.Sender picks (Nothing leaves the account's own). The message is committed in its
    ''' own unit of work, where the sending (017 SafeOperation.Delivery) finds it; a customer with no mobile number
    ''' gets none. A template copy made for this send (a new object of its session) is dropped with its query.
    ''' </summary>
    Public Sub SendSMS(template As MessageTemplate, user As User)
        Dim phone As String = Nothing
        For Each kind In If(template.Phones, CStr(CShort(Phones.MobilePhone))).Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim number = CStr(Customer.GetMemberValue(System.Enum.GetName(GetType(Phones), Convert.ToInt16(kind.Trim))))
            If Not String.IsNullOrEmpty(number) AndAlso IsNumeric(number) AndAlso
                    (number.StartsWith("69") AndAlso number.Length = 10 OrElse number.StartsWith("3069") AndAlso number.Length = 12) Then
                phone = If(phone Is Nothing, number, phone & "," & number)
            End If
        Next

        If phone IsNot Nothing Then
            Dim sms = If(template.Sms, "").Replace("@DATE", DoDate.ToString("dddd dd MMMM").ToUpper).
                Replace("@START", Start.ToString("HH:mm")).
                Replace("@END", Finish.ToString("HH:mm")).
                Replace("@FULLNAME", Customer.FullName).
                Replace("@ADDRESS", Customer.Address).
                Replace("@REGION", Customer.Region?.DESCRIPTION).
                Replace("@REMARKS", Description).
                Replace("@BRANCH", Customer.Branch?.Phone).
                Replace("@WWW", Customer.Branch?.Company?.WebSite).
                Replace("@EMAIL", Customer.Branch?.Company?.MainMail)
            Dim sender As String = Nothing
            Select Case template.Sender
                Case SmsSender.Company, SmsSender.Eteria
                    sender = Customer.Branch?.Company?.SmsSender
                Case SmsSender.Branch
                    sender = Customer.Branch?.SmsSender
                Case SmsSender.Collaborator
                    sender = Customer.Collaborator?.SmsSender
            End Select

            Using uow As New UnitOfWork(Session.DataLayer)
                Dim message As New AppMessage(uow) With {
                    .Appointment = uow.GetObjectByKey(Of Appointment)(OID),
                    .Customer = uow.GetObjectByKey(Of Customer)(Customer.OID),
                    .Phone = phone,
                    .Content = sms,
                    .vContent = template.Viber,
                    .Sender = sender,
                    .SendDay = Date.Now,
                    .Status = SmsMsgStatus.Waiting}
                If user IsNot Nothing Then message.CreatedBy = user.Name
                uow.CommitChanges()
            End Using
        End If

        If template.Session.IsNewObject(template) Then
            If template.Query IsNot Nothing AndAlso template.Session.IsNewObject(template.Query) Then template.Query.Delete()
            template.Delete()
        End If
    End Sub

End Class
