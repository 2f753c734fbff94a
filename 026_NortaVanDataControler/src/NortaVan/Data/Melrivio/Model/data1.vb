Imports DevExpress.Xpo

Namespace Global.NortaVan.Data.Melrivio.Model
''' <summary>
''' The table of the old Data1 database that dbHelper.XPLiteObjects lists under "DATA1". That
''' database's model is not part of this program, so the class carries no columns and no table
''' is made for it.
''' </summary>
<NonPersistent>
Public Class data1
End Class
End Namespace
