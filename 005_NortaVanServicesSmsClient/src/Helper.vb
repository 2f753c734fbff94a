' Keeps a shared, lazily filled cache of enabled SMS accounts and uses it to refresh one message's
' delivery status. CheckDelivery finds the cached wrapper for the message's account, asks it for
' that message ID's status, writes the status onto the message and reports whether it is
' Delivered.
Imports System.Linq
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Collections.Generic
Imports NortaVan.Core.General
Imports DevExpress.Xpo


Public Class SendSmsException
    Inherits ApplicationException

    Public Sub New(Response As String)
        MyBase.New(Response)
    End Sub

End Class

Public Class CheckSmsException
    Inherits ApplicationException

    Public Sub New(Response As String)
        MyBase.New(Response)
    End Sub

End Class



Public Class Helper


    Private Shared _Accounts As List(Of iSmsAccount)
    Public Shared ReadOnly Property Accounts As List(Of iSmsAccount)
        Get
            ' The list is filled on first read only; nothing in this class clears _Accounts, so
            ' accounts enabled or disabled later are not seen.
            If Object.Equals(_Accounts, Nothing) Then

                _Accounts = New List(Of iSmsAccount)

                Dim q = From a In New XPQuery(Of Data.PersistentObjects.Model.SmsAccount)(Data.Controler.dbHelper.NewUnitOfWork) Where a.Enabled = True

                For Each acc In q
                    Dim acWrapper = New iSmsAccount(acc)
                    _Accounts.Add(acWrapper)
                Next
            End If

            Return _Accounts

        End Get
    End Property


    Public Shared Function CheckDelivery(Message As SmsMessage) As Boolean

        Dim check As Boolean = False

        ' The message's account must be among the cached enabled accounts, or sm is Nothing here.
        Dim sm = (From m In Accounts Where m.Account.OID = Message.Account.OID Select m).FirstOrDefault
        Dim results = sm.Check(sm.Account.Provider, Message.MessageID)
        Message.Status = results.Status
        check = results.Status = SmsMsgStatus.Delivered

        Return check

    End Function

End Class
