' Text editor configured from one XPO member's metadata. The constructor first takes read-only
' state from the member, then from its oColumnRole attribute, whose role also picks the display
' mask, alignment and tab behaviour. Last, an AutoIncrement oEntryMethod on the member's owning
' class forces read-only, overriding anything set earlier. Required and LockedAnyway read further
' attributes on demand for callers that decide validation or locking.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils.Layout
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Core.General


Public Class oTextEdit
    Inherits DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Member metadata set once in the constructor; Field, Required and LockedAnyway all read it.
    ''' </summary>
    Protected _field As DevExpress.Xpo.Metadata.XPMemberInfo

    Public ReadOnly Property Field() As DevExpress.Xpo.Metadata.XPMemberInfo
        Get
            Return _field
        End Get
    End Property

    Public Sub New(ByVal Infos As DevExpress.Xpo.Metadata.XPClassInfo, ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo)
        MyBase.New()
        _field = Field
        Me.Name = UIHelper.FieldName(Infos, Field)
        Me.EnterMoveNextControl = True
        Me.Tag = Field.Name
        ' Height is at least 38 pixels; width is unconstrained.
        Me.MinimumSize = New System.Drawing.Size(0, 38)
        With MyBase.Properties
            .EditValueChangedDelay = 500
            ' In Buffered mode with the 500 ms delay, EditValueChanged is raised once typing
            ' pauses instead of on every keystroke.
            .EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
            .ReadOnly = Field.IsReadOnly
        End With

        Dim ColumnRoleAttr As oColumnRole = CType(Field.FindAttributeInfo(GetType(oColumnRole)), oColumnRole)
        If Not Equals(ColumnRoleAttr, Nothing) Then
            ' A read-only member stays read-only; a writable member takes the attribute's own
            ' ReadOnly flag.
            If Not Field.IsReadOnly Then
                MyBase.ReadOnly = ColumnRoleAttr.ReadOnly
            Else
                MyBase.ReadOnly = Field.IsReadOnly
            End If

            Select Case ColumnRoleAttr.Value
                ' System date stamps are locked and skipped by Tab, and the disabled appearance is
                ' copied from the normal one so a disabled editor keeps its usual look.
                Case FieldRole.DateModified, FieldRole.DateCreated
                    'setting the mask does not help since the Mask "{Y} " is used in the display time for a user to see the system's inserted value.
                    MyBase.Properties.ReadOnly = True
                    MyBase.TabStop = False
                    MyBase.Properties.AppearanceDisabled.Assign(MyBase.Properties.Appearance)

                Case FieldRole.eXCode
                    MyBase.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

                Case FieldRole.Percent
                    With MyBase.Properties
                        .Mask.UseMaskAsDisplayFormat = True
                        .Mask.SaveLiteral = False
                        .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                        ' P2 shows a percentage with two decimals, so a value of 0.125 displays as
                        ' 12.50 % (sign placement follows the culture).
                        .Mask.EditMask = "P2"

                        .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    End With
                Case FieldRole.Price, FieldRole.Quantity, FieldRole.Amount

                    With MyBase.Properties
                        .Mask.UseMaskAsDisplayFormat = True
                        .Mask.SaveLiteral = False
                        .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                        ' Decimal members get two decimals (1234.5 shows as 1,234.50) and
                        ' Int16/Int32 get none. Other types keep the Numeric mask type with the
                        ' default EditMask.
                        If Field.MemberType Is GetType(Decimal) Then
                            .Mask.EditMask = "n2"
                        ElseIf (Field.MemberType Is GetType(Int16)) Or (Field.MemberType Is GetType(Int32)) Then
                            .Mask.EditMask = "n0"
                        End If
                        .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    End With

                Case FieldRole.Currency
                    With MyBase.Properties
                        .Mask.UseMaskAsDisplayFormat = True
                        .Mask.SaveLiteral = False
                        .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                        ' C is the currency format of the current culture.
                        .Mask.EditMask = "C"

                        .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

                    End With

                Case FieldRole.DateTime
                    With MyBase.Properties
                        .Mask.UseMaskAsDisplayFormat = True
                        .Mask.SaveLiteral = False
                        .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
                        ' Day/month/two-digit year plus 24-hour time; the editor is also taken out
                        ' of the Tab order below.
                        .Mask.EditMask = "dd/MM/yy HH:mm"

                        .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    End With

                    MyBase.TabStop = False

                Case FieldRole.Email

                    With MyBase.Properties
                        .Mask.UseMaskAsDisplayFormat = True
                        .Mask.SaveLiteral = False
                        .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                        .Mask.EditMask = "[A-Za-z0-9._%-]+@[A-Za-z0-9.-]+.[A-Za-z]{2,4}"
                        .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    End With
                    MyBase.TabStop = True

                Case FieldRole.IP4Address
                    With MyBase.Properties
                        .Mask.UseMaskAsDisplayFormat = True
                        .Mask.SaveLiteral = False
                        .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                        ' The first octet must be 1 to 255 and the three dotted octets after it 0
                        ' to 255, so a leading 0 or any octet above 255 is refused.
                        .Mask.EditMask = "([1-9]|[1-9][0-9]|1[0-9][0-9]|2[0-4][0-9]|25[0-5])(\.([0-9]|[1-9][0-9]|1[0-9][0-9]|2[0-4][0-9]|25[0-5])){3}"
                        .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    End With
                    MyBase.TabStop = True


                Case FieldRole.Latitude
                    With MyBase.Properties
                        .Mask.UseMaskAsDisplayFormat = True
                        .Mask.SaveLiteral = False
                        .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                        ' The whole part is 0 to 90 with a comma separator and 1 to 7 required
                        ' decimals, so -37,9838 fits while 37 and 37.98 do not.
                        .Mask.EditMask = "-?([0-8]?[0-9]|90)(\,[0-9]{1,7})"
                        .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    End With
                    MyBase.TabStop = True

                Case FieldRole.Longitude
                    With MyBase.Properties
                        .Mask.UseMaskAsDisplayFormat = True
                        .Mask.SaveLiteral = False
                        .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                        ' The whole part is 0 to 180, with the same comma separator and 1 to 7
                        ' required decimals as latitude, so -123,4567 fits.
                        .Mask.EditMask = "-?([0-9]{1,2}|1[0-7][0-9]|180)(\,[0-9]{1,7})"
                        .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    End With
                    MyBase.TabStop = True


            End Select

        End If

        ' Read from Field.Owner, the class, and applied after the role handling, so AutoIncrement
        ' makes the editor read-only whatever the role set.
        Dim EntryMethodAttr As oEntryMethod = Field.Owner.FindAttributeInfo(GetType(oEntryMethod))
        If Not Equals(EntryMethodAttr, Nothing) Then

            If EntryMethodAttr.Value = EntryMethod.AutoIncrement Then
                'μην αφήσεις το χρήστη να εισάγει για τα πεδία αυτόματης αρίθμησης
                MyBase.ReadOnly = True
            ElseIf EntryMethodAttr.Value = EntryMethod.AutoSystem Then
            End If

        End If
    End Sub

    ''' <summary>
    ''' True only when the member has a Required attribute whose Value is True; with no attribute it
    ''' is False.
    ''' </summary>
    Public ReadOnly Property Required() As Boolean
        Get
            Dim IsRequired As Boolean = False
            Dim RequiredAttr As Attribute = Field.FindAttributeInfo("Required")
            If Not Equals(Field, Nothing) Then
                If Not Equals(RequiredAttr, Nothing) Then
                    Dim Attr As NortaVan.Core.General.Required
                    Attr = CType(RequiredAttr, NortaVan.Core.General.Required)
                    IsRequired = Attr.Value
                    Attr = Nothing
                End If
            End If

            Return IsRequired
        End Get
    End Property

    ''' <summary>
    ''' True whenever the member carries an oFieldEntryMethod attribute, whatever its value, and
    ''' False without one.
    ''' </summary>
    Public ReadOnly Property LockedAnyway() As Boolean
        Get

            Dim EntryMethodAttr As Attribute = Field.FindAttributeInfo(GetType(oFieldEntryMethod))
            If Not Equals(EntryMethodAttr, Nothing) Then
                Dim Value As oFieldEntryMethod = CType(EntryMethodAttr, oFieldEntryMethod)
                Select Case Value.Value
                    Case EntryMethod.AutoIncrement
                        Return True
                End Select
                Return True
            End If
            Return False
        End Get
    End Property


End Class
