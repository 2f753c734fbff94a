' Models a customer record as a data contract whose marked members the serializer reads and writes
' by name. Scalar details such as names, phones, remarks and flags are plain values. Members such
' as Branch, Pricelist, Bank and Collaborator hold other objects, which are serialized nested
' inside the customer. The class has no logic or validation, so callers fill and read the
' properties directly.
Imports System.Drawing
Imports System.Runtime.Serialization
Imports NortaVan.Core.General

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
    Public Class Customer
        Inherits GuidBase

#Region "Properties"
        ''' <summary>
        ''' Nested members such as Branch are written out in full wherever they appear. Two
        ''' customers that share one branch therefore each carry a copy, unless the serializer
        ''' preserves object references.
        ''' </summary>
        <DataMember>
        Public Property Branch As Branch
        <DataMember>
        Public Property Title As TitleOfCourtesy
        <DataMember>
        Public Property FirstName As String
        <DataMember>
        Public Property LastName As String
        ''' <summary>
        ''' Date is a value type, so an unset birth date holds the type's default value rather than
        ''' Nothing.
        ''' </summary>
        <DataMember>
        Public Property BirthDate As Date
        <DataMember>
        Public Property Gender As PersonGender
        <DataMember>
        Public Property Region As Region
        <DataMember>
        Public Property Address As String
        <DataMember>
        Public Property AreaCode As String
        <DataMember>
        Public Property HomePhone As String
        <DataMember>
        Public Property MobilePhone As String
        <DataMember>
        Public Property WorkPhone As String
        <DataMember>
        Public Property OtherPhone As String
        <DataMember>
        Public Property ExtraPhone1 As String
        <DataMember>
        Public Property ExtraPhone2 As String
        <DataMember>
        Public Property Remark1 As String
        <DataMember>
        Public Property Remark2 As String
        <DataMember>
        Public Property Remark3 As String
        ''' <summary>
        ''' Photo holds a System.Drawing Image, which is why that namespace is imported.
        ''' </summary>
        <DataMember>
        Public Property Photo As Image
        ''' <summary>
        ''' Discount and UserRate have no range check here, so they start at zero and accept any
        ''' value.
        ''' </summary>
        <DataMember>
        Public Property Discount As Decimal
        <DataMember>
        Public Property eMail As String
        <DataMember>
        Public Property Website As String
        <DataMember>
        Public Property Facebook As String
        <DataMember>
        Public Property GooglePlus As String
        <DataMember>
        Public Property Twitter As String
        <DataMember>
        Public Property Pricelist As Pricelist
        <DataMember>
        Public Property Profession As Profession
        <DataMember>
        Public Property TaxOffice As TaxOffice
        <DataMember>
        Public Property Vat As String
        <DataMember>
        Public Property Floor As Floor
        ''' <summary>
        ''' Boolean members default to False, so a new customer is inactive until Active is set.
        ''' </summary>
        <DataMember>
        Public Property Active As Boolean
        <DataMember>
        Public Property FoundAs As String
        <DataMember>
        Public Property UserRate As Decimal
        <DataMember>
        Public Property TaxStatus As TaxStatuses
        <DataMember>
        Public Property Advertisement As Advertisement
        ''' <summary>
        ''' Coordinates are kept as strings, so this class does not check their number format.
        ''' </summary>
        <DataMember>
        Public Property Lat As String
        <DataMember>
        Public Property Lon As String
        <DataMember>
        Public Property Pets As Boolean
        <DataMember>
        Public Property AllowMessages As Boolean
        <DataMember>
        Public Property DoorBell As String
        <DataMember>
        Public Property Firm As String
        <DataMember>
        Public Property Wholesale As Boolean
        <DataMember>
        Public Property Collaborator As Collaborator
        <DataMember>
        Public Property Elevator As Boolean
        <DataMember>
        Public Property Bank As Bank
        <DataMember>
        Public Property IBAN As String
        <DataMember>
        Public Property Evaluation As Evaluation
        <DataMember>
        Public Property PaymentMethod As PaymentMethod
        <DataMember>
        Public Property Directions As String

#End Region

    End Class
End Namespace
