' Extends Auxiliary with the settings of one device: its branch and document series, printer
' names, fiscal printers, telephony and email accounts, location, and UI and report export
' preferences. All of them are plain DataMember auto-properties with no logic, so serialization
' carries them exactly as assigned.
#Region " Imports "

Imports System.Runtime.Serialization
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.Controls.Enumerators

#End Region

Namespace Tables

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class [Device] : Inherits Auxiliary

#Region "properties"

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

        ''' <summary>
        ''' Lat and Lon are held as strings, so no numeric format or range is enforced here.
        ''' </summary>
        <DataMember>
        Public Property Lat As String

        <DataMember>
        Public Property Lon As String

        <DataMember>
        Public Property FoundAs As String

        <DataMember>
        Public Property [UI_Theme] As String

        ''' <summary>
        ''' This is a DevExpress enum, and the data contract serializer writes enum values by member
        ''' name, so renaming a member of that enum would break data already stored.
        ''' </summary>
        <DataMember>
        Public Property [RPT_ExportType] As DevExpress.XtraPrinting.ExportFormat

        <DataMember>
        Public Property [RPT_SaveDocsTo] As String

        <DataMember>
        Public Property [RPT_SaveToPath] As String

        <DataMember>
        Public Property [UI_UseTouchControls] As Boolean

        <DataMember>
        Public Property [EmailAccount] As EmailAccount

        <DataMember>
        Public Property [Pseudonym] As String

        <DataMember>
        Public Property [VirtualPrinter] As String

#End Region

    End Class

End Namespace
