' Adjusts a database profile editor: on construction, the button edit named dbProfile_Database is
' switched to the Standard text edit style, so the value can be typed directly.
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General

Namespace Helpers
    <oHelperInfos(GetType(NortaVan.Data.Controler.dbProfile))>
    Public Class dbProfile
        Inherits RecordEditorHelper


        Sub New(Editor As oRecordEditor)
            MyBase.New(Editor)
            gle_Database.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        End Sub

        Private ReadOnly Property gle_Database As oButtonEdit
            Get
                Return CType(Editor, oXtraUserControl).LayoutControl.Controls("dbProfile_Database")
            End Get
        End Property

    End Class
End Namespace
