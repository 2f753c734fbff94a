' Serializable settings for one kind of document: report and label file names, print switches,
' footers, value and quantity signs, mail and terms text, and fiscal and MyData codes. Reversal
' and Trans refer to other DocumentType objects, so types can form chains or cycles.
' DataContractSerializer handles a cycle only when reference preservation is enabled; otherwise
' serializing such a cycle fails.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General
Imports BalanceColumn = NortaVan.Core.General.BalanceColumn

Namespace Tables
<CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class DocumentType
    Inherits Auxiliary

#Region "Class Fields and Properties"
    <DataMember()>
    Public Property ReportFile As String         'As 01_ReportFile.repx

    <DataMember()>
    Public Property DocumentCopies As String       'As b1-b2 (b2-reversed)

    <DataMember()>
    Public Property SaveToDB As Boolean

    <DataMember()>
    Public Property LabelsFile As String         'As 01_LabelsFile.repx

    <DataMember()>
    Public Property EarlyPrint As Boolean          ' Print upon creation (No possible Data Edit)

    <DataMember()>
    Public Property Print As Boolean               'True when this Document needs to be Printed

    <DataMember()>
    Public Property FirstFooter As String          'Footnotes

    <DataMember()>
    Public Property SecondFooter As String

    ''' <summary>
    ''' Reversal holds a full object rather than a key, so serializing a DocumentType also writes
    ''' out the type it points to, and the same holds for Trans.
    ''' </summary>
    <DataMember()>
    Public Property Reversal As DocumentType

    <DataMember()>
    Public Property Trans As DocumentType

    <DataMember()>
    Public Property BulkTrans As Boolean

    <DataMember()>
    Public Property ValueSign As TransSign

    <DataMember()>
    Public Property QntSign As TransSign

    <DataMember()>
    Public Property Attachment As String

    <DataMember()>
    Public Property MailTemplate As String

    <DataMember()>
    Public Property Terms As String

    <DataMember()>
    Public Property Related As String

    <DataMember()>
    Public Property Wholesale As Boolean

    <DataMember()>
    Public Property SalesReportFile As String

    ''' <summary>
    ''' The BalanceColumn import alias resolves this type to NortaVan.Core.General.BalanceColumn,
    ''' even though the property has the same name.
    ''' </summary>
    <DataMember()>
    Public Property BalanceColumn As BalanceColumn

    <DataMember()>
    Public Property PerYearNum As Boolean

    <DataMember()>
    Public Property PreNumbered As Boolean

    <DataMember()>
    Public Property AutoPrintAttachment As Boolean

    <DataMember()>
    Public Property AutoPrintLabels As Boolean

    <DataMember()>
    Public Property AskBeforePrint As Boolean

    <DataMember()>
    Public Property FiscalCode As DocumentFiscalCodes

    <DataMember()>
    Public Property MyDataCode As MyData.invoiceType

    <DataMember()>
    Public Property InterTransReportFile As String

#End Region

#Region "Construstor and Initialization"

#End Region

End Class
End Namespace
