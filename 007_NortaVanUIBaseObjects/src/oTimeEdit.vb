' A TimeEdit set up from an XPO member, with value changes delivered 1000 ms after editing pauses.
' The role picks the mask: HH:mm for IsTime, or dd-MM-yyyy HH:mm for IsDateTime, while other roles
' keep the default mask. The editor becomes read-only when the member is read-only or the owning
' type's entry method is Automatic.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Public Class oTimeEdit
    Inherits DevExpress.XtraEditors.TimeEdit


    Sub New(ByVal field As DevExpress.Xpo.Metadata.XPMemberInfo, ByVal Attr As NortaVan.Core.General.oColumnRole)
        ' Attr.ReadOnly is assigned after the main constructor, so it overrides the read-only
        ' state set there.
        MyClass.New(field, Attr.Value)
        [ReadOnly] = Attr.ReadOnly
    End Sub

    Sub New(ByVal field As DevExpress.Xpo.Metadata.XPMemberInfo, Optional ByVal a As Core.General.FieldRole = Core.General.FieldRole.IsTime)
        Name = UIHelper.FieldName(field)
        EnterMoveNextControl = True
        ' TabStop reads the read-only state as it stands at this point; later ReadOnly assignments
        ' in this constructor leave it as is.
        TabStop = Not Properties.ReadOnly
        MinimumSize = New Size(0, 38)
        ' Key members get an editor that is created hidden.
        Visible = Not field.IsKey
        Tag = field.Name

        With Properties
            .OwnerEdit.Padding = New Windows.Forms.Padding(15, 0, 15, 0)
            .EditValueChangedDelay = 1000
            .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
            .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

            .AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]

            .PopupFormSize = New Size(0, 100)
            .EditValueChangedDelay = 1000
            .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered

            Select Case a
                Case Core.General.FieldRole.IsTime
                    With .Mask
                        .UseMaskAsDisplayFormat = True
                        .SaveLiteral = False
                        .MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
                        .EditMask = "HH:mm"
                    End With

                Case Core.General.FieldRole.IsDateTime
                    With .Mask
                        .UseMaskAsDisplayFormat = True
                        .SaveLiteral = False
                        .MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
                        .EditMask = "dd-MM-yyyy HH:mm"
                    End With

            End Select

            If field.IsReadOnly Then [ReadOnly] = True

            .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            .TimeEditStyle = TimeEditStyle.TouchUI
        End With

        Padding = New Windows.Forms.Padding(15, 0, 15, 0)

        ' The entry-method attribute is looked up on the member's owning type rather than on the
        ' member.
        Dim Attr2 As Core.General.oEntryMethod = CType(field.Owner, DevExpress.Xpo.Metadata.XPTypeInfo).FindAttributeInfo(GetType(Core.General.oEntryMethod))
        If Not Object.Equals(Attr2, Nothing) AndAlso Attr2.Value = Core.General.EntryMethod.Automatic Then [ReadOnly] = True
    End Sub

    ''' <summary>
    ''' Runs only while FirstTime is set. The first spin made with the entire text selected moves
    ''' the caret relative to the first colon, and later spins are left alone.
    ''' </summary>
    Private Sub oTimeEdit_Spin(sender As Object, e As SpinEventArgs) Handles MyBase.Spin
        Dim Edt As DevExpress.XtraEditors.TimeEdit = CType(sender, DevExpress.XtraEditors.TimeEdit)

        If FirstTime = True AndAlso Edt.SelectedText = Text Then
            Dim iPos As Integer = Edt.Text.IndexOf(":", 0)
            Edt.SelectionStart = iPos + 15
            FirstTime = False
        End If
    End Sub

    Private FirstTime As Boolean = True
End Class
