' Declares plain data-contract classes for messages, message templates, device settings, audit
' modifications, money shipments, municipalities and notes, with no methods of their own. Each
' class carries DataContract and each property carries DataMember, so DataContractSerializer
' writes and reads exactly these properties, and a property added without DataMember is left out.
' Classes refer to one another and to other types by object references, such as Message to
' Customer or Modification to Audit, so serializing one object also serializes the objects it
' points to.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General

Namespace Tables

#Region "Enums"

#End Region

#Region "Classes"

    <DataContract>
    Public Class Message
        Inherits GuidBase

        <DataMember> Public Property Campain As Campain
        <DataMember> Public Property MessageID As String
        <DataMember> Public Property Customer As Customer
        <DataMember> Public Property SendDay As Date
    End Class


    <DataContract>
    Public Class MessageTemplate
        Inherits Auxiliary

        ''' <summary>
        ''' Sms, eMail and Viber each hold their own text, so a template can fill some of them and
        ''' leave the others Nothing.
        ''' </summary>
        <DataMember> Public Property Query As Query

        <DataMember> Public Property Sms As String

        <DataMember> Public Property eMail As String

        <DataMember> Public Property Viber As String

    End Class

    ''' <summary>
    ''' Inherits no base class, so it declares its own CODE, DESCRIPTION, ENABLED, SORT, OID,
    ''' Counter, Created and Updated members at the end.
    ''' </summary>
    <DataContract>
    Public Class Mobile
        <DataMember> Public Property PhoneNumber As String
        <DataMember> Public Property Version As String

        <DataMember> Public Property Branch As Branch

        <DataMember> Public Property Serie As DocumentSerie

        <DataMember> Public Property DocumentPrinter As String
        <DataMember> Public Property ReportPrinter As String
        <DataMember> Public Property LabelPrinter As String

        <DataMember> Public Property MultiBranch As Boolean

        <DataMember> Public Property VoipAccount As VoipAccount

        <DataMember> Public Property FiscalPrinter As FiscalPrinter
        <DataMember> Public Property BackupFiscalPrinter As FiscalPrinter

        ' Location
        <DataMember> Public Property Lat As String
        ''' <summary>
        ''' Coordinates are kept as strings, so nothing here enforces a numeric range or format.
        ''' </summary>
        <DataMember> Public Property Lon As String

        <DataMember> Public Property FoundAs As String

        <DataMember> Public Property UI_Theme As String
        ''' <summary>
        ''' Typed with the DevExpress printing ExportFormat enum, so any assembly that deserializes
        ''' a Mobile must be able to resolve that type.
        ''' </summary>
        <DataMember> Public Property RPT_ExportType As DevExpress.XtraPrinting.ExportFormat

        <DataMember> Public Property RPT_SaveDocsTo As String
        <DataMember> Public Property RPT_SaveToPath As String

        <DataMember> Public Property UI_UseTouchControls As Boolean

        <DataMember> Public Property EmailAccount As EmailAccount

        <DataMember> Public Property Pseudonym As String

        <DataMember> Public Property VirtualPrinter As String

        <DataMember> Public Property CODE As String
        <DataMember> Public Property DESCRIPTION As String
        <DataMember> Public Property ENABLED As Boolean
        <DataMember> Public Property SORT As Short
        ''' <summary>
        ''' OID is a Guid here, while Modification.Oid is an Integer, so values of the two cannot be
        ''' exchanged.
        ''' </summary>
        <DataMember> Public Property OID As Guid
        <DataMember> Public Property Counter As Long
        <DataMember> Public Property Created As Date
        <DataMember> Public Property Updated As Date

    End Class

    <DataContract>
    Public Class Modification
        <DataMember> Public Property Audit As Audit

        <DataMember> Public Property PropertyName As String
        <DataMember> Public Property OldValue As String
        <DataMember> Public Property NewValue As String
        <DataMember> Public Property Oid As Integer
    End Class

    <DataContract>
    Public Class MoneyShipment
        Inherits GuidBase

        <DataMember> Public Property Day As Date
        <DataMember> Public Property ATM As ATM

        ''' <summary>
        ''' CashBox, Recycler and Dispenser are independent Integer values, and nothing here checks
        ''' their sign or their sum.
        ''' </summary>
        <DataMember> Public Property CashBox As Integer
        <DataMember> Public Property Recycler As Integer
        <DataMember> Public Property Dispenser As Integer

        <DataMember> Public Property Remarks As String
    End Class

    <DataContract>
    Public Class Municipality
        Inherits Auxiliary

        <DataMember> Public Property FoundAs As String
        <DataMember> Public Property Lat As String
        <DataMember> Public Property Lon As String
        <DataMember> Public Property PolygonID As Integer

    End Class

    <DataContract>
    Public Class Note
        Inherits GuidBase

        ''' <summary>
        ''' The brackets are needed because Type is a reserved word in Visual Basic.
        ''' </summary>
        <DataMember> Public Property [Type] As NoteType

        <DataMember> Public Property Customer As Customer

        <DataMember> Public Property Content As String

    End Class

    <DataContract>
    Public Class NoteTemplate
        Inherits Auxiliary

        ''' <summary>
        ''' Uses the same NoteType as Note, so a template and a note share one set of type values.
        ''' </summary>
        <DataMember> Public Property [Type] As NoteType

        <DataMember> Public Property Content As String

    End Class

#End Region

#Region "Collections"


#End Region

End Namespace
