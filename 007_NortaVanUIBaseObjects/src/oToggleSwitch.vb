' Sets up a ToggleSwitch for an XPO member with a fixed 38-pixel height and value changes buffered
' by 500 ms. The switch becomes read-only when the given class info, read as an XPTypeInfo,
' carries an Automatic entry-method attribute.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Public Class oToggleSwitch
    Inherits DevExpress.XtraEditors.ToggleSwitch

    Sub New(ByVal Infos As DevExpress.Xpo.Metadata.XPClassInfo, ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo)
        Name = UIHelper.FieldName(Field)
        EnterMoveNextControl = True
        Tag = Field.Name

        MinimumSize = New Size(0, 38)
        MaximumSize = New Size(0, 38)

        With Properties
            .EditValueChangedDelay = 500
            .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
        End With

        Dim attr As Core.General.oEntryMethod = CType(Infos, DevExpress.Xpo.Metadata.XPTypeInfo).FindAttributeInfo(GetType(Core.General.oEntryMethod))
        If Not Object.Equals(attr, Nothing) AndAlso attr.Value = Core.General.EntryMethod.Automatic Then
            [ReadOnly] = True
        End If

    End Sub
End Class
