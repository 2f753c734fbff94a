' Defines the ATM record as a serializable data contract with no behaviour of its own, so any
' logic lives in the code that reads or fills it. It holds accounting code strings, document type,
' branch and series, printer names, primary and backup fiscal printers, coordinates kept as text,
' report export settings and UI options. Every property carries DataMember, so
' DataContractSerializer writes and reads each one.
Imports System.Runtime.Serialization
Imports DevExpress.XtraPrinting

Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract>
Public Class ATM

    <DataMember>
    Public Property TwoWay As Boolean
    <DataMember>
    Public Property GaaCash As String
    <DataMember>
    Public Property GaaFixedCommision As String
    <DataMember>
    Public Property GaaCommision As String
    <DataMember>
    Public Property GaaMainAccount As String
    <DataMember>
    Public Property FixedCommision As Boolean
    <DataMember>
    Public Property DocForRetail As DocumentType
    <DataMember>
    Public Property Branch As Branch
    <DataMember>
    Public Property Serie As DocumentSerie
    <DataMember>
    Public Property DocumentPrinter As String
    <DataMember>
    Public Property ReportPrinter As String
    <DataMember>
    Public Property LabelPrinter As String
    <DataMember>
    Public Property MultiBranch As Boolean
    <DataMember>
    Public Property VoipAccount As VoipAccount
    <DataMember>
    Public Property FiscalPrinter As FiscalPrinter
    <DataMember>
    Public Property BackupFiscalPrinter As FiscalPrinter
    <DataMember>
    Public Property Lat As String
    <DataMember>
    Public Property Lon As String
    <DataMember>
    Public Property FoundAs As String
    <DataMember>
    Public Property UI_Theme As String
    <DataMember>
    Public Property RPT_ExportType As ExportFormat
    <DataMember>
    Public Property RPT_SaveDocsTo As String
    <DataMember>
    Public Property RPT_SaveToPath As String
    <DataMember>
    Public Property UI_UseTouchControls As Boolean
    <DataMember>
    Public Property EmailAccount As EmailAccount
    <DataMember>
    Public Property Pseudonym As String
    <DataMember>
    Public Property VirtualPrinter As String

    ''' <summary>
    ''' ATM inherits no base class, so its code, description, enabled flag, sort order, identifiers
    ''' and timestamps are declared here directly.
    ''' </summary>
    <DataMember>
    Public Property CODE As String
    <DataMember>
    Public Property DESCRIPTION As String
    <DataMember>
    Public Property ENABLED As Boolean
    <DataMember>
    Public Property SORT As Short
    <DataMember>
    Public Property OID As Guid
    <DataMember>
    Public Property Counter As Long
    <DataMember>
    Public Property Created As Date
    <DataMember>
    Public Property Updated As Date

End Class
End Namespace
