' Plain field holders that describe invoices and reports: a type, filter criteria, report
' parameters, a data source and the folder or file to use. BaseTag supplies the OID and File
' fields shared by the three tags that inherit it. ObjectReportTag does not inherit BaseTag and
' declares its own File.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Public Class InvoiceTag
    Inherits BaseTag
    Public Type As Type
End Class

Public Class ReportTag
    Inherits BaseTag
    Public Dir As DirectoryInfo
    Public Criteria As CriteriaOperator
    Public Parameters As Parameter()
    Public Type As Type
End Class

Public Class ObjectReportTag
    Public Parameters As Parameter()
    Public DataSource As Object
    Public Dir As DirectoryInfo
    Public File As FileInfo
End Class

Public Class CustomerReportTag
    Inherits BaseTag
    Public Criteria As CriteriaOperator
    Public Type As Type
    Public Parameters As Parameter()
    Public DataSource As Object
    Public Dir As DirectoryInfo
End Class

Public Class BaseTag
    Public OID As Guid
    Public File As FileInfo
End Class
