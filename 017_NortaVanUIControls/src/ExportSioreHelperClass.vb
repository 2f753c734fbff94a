''' <summary>
''' The helper of pg_UltraMobile's export to Siore (the page keeps one; its export lives in the page itself).
''' </summary>
Public Class ExportSioreHelperClass
End Class
