' A DevExpress ButtonEdit bound to one XPO member, whose look and buttons are set up from that
' member's metadata attributes. The constructor reads the oColumnRole attribute once to choose the
' mask, font, text-edit style and button set, then applies read-only rules from the owning class's
' oEntryMethod and the member's own oFieldEntryMethod. The ButtonClick handler reads the role
' again and dispatches first on button kind, then on role: it browses for folders or files, reads
' files into byte arrays, clears the value, toggles password masking, or opens a report designer
' whose saved bytes come back into EditValue. GetFieldFilter supplies the file-dialog filters for
' each role.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Imports NortaVan.Core
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.PersistentObjects.BaseObjects
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UserDesigner
Imports System.IO

Public Class oButtonEdit
    Inherits ButtonEdit

    ''' <summary>
    ''' Set only in the constructor. Every role lookup, in the constructor and in the click handler,
    ''' re-reads attributes from this member.
    ''' </summary>
    Protected _field As DevExpress.Xpo.Metadata.XPMemberInfo

#Region "Properties"
    Public ReadOnly Property Field As DevExpress.Xpo.Metadata.XPMemberInfo
        Get
            Return _field
        End Get
    End Property
    ''' <summary>
    ''' A public field that nothing in this class reads or writes.
    ''' </summary>
    Public OriginalValue As Object
#End Region

    Public Sub New(ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo)

        _field = Field

        ' Name comes from UIHelper.FieldName, while Tag keeps the raw member name, so callers can
        ' look the control up by either.
        Me.Name = UIHelper.FieldName(Field)
        ' Pressing Enter moves focus to the next control instead of staying in this editor.
        Me.EnterMoveNextControl = True
        Me.Tag = Field.Name
        ' Minimum and maximum heights are equal, so the height is pinned at 38 px. A width of 0
        ' leaves the width unconstrained.
        Me.MinimumSize = New System.Drawing.Size(0, 38)
        Me.MaximumSize = New System.Drawing.Size(0, 38)
        Dim BaseFont As System.Drawing.Font = DevExpress.Utils.AppearanceObject.DefaultFont
        ' Starts from the DevExpress default font, 7 points larger and bold. A base size of 8.25
        ' gives 15.25. The file and password roles below reset their appearance font back to the
        ' base size.
        Me.Font = New System.Drawing.Font(BaseFont.FontFamily, BaseFont.Size + 7, System.Drawing.FontStyle.Bold)

        ' Together with Buffered mode, EditValueChanged is raised once edits pause for 1000 ms,
        ' not on every keystroke.
        Me.Properties.EditValueChangedDelay = 1000
        Me.Properties.EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered

        '********************** Αν ανήκει στα κουμπιά
        Properties.Buttons.Clear()
        ' Buttons were cleared just before this. A member with no oColumnRole, or with a role not
        ' listed below, ends up with no buttons at all.
        If Not Field.FindAttributeInfo(GetType(oColumnRole)) Is Nothing Then
            Select Case CType(Field.FindAttributeInfo(GetType(oColumnRole)), oColumnRole).Value
                Case FieldRole.Non_Editable,
                    FieldRole.Non_Editableview

                    Me.Properties.ReadOnly = True
                    Me.TabStop = False
                    ' Copies the normal appearance into the disabled appearance so both states
                    ' render the same.
                    Me.Properties.AppearanceDisabled.Assign(Me.Properties.Appearance)

                Case FieldRole.Telephone1
                    Me.Properties.Mask.UseMaskAsDisplayFormat = True
                    ' SaveLiteral False keeps the dashes out of the stored value, so only the
                    ' typed digits are saved.
                    Me.Properties.Mask.SaveLiteral = False
                    Me.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
                    ' Ten digits in groups of 3-2-2-3, and the first digit must be 2 to 9. For
                    ' example, the stored value 2101234567 displays as 210-12-34-567.
                    Me.Properties.Mask.EditMask = "[2-9]\d{2}-\d{2}-\d{2}-\d{3}"

                    Me.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                Case FieldRole.Integer
                    Me.Properties.Mask.UseMaskAsDisplayFormat = True
                    Me.Properties.Mask.SaveLiteral = False
                    Me.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    ' Numeric mask in percent format with two decimals, used because
                    ' UseMaskAsDisplayFormat also applies it to display.
                    Me.Properties.Mask.EditMask = "P2"

                    Me.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

                Case FieldRole.Money
                    Me.Properties.Mask.UseMaskAsDisplayFormat = True
                    Me.Properties.Mask.SaveLiteral = False
                    Me.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    ' Fixed two decimals with group separators. With a comma separator, 1234.5
                    ' displays as 1,234.50.
                    Me.Properties.Mask.EditMask = "n2"
                    Me.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    ' The click handler's Glyph branch has no Money case, so clicking this button
                    ' changes nothing in this class.
                    Me.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, Resources.Images.ButtonImages.Edit, Nothing))

                Case FieldRole.Digits
                    Me.Properties.Mask.UseMaskAsDisplayFormat = True
                    Me.Properties.Mask.SaveLiteral = False
                    Me.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    Me.Properties.Mask.EditMask = "C"
                    Me.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center


                Case FieldRole.OpenFileField, FieldRole.OpenFolder
                    With Me.Properties
                        .Appearance.Font = New System.Drawing.Font(BaseFont.FontFamily, BaseFont.Size, System.Drawing.FontStyle.Regular)
                        .Appearance.Options.UseFont = True
                        ' With the text editor hidden, the value can change only through the
                        ' buttons. EllipsisPath shortens long paths in the middle so the file name
                        ' stays visible.
                        .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
                        .Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Ellipsis))
                    End With

                Case FieldRole.OpenVoiceFileRole, FieldRole.SaveReportFile
                    With Me.Properties
                        .Appearance.Font = New System.Drawing.Font(BaseFont.FontFamily, BaseFont.Size, System.Drawing.FontStyle.Regular)
                        .Appearance.Options.UseFont = True
                        .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                        .Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
                        ' The click handler only handles the Delete button of this pair, which
                        ' sets EditValue to Nothing.
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Up))
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Delete))
                    End With

                Case FieldRole.OpenReportFile, FieldRole.OpenLayoutFile
                    With Me.Properties
                        .Appearance.Font = New System.Drawing.Font(BaseFont.FontFamily, BaseFont.Size, System.Drawing.FontStyle.Regular)
                        .Appearance.Options.UseFont = True
                        .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
                        .Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Glyph, Resources.Images.ButtonImages.Open, Nothing))
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Glyph, Resources.Images.ButtonImages.Clear, Nothing))
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Glyph, Resources.Images.ButtonImages.Design, Nothing))

                        ' All three buttons are of kind Glyph, so these tags are the only way the
                        ' click handler can tell them apart.
                        .Buttons(0).Tag = Buttons.OpenFile
                        .Buttons(1).Tag = Buttons.Clear
                        .Buttons(2).Tag = Buttons.Edit

                    End With


                Case FieldRole.Finder
                    With Me.Properties
                        .Appearance.Font = New System.Drawing.Font(BaseFont.FontFamily, BaseFont.Size, System.Drawing.FontStyle.Regular)
                        .Appearance.Options.UseFont = True
                        .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                        .Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Glyph, Resources.Images.ButtonImages.Find, Nothing))
                    End With

                Case FieldRole.ExportedFileRole
                    With Me.Properties
                        .Appearance.Font = New System.Drawing.Font(BaseFont.FontFamily, BaseFont.Size, System.Drawing.FontStyle.Regular)
                        .Appearance.Options.UseFont = True
                        .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
                        .Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Glyph, Resources.Images.ButtonImages.Recurrence, Nothing))
                    End With

                Case FieldRole.Voice
                    With Me.Properties
                        .Appearance.Font = New System.Drawing.Font(BaseFont.FontFamily, BaseFont.Size, System.Drawing.FontStyle.Regular)
                        .Appearance.Options.UseFont = True
                        .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
                        .Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Glyph, Resources.Images.ButtonImages.Reminder, Nothing))
                    End With

                Case FieldRole.OpenUriRole, FieldRole.SaveUriRole

                    With Me.Properties
                        .Appearance.Font = New System.Drawing.Font(BaseFont.FontFamily, BaseFont.Size, System.Drawing.FontStyle.Regular)
                        .Appearance.Options.UseFont = True
                        .TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                        .Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Glyph, Resources.Images.ButtonImages.Download, Nothing))
                    End With

                Case FieldRole.Password
                    With Me.Properties
                        ' The text starts masked. Button 0 is the single glyph added here, because
                        ' the collection was cleared earlier.
                        .UseSystemPasswordChar = True
                        .Appearance.Font = New System.Drawing.Font(BaseFont.FontFamily, BaseFont.Size, System.Drawing.FontStyle.Regular)
                        .Appearance.Options.UseFont = True
                        .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Glyph))
                    End With
                    Me.Properties.Buttons(0).ImageOptions.Image = Resources.Images.ButtonImages.ShowPass
            End Select

        End If
        '*******************Αν υπάγεται σε καποια γενικη πολιτικη πεδίων

        Dim OwnerEntryMethod As oEntryMethod = Field.Owner.FindAttributeInfo(GetType(oEntryMethod))
        If Object.Equals(OwnerEntryMethod, Nothing) = False AndAlso OwnerEntryMethod.Value = EntryMethod.Immediately Then

            ' A class-level Immediately entry method makes every member of that class read-only.
            Me.ReadOnly = True
        ElseIf Object.Equals(OwnerEntryMethod, Nothing) = False AndAlso OwnerEntryMethod.Value = EntryMethod.StaticListOnly Then
        End If

        'Αν είναι μόνο προς ανάγνωση
        Dim EntryMethodField As oFieldEntryMethod = Field.FindAttributeInfo(GetType(oFieldEntryMethod))

        ' Either attribute can set ReadOnly, and neither path sets it back to False. A field-level
        ' setting therefore cannot undo a class-level Immediately.
        If Object.Equals(EntryMethodField, Nothing) = False AndAlso EntryMethodField.Value = EntryMethod.Immediately Then
            Me.ReadOnly = True
        End If


    End Sub

    ''' <summary>
    ''' Dispatches first on button kind (Ellipsis, Delete, Glyph) and then on the member's role.
    ''' Each branch reads the oColumnRole attribute again. When a dialog is cancelled, the handler
    ''' exits and EditValue stays unchanged.
    ''' </summary>
    Public Sub oButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Me.ButtonClick
        Dim Result As DialogResult

        Select Case e.Button.Kind


            Case ButtonPredefines.Ellipsis

                Select Case CType(Field.FindAttributeInfo(GetType(oColumnRole)), oColumnRole).Value
                    Case FieldRole.OpenFolder
                        Dim Dialog As New XtraFolderBrowserDialog
                        With Dialog
                            .Title = "Επιλογή αρχείου"
                            ' The browser starts in the application's own folder. The chosen path
                            ' is stored as a string in EditValue.
                            .SelectedPath = Application.StartupPath

                        End With
                        Result = Dialog.ShowDialog
                        If Result = Windows.Forms.DialogResult.OK Then
                            Me.EditValue = Dialog.SelectedPath
                        Else
                            Exit Sub
                        End If

                    Case FieldRole.OpenFileField
                        Dim Dialog As New XtraOpenFileDialog
                        With Dialog
                            .Title = "Επιλογή αρχείου"
                            ' GetFieldFilter has no case for OpenFileField, so for this role it
                            ' returns an empty string.
                            .Filter = GetFieldFilter()
                            .RestoreDirectory = True
                            .InitialDirectory = Application.StartupPath
                        End With
                        Result = Dialog.ShowDialog
                        If Result = Windows.Forms.DialogResult.OK Then
                            Select Case CType(Field.FindAttributeInfo(GetType(oColumnRole)), oColumnRole).Value
                                Case FieldRole.OpenImageFile, FieldRole.OpenVoiceFileRole, FieldRole.SaveReportFile
                                    ' Reads the whole file into one array sized from the stream
                                    ' length, with a single Read call. CInt limits the size to
                                    ' Int32 range. An empty file gives ByteData(-1), a zero-length
                                    ' array.
                                    Using Stream As New FileStream(Dialog.FileName, FileMode.Open, FileAccess.Read)
                                        Dim ByteData(CInt(Stream.Length - 1)) As Byte
                                        Stream.Read(ByteData, 0, ByteData.Length)
                                        Me.EditValue = ByteData
                                    End Using

                                Case FieldRole.OpenFileField
                                    ' For a plain file field, only the selected path is stored,
                                    ' not the file contents.
                                    Me.EditValue = Dialog.FileName

                            End Select
                        Else
                            Exit Sub
                        End If

                    Case FieldRole.Password
                        CType(Me.Properties, RepositoryItemTextEdit).UseSystemPasswordChar = Not CType(Me.Properties, RepositoryItemTextEdit).UseSystemPasswordChar

                End Select

            Case ButtonPredefines.Delete
                ' Sets Nothing, while the report Clear button sets DBNull.Value. Only DBNull is
                ' treated as "no report" by the Edit branch.
                Me.EditValue = Nothing

            Case ButtonPredefines.Glyph
                Select Case CType(Field.FindAttributeInfo(GetType(oColumnRole)), oColumnRole).Value
                    Case FieldRole.Password
                        ' Flips masking and then matches the icon to the new state. Masked text
                        ' shows the ShowPass image, and visible text shows HidePass. Buttons(0) is
                        ' the only button that the Password role adds.
                        CType(Me.Properties, RepositoryItemTextEdit).UseSystemPasswordChar = Not CType(Me.Properties, RepositoryItemTextEdit).UseSystemPasswordChar
                        With CType(Me.Properties, RepositoryItemTextEdit).UseSystemPasswordChar
                            If .Equals(False) Then
                                Me.Properties.Buttons(0).ImageOptions.Image = Resources.Images.ButtonImages.HidePass
                            ElseIf .Equals(True) Then
                                Me.Properties.Buttons(0).ImageOptions.Image = Resources.Images.ButtonImages.ShowPass
                            End If

                        End With
                    Case FieldRole.OpenReportFile
                        ' The tag is one of the Buttons values assigned in the constructor,
                        ' converted with CInt before comparing.
                        Select Case CInt(e.Button.Tag)

                            Case Buttons.OpenFile
                                Dim Dialog As New XtraOpenFileDialog
                                With Dialog
                                    .Title = "Επιλογή αρχείου εκτύπωσης"
                                    .Filter = GetFieldFilter()
                                    .RestoreDirectory = True
                                    .InitialDirectory = Application.StartupPath

                                End With
                                Result = Dialog.ShowDialog
                                If Result = Windows.Forms.DialogResult.OK Then
                                    ' The selected .repx file is stored as raw bytes, the same
                                    ' form that the Edit branch later reads with
                                    ' XtraReport.FromStream.
                                    Using Stream As New FileStream(Dialog.FileName, FileMode.Open, FileAccess.Read)
                                        Dim ByteData(CInt(Stream.Length - 1)) As Byte
                                        Stream.Read(ByteData, 0, ByteData.Length)
                                        Me.EditValue = ByteData
                                    End Using
                                Else
                                    Exit Sub
                                End If

                            Case Buttons.Clear
                                ' DBNull.Value is the marker the Edit branch checks to start a new
                                ' empty report.
                                Me.EditValue = DBNull.Value

                            Case Buttons.Edit

                                Dim currenReportView As XtraReport = Nothing

                                ' DBNull opens a new blank report. Any other value is cast
                                ' directly to Byte() and loaded as a saved report layout.
                                If Object.Equals(Me.EditValue, DBNull.Value) Then
                                    'Φτίαχνουμε καινούριο
                                    currenReportView = New XtraReport()
                                    'Φορτώνουμε το αποθηκευμένο
                                ElseIf Object.Equals(Me.EditValue, DBNull.Value) = False Then
                                    Dim Stream As New System.IO.MemoryStream(DirectCast(Me.EditValue, Byte()))
                                    currenReportView = XtraReport.FromStream(Stream, True)

                                End If
                                Dim SInfo As String
                                SInfo = Nothing

                                ' Expects the control's first data binding to use an
                                ' XPBindingSource whose DataSource is a DocuTypeMatch. Its Owner
                                ' string is passed to the designer through the form's Tag.
                                Dim DocuMatch = DirectCast(DirectCast(Me.DataBindings.Item(0).DataSource, XPBindingSource).DataSource, DocuTypeMatch)
                                SInfo = DocuMatch.Owner

                                Using Form As New XRDesignRibbonForm

                                    ' The command handler raises OnSaveClick with the report
                                    ' bytes. The subscribed method writes them into EditValue
                                    ' while the designer is still open.
                                    Dim Handler As New OpenCommandHandler(Form.DesignMdiController)
                                    AddHandler Handler.OnSaveClick, AddressOf OpenCommandHandler_OnSaveClick
                                    With Form
                                        .Tag = SInfo

                                        ' The Load handler is attached before OpenReport and
                                        ' ShowDialog, so it runs when the form first loads.
                                        AddHandler .Load, AddressOf Designer_Load
                                        .DesignMdiController.AddCommandHandler(Handler)
                                        .OpenReport(currenReportView)

                                        ' Shown modally over UIHelper.Manager.ContainerControl.
                                        ' Only a Yes result copies the handler's buffer into
                                        ' EditValue on close. Other results keep whatever the save
                                        ' clicks already wrote.
                                        Result = .ShowDialog(UIHelper.Manager.ContainerControl)
                                        If Result = System.Windows.Forms.DialogResult.Yes Then
                                            Me.EditValue = Handler.GetBuffer
                                        End If
                                    End With
                                End Using

                        End Select

                    Case FieldRole.OpenLayoutFile

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Runs on the designer form's Load event. It reads back the Owner string placed in Tag and
    ''' subscribes OnDesignerLoaded to the active design panel's DesignerHostLoaded event.
    ''' </summary>
    Private Sub Designer_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As XRDesignRibbonForm = DirectCast(sender, XRDesignRibbonForm)
        Dim sample As String = CType(frm.Tag, String)
        AddHandler frm.ActiveDesignPanel.DesignerHostLoaded, AddressOf OnDesignerLoaded
    End Sub

    ''' <summary>
    ''' Builds an XPCollection, in a fresh unit of work, over the class that dbHelper.ClassInfos
    ''' resolves from info. TopReturnedObjects caps it at 5 objects.
    ''' </summary>
    Private Function GetSampleData(ByVal info As String) As Object
        Dim list As New XPCollection(dbHelper.NewUnitOfWork, dbHelper.ClassInfos(info))

        list.TopReturnedObjects = 5
        Return list
    End Function

    Private Sub OnDesignerLoaded(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UserDesigner.DesignerLoadedEventArgs)

    End Sub

    ''' <summary>
    ''' The sender must be the XRDesignRibbonForm. Marking the active panel Saved after storing the
    ''' bytes makes the designer treat the current report as saved.
    ''' </summary>
    Private Sub OpenCommandHandler_OnSaveClick(ByVal sernder As Object, ByRef Data() As Byte)
        Me.EditValue = Data
        Dim DesignForm As XRDesignRibbonForm = sernder
        DesignForm.ActiveDesignPanel.ReportState = DevExpress.XtraReports.UserDesigner.ReportState.Saved
    End Sub

    ''' <summary>
    ''' Selecting all text on focus means typing replaces the whole value instead of inserting into
    ''' it.
    ''' </summary>
    Private Sub oButtonEdit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Me.SelectAll()
    End Sub

    ''' <summary>
    ''' Returns a filter in the "description|pattern" form used by the file dialogs. It is an empty
    ''' string when the member has no oColumnRole or has a role not listed here.
    ''' </summary>
    Public Function GetFieldFilter() As String
        Dim Result As String = ""

        If Not Field.FindAttributeInfo(GetType(oColumnRole)) Is Nothing Then
            Select Case CType(Field.FindAttributeInfo(GetType(oColumnRole)), oColumnRole).Value

                Case FieldRole.OpenLayoutFile
                    Result = "Αρχεία εμφάνισης (*.xml)|*.xml"
                Case FieldRole.SaveReportFile, FieldRole.OpenReportFile
                    ' Saving and opening reports share the .repx filter, so both open the same
                    ' kind of file.
                    Result = "Αρχεία εκτυπωσεων (*.repx)|*.repx"
                Case FieldRole.OpenImageFile
                    Result = "Αρχεία εικόνας (*.png)|*.png"
                Case FieldRole.OpenVoiceFileRole
                    Result = "Αρχεία ήχου (*.wav)|*.wav"

            End Select
        End If
        Return Result

    End Function

    Public Sub RemoveHalndlers()

    End Sub

End Class
