Imports DevExpress.XtraEditors.Controls
Imports NortaVan.Core.General

''' <summary>
''' Date editor set up from member metadata; the DateTime role also shows and edits the time.
''' </summary>
Public Class oDateEdit
    Inherits DevExpress.XtraEditors.DateEdit

    Protected _field As DevExpress.Xpo.Metadata.XPMemberInfo

    Public ReadOnly Property Field() As DevExpress.Xpo.Metadata.XPMemberInfo
        Get
            Return _field
        End Get
    End Property

    ''' <summary>
    ''' Date and time, read-only when the column role says so.
    ''' </summary>
    Public Sub New(ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo, ByVal Attr As oColumnRole)
        MyClass.New(Field, True)
        [ReadOnly] = Attr.ReadOnly OrElse Field.IsReadOnly
    End Sub

    Public Sub New(ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo, Optional ByVal ShowTime As Boolean = False)
        MyBase.New()
        _field = Field
        Name = UIHelper.FieldName(Field)
        Tag = Field.Name
        EnterMoveNextControl = True
        MinimumSize = New System.Drawing.Size(0, 38)
        Visible = Not Field.IsKey
        With Properties
            .ReadOnly = Field.IsReadOnly
            .EditValueChangedDelay = 500
            .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
            With .Mask
                .MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
                .UseMaskAsDisplayFormat = True
                .EditMask = If(ShowTime, "g", "d")
            End With
        End With
    End Sub

End Class
