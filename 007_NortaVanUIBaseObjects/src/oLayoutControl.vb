' Layout control that starts with end-user customization turned off. When the customization form
' closes inside an oRecordEditor, it asks whether to save a modified layout to that editor's
' LayoutFile. Restore loads a per-parent XML layout from Layouts\Forms\Landscape\CustomEditors
' beside the executing assembly, and writes the current layout there the first time.
' ShowCustomization sets the customization form to a fixed size, positions it from the first open
' form's size and brings it to the front.
Imports DevExpress.Utils
Imports DevExpress.Utils.Layout
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraLayout.Utils
Imports System.IO
Imports System.Xml

Public Class oLayoutControl
    Inherits DevExpress.XtraLayout.LayoutControl

    ''' <summary>
    ''' Directory of the executing assembly, computed once and shared by all instances; Restore
    ''' builds its layout paths under it.
    ''' </summary>
    Private Shared Path As String = New FileInfo(System.Reflection.Assembly.GetExecutingAssembly().Location).DirectoryName

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' With AllowCustomization False, end users cannot start customizing from the control's
        ' context menu.
        MyBase.AllowCustomization = False


        Me.Root.AllowHide = False


        OptionsView.HighlightFocusedItem = True
        With OptionsSerialization
            ' On restore, items that are in the XML but not in the current control are dropped
            ' instead of being recreated.
            .DiscardOldItems = True
        End With

        With OptionsFocus
            .MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.AcrossThenDown
        End With

        With OptionsItemText
            .TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        End With

        OptionsCustomizationForm.ShowPropertyGrid = True
    End Sub

    Private Sub oLayoutControl_HideCustomization(sender As Object, e As EventArgs) Handles Me.HideCustomization

        ' The save target is the host editor's LayoutFile, so only a direct oRecordEditor parent
        ' gets the prompt; under any other parent, closing customization saves nothing.
        If (TypeOf Me.Parent Is oRecordEditor) Then
            If MyBase.IsModified Then
                Dim Question As String = "Η εμφάνιση έχει αλλάξει . Θέλετε να αποθηκεύσετε τις αλλαγές ? "
                Dim Caption As String = "Αποθήκευση εμφάνισης"
                If UIHelper.ShowMessageBox(Caption, Question, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    SaveLayoutToXml(DirectCast(Me.Parent, oRecordEditor).LayoutFile)
                End If
            End If
        End If

    End Sub


    Private Sub oLayoutControl_ShowCustomization(sender As Object, e As EventArgs) Handles MyBase.ShowCustomization
        Dim LayoutControl As oLayoutControl = CType(sender, oLayoutControl)
        Try
            If Not Object.Equals(LayoutControl.CustomizationForm, Nothing) Then
                With LayoutControl
                    .OptionsCustomizationForm.ShowPropertyGrid = True

                    .CustomizationMode = DevExpress.XtraLayout.CustomizationModes.Default
                    .OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.All
                    Dim Width As Integer = 710
                    Dim Height As Integer = 620
                    ' The size of OpenForms(0), the first form the application opened, serves as
                    ' the frame for the centring arithmetic below.
                    Dim size As Size = System.Windows.Forms.Application.OpenForms(0).Size
                    With .CustomizationForm
                        .StartPosition = FormStartPosition.CenterScreen
                        .Size = New System.Drawing.Size(Width, Height)
                        ' For a 1280x800 first form this gives (640-355, 400-310) = (285, 90).
                        ' These are screen coordinates, so they match that form's centre only when
                        ' the form sits at the screen origin.
                        .Location = New System.Drawing.Point((size.Width / 2) - (Width / 2), (size.Height / 2) - (Height / 2))
                        .TopMost = True
                        .AutoScaleMode = AutoScaleMode.Dpi
                        .BringToFront()
                        .Show()
                        .Activate()
                    End With
                End With
            End If
        Catch ex As Exception
            Throw ex
        Finally
        End Try
    End Sub

    Public Sub Restore()
        ' A parent named CustomerEditor gives <assembly
        ' dir>\Layouts\Forms\Landscape\CustomEditors\CustomerEditor.xml, so Parent must be set
        ' before this is called.
        Dim LayoutFile As String = String.Format("{0}\Layouts\Forms\Landscape\CustomEditors\{1}.xml", Path, MyBase.Parent.Name)
        Dim Info As FileInfo = New FileInfo(LayoutFile)
        If Info.Exists Then
            RestoreLayoutFromXml(LayoutFile)
        Else
            ' With no file yet, the current layout is written out, so later calls find a file to
            ' restore.
            SaveLayoutToXml(LayoutFile)
        End If
    End Sub

End Class
