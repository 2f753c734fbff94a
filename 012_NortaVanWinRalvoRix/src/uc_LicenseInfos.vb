' A user control that shows licence text and asks a web service for an activation key. Assign must
' run first, because it stores the application and feature codes that ReceiveKey sends with the
' email, major version and machine text. The password box's button toggles masking. Translate
' turns server "ERR:nn" codes into Greek messages for the user.
Imports System.Text
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports NortaVan.UI.BaseObjects
Imports System.Net
Imports NortaVan.Core.General

Public Class uc_LicenseInfos
    Inherits oXtraUserControl

    ''' <summary>
    ''' Written only by Assign and read by ReceiveKey, which converts each to Short when it builds
    ''' the query string.
    ''' </summary>
    Private mApplication As Apps
    Private mFeature As Feature

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Overloads hides any base Assign that has the same signature, so callers holding this type
    ''' reach this version.
    ''' </summary>
    Protected Friend Overloads Sub Assign(ByVal Application As Apps, ByVal feature As Feature)
        mApplication = Application
        mFeature = feature
    End Sub

    ''' <summary>
    ''' Write-only, so the control never reads back the shown text; setting it just replaces the
    ''' message item's caption.
    ''' </summary>
    Public WriteOnly Property Infos() As String
        Set(ByVal value As String)
            MessageItem.Text = value
        End Set
    End Property

    Private Sub dx_btn_activateMouse_down(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub Activate(ByVal Application As Apps, ByVal feature As Feature)

    End Sub

    ''' <summary>
    ''' Character 8226 is the bullet. Masking off is stored as Nothing, which is Chr(0) for a Char.
    ''' Any other mask character matches neither branch and is left unchanged. Refresh repaints the
    ''' editor straight away.
    ''' </summary>
    Private Sub dx_te_password_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles PasswordEdit.ButtonClick
        If PasswordEdit.Properties.PasswordChar = Nothing Then
            PasswordEdit.Properties.PasswordChar = Convert.ToChar(8226)
        ElseIf PasswordEdit.Properties.PasswordChar = Convert.ToChar(8226) Then
            PasswordEdit.Properties.PasswordChar = Nothing
        End If
        PasswordEdit.Refresh()
    End Sub

    Private Sub dx_te_key_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ActivationKeyEdit.ButtonClick

        Dim Key As String = ReceiveKey()

    End Sub

    ''' <summary>
    ''' Sends one HTTP GET and parses the reply as XML. On success it returns the root's Value,
    ''' which joins all descendant text. On any failure it shows the error and returns Nothing.
    ''' </summary>
    Private Function ReceiveKey() As String

        Dim Key As String = Nothing
        Dim sTempString As String = Nothing
        Dim rootElem As XElement = Nothing

        Try

            Dim Service As String = "http://activation.example/Support/activation.asmx"
            ' For example, with codes 3 and 1 and major version 2, this gives
            ' ".../ActivateApp?Application=3&Feature=1&Version=2&email=…&MachineID=…". The email
            ' and machine text are inserted as typed.
            Dim sQuery As String = String.Format("{0}/ActivateApp?Application={1}&Feature={2}&Version={3}&email={4}&MachineID={5}", _
                                                  Service, _
                                                  CShort(mApplication), _
                                                  CShort(mFeature), _
                                                  My.Application.Info.Version.Major, _
                                                  EmailEdit.Text, _
                                                  KeyItem.Text)

            Dim Webreq As New System.Net.WebClient()
            ' The reply is decoded as UTF-8, so non-ASCII text in it survives.
            Webreq.Encoding = Encoding.UTF8
            sTempString = Webreq.DownloadString(sQuery)
            rootElem = XElement.Parse(sTempString)
        Catch ex As Exception
            ' A network fault, an HTTP error status or malformed XML all end up here.
            UiHelper.ShowMessageBox("Λήψη κλειδιού ενεργοποίησης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Key
        End Try


        ' XElement.Parse either returns an element or throws, so this test only matters if parsing
        ' was skipped.
        If Not Object.Equals(rootElem, Nothing) Then
            Key = rootElem.Value
        End If

        Return Key

    End Function

    ''' <summary>
    ''' The codes fall into groups by tens. Any string that isn't listed is returned unchanged, so
    ''' "ERR:31" gives the device-not-activated text while "ABC" comes back as "ABC".
    ''' </summary>
    Private Function Translate(ByVal sMesg As String) As String

        Select Case sMesg
            Case "ERR:00" : Return "Ο ΚΩΔΙΚΟΣ ΕΦΑΡΜΟΓΗΣ ΔΕΝ ΕΙΝΑΙ ΣΩΣΤΟΣ"
            Case "ERR:01" : Return "Ο ΚΩΔΙΚΟΣ ΚΥΚΛΩΜΑΤΟΣ ΔΕΝ ΕΙΝΑΙ ΣΩΣΤΟΣ"
            Case "ERR:02" : Return "Η ΕΚΔΟΣΗ ΔΕΝ ΕΙΝΑΙ ΣΩΣΤΗ"
            Case "ERR:03" : Return "Ο ΛΟΓΑΡΙΑΣΜΟΣ ΗΛΕΚΤΡΟΝΙΚΟΥ ΤΑΧΥΔΡΟΜΕΙΟΥ ΔΕΝ ΕΙΝΑΙ ΣΩΣΤΟΣ"
            Case "ERR:04" : Return "Η ΤΑΥΤΟΤΗΤΑ ΥΠΟΛΟΓΙΣΤΗ ΔΕΝ ΕΙΝΑΙ ΣΩΣΤΗ"

            Case "ERR:10" : Return "Ο λογαριασμός ηλεκτρονικού ταχυδρομείου που πληκτρολογήσατε " & _
                                   "δεν είναι καταχωρημένο . Θέλετε να καταχωρηθεί ?"

            Case "ERR:11" : Return "Ο λογαριασμός δεν είναι ενεργός . Παρακαλώ ελέγξτε το λογαριασμό του ηλεκτρονικού ταχυδρομείου σας " & _
                                   "ή επικοινωνήστε με τον κατασκευαστή"
            Case "ERR:12" : Return "Ο λογαριασμός είναι μπλοκαρισμένος . Παρακαλώ επικοινωνήστε με τον κατασκευαστή ."

            Case "ERR:20" : Return "ΔΕΝ ΗΤΑΝ ΔΥΝΑΤΗ Η ΔΗΜΙΟΥΡΓΙΑ ΛΟΓΑΡΙΑΣΜΟΥ"
            Case "ERR:21" : Return "ΔΕΝ ΗΤΑΝ ΔΥΝΑΤΗ Η ΚΑΤΑΧΩΡΗΣΗ ΤΗΣ ΣΥΣΚΕΥΗΣ"
            Case "ERR:22" : Return "ΔΕΝ ΗΤΑΝ ΔΥΝΑΤΗ Η ΚΑΤΑΧΩΡΗΣΗ ΤΗΣ ΕΝΕΡΓΟΠΟΙΗΣΗΣ"

            Case "ERR:30" : Return "Αυτός ο υπολογιστής είναι καταχωρημένος σε άλλον λογαριασμό . Παρακαλώ πληκτρολογήστε " & _
                                   "τον λογαριασμό ηλεκτρονικού ταχυδρομείου που είχατε καταχωρήσει κατά την αρχική ενεργοποίηση ."
            Case "ERR:31" : Return "Η συσκευή δεν έχει ενεργοποιηθεί ."
            Case "ERR:99" : Return "ΑΓΝΩΣΤΟ ΣΦΑΛΜΑ . Παρακαλώ επικοινωνήστε με τον κατασκευαστή ."
            Case Else
                Return sMesg
        End Select

    End Function

    Private Sub dx_hllc_Extend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateButton.Click

    End Sub
End Class
