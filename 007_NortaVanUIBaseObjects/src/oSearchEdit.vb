''' <summary>
''' A search box for a reference member; it shows the DESCRIPTION of the record the member points to.
''' </summary>
Public Class oSearchEdit
    Inherits DevExpress.XtraEditors.ButtonEdit
End Class
