' Picture editor bound to one XPO member. The constructor names and tags it from the member, shows
' a stretched default user image behind the picture and zooms loaded images to fit. It becomes
' read-only when the class info passed in carries an AutoIncrement oEntryMethod attribute. Field
' returns the member it was built for.
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils.Layout
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Core.General

Public Class oPictureEdit
    Inherits DevExpress.XtraEditors.PictureEdit

    Protected _field As DevExpress.Xpo.Metadata.XPMemberInfo

    Public Sub New(ByVal Infos As DevExpress.Xpo.Metadata.XPClassInfo, ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo)
        MyBase.New()
        _field = Field
        Me.Name = UIHelper.FieldName(Field)

        Me.EnterMoveNextControl = True
        Me.Tag = Field.Name
        ' Tab skips this editor, while Enter still moves focus on through EnterMoveNextControl.
        Me.TabStop = False

        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.BackgroundImage = Global.NortaVan.UI.BaseObjects.My.Resources.Resources.User

        With Me.Properties
            .PictureAlignment = ContentAlignment.MiddleCenter
            .SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
            ' The edit value is held as an Image object rather than as raw bytes.
            .PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
            .PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        End With

        ' This attribute is read from the class info Infos, not from the member, so it affects
        ' every picture editor built for that class.
        Dim EntryMethodAttr As oEntryMethod = Infos.FindAttributeInfo(GetType(oEntryMethod))
        If Not Equals(EntryMethodAttr, Nothing) Then

            If EntryMethodAttr.Value = EntryMethod.AutoIncrement Then
                'μην αφήσεις το χρήστη να εισάγει για τα πεδία αυτόματης αρίθμησης
                Me.ReadOnly = True
            ElseIf EntryMethodAttr.Value = EntryMethod.AutoSystem Then
            End If

        End If

    End Sub

    Public ReadOnly Property Field() As DevExpress.Xpo.Metadata.XPMemberInfo
        Get
            Return _field
        End Get

    End Property

End Class
