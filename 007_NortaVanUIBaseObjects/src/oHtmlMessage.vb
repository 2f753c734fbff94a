' Defines a public class that inherits only from Object and adds no members of its own.
Imports DevExpress.XtraEditors.Drawing

Public Class oHtmlMessage
End Class
