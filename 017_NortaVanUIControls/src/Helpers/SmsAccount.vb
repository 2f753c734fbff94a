' Wires the API key field's button in the SMS account editor so that it fetches a key from the SMS
' service. A click looks up the service-side account wrapper in the shared Helper.Accounts list by
' the record's OID, creating and registering one if none exists. Only for the Smsonline provider
' is the wrapper asked for a key by its user name, and the record's ApiKey is set with it. Any
' other provider gets a message box saying retrieval is not supported.
Imports DevExpress.XtraBars.Docking2010.Views
Imports NortaVan.Core.General
Imports NortaVan.Core.General.Extentions
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Services.SmsClient
Imports NortaVan.UI.BaseObjects
Imports rEditor = NortaVan.UI.BaseObjects.oRecordEditor
Imports cEditor = NortaVan.UI.BaseObjects.oCheckedComboBoxEdit
Imports sEditor = NortaVan.UI.BaseObjects.oImageComboBoxEdit

Namespace Helpers

    <oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.SmsAccount))>
    Public Class SmsAccount

        Inherits RecordEditorHelper

        ''' <summary>
        ''' Looked up by control name in the editor layout on every read, so the layout must hold a
        ''' control named exactly this.
        ''' </summary>
        Private ReadOnly Property ApiKey As oButtonEdit
            Get
                Return Editor.LayoutControl.Controls("SmsAccounts_ApiKey")
            End Get
        End Property

        Public Sub New(Editor As oRecordEditor)
            MyBase.New(Editor)
            ' Registered once per helper instance, when the helper is constructed for an editor.
            AddHandler ApiKey.ButtonClick, AddressOf ApiKey_ButtonClick
        End Sub


        Private Sub ApiKey_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
            Dim oSMSAccount As NortaVan.Data.PersistentObjects.Model.SmsAccount = Editor.Datasource

            ' Matching on OID rather than object identity lets repeated clicks for the same record
            ' reuse one wrapper.
            Dim iSMSAccount = NortaVan.Services.SmsClient.Helper.Accounts.Where(Function(a) a.Account.OID = oSMSAccount.OID).Select(Function(a) a).FirstOrDefault
            If Object.Equals(iSMSAccount, Nothing) Then
                iSMSAccount = New NortaVan.Services.SmsClient.iSmsAccount(oSMSAccount)
                ' Adding the new wrapper to the shared list means the next click finds it instead
                ' of creating another.
                NortaVan.Services.SmsClient.Helper.Accounts.Add(iSMSAccount)
            End If

            If oSMSAccount.Provider = SmsProvider.Smsonline Then
                Dim key = iSMSAccount.GetApiKey(iSMSAccount.UserName)
                ' When no key comes back, the record's existing ApiKey is left as it was.
                If Not Object.Equals(key, Nothing) Then
                    oSMSAccount.ApiKey = key.ToString

                End If

            Else
                UiHelper.ShowMessageBox("Ανάκτηση κλειδιού", "Δεν υποστηρίζεται . Επικοινωνήστε με τον κατασκευαστή .")
            End If


        End Sub

    End Class
End Namespace
