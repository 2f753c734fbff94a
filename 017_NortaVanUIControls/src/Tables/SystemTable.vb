' Declares plain data classes with no behaviour of their own: each holds auto-properties marked
' DataMember, so a DataContractSerializer writes and reads them by name. SmsMessage, Sqlite and
' SupportIssue each declare the same OID, Counter, Created and Updated members. SystemTask, Task
' and TaxOffice inherit a base class instead, and TaxRate is keyed by an Integer. Nothing here
' sets or checks values, so any rule about them is kept by the code that fills these objects.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports NortaVan.Core.Resources
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects

Namespace Tables

#Region "AUXILIARIES"
    ''' <summary>
    ''' Only DataMember properties are serialized, and each is written under its property name, so
    ''' renaming one stops earlier serialized data from mapping back onto it.
    ''' </summary>
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), DataContract()>
    Public Class SmsMessage
        <DataMember()> Public Property Sender As String
        <DataMember()> Public Property Phone As String
        <DataMember()> Public Property Status As SmsMsgStatus
        ''' <summary>
        ''' Reference-typed members such as Account, Campain and Customer are written as nested
        ''' objects, so their own types must be serializable by the same serializer or writing the
        ''' message fails.
        ''' </summary>
        <DataMember()> Public Property Account As SmsAccount
        <DataMember()> Public Property Content As String
        <DataMember()> Public Property vContent As String
        <DataMember()> Public Property Channel As SmsChannel
        <DataMember()> Public Property Campain As Campain
        <DataMember()> Public Property MessageID As String
        <DataMember()> Public Property Customer As Customer
        ''' <summary>
        ''' An unset Date member keeps Date.MinValue, and that value is what gets serialized.
        ''' </summary>
        <DataMember()> Public Property SendDay As Date
        <DataMember()> Public Property OID As System.Guid
        <DataMember()> Public Property Counter As Long
        <DataMember()> Public Property Created As Date
        <DataMember()> Public Property Updated As Date

    End Class
#End Region

#Region "TABLES"
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), DataContract()>
    Public Class Sqlite
        <DataMember()> Public Property Truck As String
        <DataMember()> Public Property Description As String
        ''' <summary>
        ''' In XML output the byte array is written as one base64 string, and a Nothing value is
        ''' written as a nil element.
        ''' </summary>
        <DataMember()> Public Property Content As Byte()
        <DataMember()> Public Property OID As System.Guid
        <DataMember()> Public Property Counter As Long
        <DataMember()> Public Property Created As Date
        <DataMember()> Public Property Updated As Date

    End Class
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), DataContract()>
    Public Class SupportIssue
        <DataMember()> Public Property Project As Project
        <DataMember()> Public Property Version As Version
        <DataMember()> Public Property Type As IssueType
        <DataMember()> Public Property Customer As Customer
        <DataMember()> Public Property Day As Date
        <DataMember()> Public Property Title As String
        <DataMember()> Public Property Description As String
        <DataMember()> Public Property Remarks As String
        ''' <summary>
        ''' UShort keeps the percentage non-negative, but the type itself allows values up to 65535.
        ''' </summary>
        <DataMember()> Public Property Percentage As UShort
        <DataMember()> Public Property Deadline As Date
        ''' <summary>
        ''' Boolean members default to False, so a newly constructed issue reads as open until
        ''' Closed is set.
        ''' </summary>
        <DataMember()> Public Property Closed As Boolean
        <DataMember()> Public Property Priority As Priorities
        <DataMember()> Public Property OID As System.Guid
        <DataMember()> Public Property Counter As Long
        <DataMember()> Public Property Created As Date
        <DataMember()> Public Property Updated As Date

    End Class
    ''' <summary>
    ''' Unlike the classes above, SystemTask declares no OID, Counter, Created or Updated members of
    ''' its own.
    ''' </summary>
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), DataContract()>
    Public Class SystemTask
        Inherits GuidBase
        <DataMember()> Public Property TaskType As Integer
        <DataMember()> Public Property PC As PC
        <DataMember()> Public Property StartTime As Date
        <DataMember()> Public Property EndTime As Date
        <DataMember()> Public Property Recurrence As String
        <DataMember()> Public Property Reminder As String
        <DataMember()> Public Property AllDayTask As Boolean
        <DataMember()> Public Property ATM As ATM

    End Class

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), DataContract()>
    Public Class Task
        Inherits GuidBase

        <DataMember()> Public Property Carpet As Carpet
        <DataMember()> Public Property Service As Service
        <DataMember()> Public Property Unit As Units
        ''' <summary>
        ''' Quantity, Price, DiscountRate and the two Agreed amounts are independent stored values;
        ''' no total or discount is computed from them in this class.
        ''' </summary>
        <DataMember()> Public Property Quantity As Decimal
        <DataMember()> Public Property Price As Decimal
        <DataMember()> Public Property DiscountRate As Decimal
        <DataMember()> Public Property Remarks As String
        <DataMember()> Public Property UpdatedFrom As UpdatedFrom
        <DataMember()> Public Property Canceled As Boolean
        <DataMember()> Public Property AgreedPrice As Decimal
        <DataMember()> Public Property AgreedValue As Decimal

    End Class


    ''' <summary>
    ''' TaxOffice adds only Phone to the members it inherits from Auxiliary.
    ''' </summary>
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), DataContract()>
    Public Class TaxOffice
        Inherits Auxiliary
        <DataMember()> Public Property Phone As String

    End Class

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), DataContract()>
    Public Class TaxRate


        ''' <summary>
        ''' This key is an Integer, unlike the Guid OID used by the other classes.
        ''' </summary>
        <DataMember()> Public Property OID As Integer
        <DataMember()> Public Property TaxStatus As TaxStatuses
        <DataMember()> Public Property TaxScale As TaxScales
        <DataMember()> Public Property StartDate As Date
        ''' <summary>
        ''' Decimal holds the rate as an exact decimal fraction rather than a binary floating-point
        ''' approximation.
        ''' </summary>
        <DataMember()> Public Property Value As Decimal

    End Class
#End Region


End Namespace
