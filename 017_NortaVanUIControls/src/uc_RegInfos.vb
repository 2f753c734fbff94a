' Registers a copy of the application with an activation web service when the register button is
' clicked. The form fields are put into a query string and sent by HTTP GET. The reply is parsed
' as XML, and its text value is treated as a status code. An invalid-email code shows a warning.
' An existing-account code asks whether to send the account code and, on OK, makes a second call.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Public Class uc_RegInfos

    Private Const ErrorCaption As String = "Δήλωση αντιγράφου εφαρμογής"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub dx_btn_register_Click(sender As System.Object, e As System.EventArgs) Handles dx_btn_register.Click

        Dim _url As String = "http://localhost/Support/activation.asmx"

        ' Each text field is URL-encoded so spaces, ampersands or Greek letters cannot break the
        ' query; the two check box values are converted to integers for regn and regs.
        Dim _uri As String = String.Format("{0}/Register?Company={1}&LastName={2}&FirstName={3}&mail={4}&web={5}&phone={6}&mobile={7}&regn={8}&regs={9}",
                                           _url, WebUtility.UrlEncode(dx_te_Company.Text), WebUtility.UrlEncode(dx_te_lastname.Text), WebUtility.UrlEncode(dx_te_firstname.Text),
                                           WebUtility.UrlEncode(dx_te_mail.Text), WebUtility.UrlEncode(dx_te_www.Text), WebUtility.UrlEncode(dx_te_phone.Text), WebUtility.UrlEncode(dx_te_mobile.Text),
                                           CInt(CheckEdit1.EditValue),
                                           CInt(CheckEdit2.EditValue))

        Dim _client As New WebClient() With {.Encoding = Encoding.UTF8}
        Dim _content As String = _client.DownloadString(_uri)

        ' XElement.Parse throws on a body that is not XML; Value joins all text under the root, so
        ' a reply of <string>ERR:00</string> yields "ERR:00".
        Dim _xdoc As XElement = XElement.Parse(_content)

        Select Case _xdoc.Value
            Case "ERR:00"
                UiHelper.ShowMessageBox(ErrorCaption, _
                                    "Η διεύθυνση ηλεκτρονικής αλληλογραφίας δεν είναι έγκυρη",
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Case "ERR:99"

                Dim _request As String = String.Format("{0}{1}{2}",
                                                       "Υπάρχει ήδη ένας λογαριασμός με αυτήν την διεύθυνση ηλεκτρονικού ταχυδρομείου",
                                                       vbLf,
                                                       "Θέλετε να αποσταλεί ο κωδικός του λογιαριασμού σας στην διεύθυνση ηλεκτρονικού ταχυδρομείου που εχετε δηλώσει ?")

                Dim _rc As DialogResult = UiHelper.ShowMessageBox(ErrorCaption, _request, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)


                If _rc = Windows.Forms.DialogResult.OK Then
                    ' Reuses the same client and sends only the mail field to look up the existing
                    ' account.
                    Dim _uri2 As String = String.Format("{0}/GetMyAccountID?Mail={1}", _url, WebUtility.UrlEncode(dx_te_mail.Text))
                    _content = _client.DownloadString(_uri2)
                    _xdoc = XElement.Parse(_content)
                    UiHelper.ShowMessageBox("Ανάκτηση κωδικού πελάτη", _xdoc.Value, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            ' Any other reply, including success, shows nothing.
            Case Else

        End Select


        Dim _encoding As System.Text.Encoding = Encoding.UTF8

    End Sub

End Class
