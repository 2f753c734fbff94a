' Data contract holding per-station configuration: channel, station, group and interval numbers,
' branch and document series, printer names, a VoIP account, main and backup fiscal printers,
' coordinates, UI and report export options, and an email account. Unlike the sibling tables it
' inherits no base class, so it declares its own code, description, enabled flag, sort order, Guid
' key, counter and created and updated dates.
Imports System.Runtime.Serialization

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class PLC

    ''' <summary>
    ''' Int16 fields hold values only from -32768 to 32767.
    ''' </summary>
    <DataMember>
    Public Property Channel As Int16

    <DataMember>
    Public Property Station As Int16

    <DataMember>
    Public Property Group As Int16

    <DataMember>
    Public Property Interval As Int16

    <DataMember>
    Public Property Branch As NortaVan.UI.Controls.Tables.Branch

    <DataMember>
    Public Property Serie As NortaVan.UI.Controls.Tables.DocumentSerie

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

    ''' <summary>
    ''' Latitude and longitude are kept as strings, so this type enforces no numeric range or format
    ''' on them.
    ''' </summary>
    <DataMember>
    Public Property Lat As String

    <DataMember>
    Public Property Lon As String

    <DataMember>
    Public Property FoundAs As String

    <DataMember>
    Public Property UI_Theme As String

    ''' <summary>
    ''' Typed as the DevExpress printing ExportFormat enumeration, so serialized values follow that
    ''' enum's members.
    ''' </summary>
    <DataMember>
    Public Property RPT_ExportType As DevExpress.XtraPrinting.ExportFormat

    <DataMember>
    Public Property RPT_SaveDocsTo As String

    <DataMember>
    Public Property RPT_SaveToPath As String

    <DataMember>
    Public Property UI_UseTouchControls As Boolean

    <DataMember>
    Public Property EmailAccount As NortaVan.UI.Controls.Tables.EmailAccount

    <DataMember>
    Public Property Pseudonym As String

    <DataMember>
    Public Property VirtualPrinter As String

    <DataMember>
    Public Property CODE As String

    <DataMember>
    Public Property DESCRIPTION As String

    <DataMember>
    Public Property ENABLED As Boolean

    <DataMember>
    Public Property SORT As Int16

    <DataMember>
    Public Property OID As Guid

    <DataMember>
    Public Property Counter As Int64

    <DataMember>
    Public Property Created As Date

    <DataMember>
    Public Property Updated As Date

End Class
End Namespace
