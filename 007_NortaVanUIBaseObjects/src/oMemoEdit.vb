' Multi-line editor built for one persistent member: the constructor keeps the member, names the
' control from the class and member, and turns on read-only when the member is read-only.
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Multi-line text editor for memo members, read-only when the member is.
''' </summary>
Public Class oMemoEdit
    Inherits DevExpress.XtraEditors.MemoEdit

    Protected _field As DevExpress.Xpo.Metadata.XPMemberInfo

    Public ReadOnly Property Field() As DevExpress.Xpo.Metadata.XPMemberInfo
        Get
            Return _field
        End Get
    End Property

    Public Sub New(ByVal Infos As DevExpress.Xpo.Metadata.XPClassInfo, ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo)
        MyBase.New()
        _field = Field
        Name = UIHelper.FieldName(Infos, Field)
        Tag = Field.Name
        MinimumSize = New System.Drawing.Size(0, 76)
        With Properties
            .ReadOnly = Field.IsReadOnly
            ' Buffered firing with a 500 ms delay raises EditValueChanged only once typing pauses,
            ' not on each keystroke.
            .EditValueChangedDelay = 500
            .EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
        End With
    End Sub

End Class
