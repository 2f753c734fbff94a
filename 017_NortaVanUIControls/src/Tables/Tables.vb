' Defines data-contract classes for item categories, locations and logs, where only members marked
' DataMember are written and read by a data contract serializer. ItemCategory and ItemSubCategory
' take their members from Auxiliary and add one link each, so a subcategory reaches its
' transaction category through its ItemCategory. Location and MailLog declare their own identity
' and timestamp fields in a Base region instead of inheriting them, while Log gets all of its
' members from GuidBase.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General
Imports NortaVan.UI.Controls.Tables

Namespace Tables

    <DataContract()>
    Public Class ItemCategory
        Inherits Auxiliary
        ''' <summary>
        ''' The brackets are needed because Type is a Visual Basic keyword, and the serialized
        ''' member name stays Type.
        ''' </summary>
        <DataMember()>
        Public Property [Type] As TransactionCategory
    End Class

    <DataContract()>
    Public Class ItemSubCategory
        Inherits Auxiliary
        ''' <summary>
        ''' The whole parent ItemCategory object is embedded, so serializing a subcategory also
        ''' writes the parent and its Type. The contract does not set IsReference, so subcategories
        ''' sharing one parent each carry their own copy.
        ''' </summary>
        <DataMember()>
        Public Property ItemCategory As ItemCategory
    End Class

    <DataContract()>
    Public Class Location


        ''' <summary>
        ''' GeoPoint, Lat and Lon are separate strings, and nothing here keeps them consistent with
        ''' one another.
        ''' </summary>
        <DataMember()>
        Public Property GeoPoint As String

        <DataMember()>
        Public Property Branch As Branch

        <DataMember()>
        Public Property Title As TitleOfCourtesy

        <DataMember()>
        Public Property FirstName As String

        <DataMember()>
        Public Property LastName As String

        ''' <summary>
        ''' BirthDate is a non-nullable DateTime, so an unset birth date is sent as
        ''' DateTime.MinValue rather than left out.
        ''' </summary>
        <DataMember()>
        Public Property BirthDate As DateTime

        <DataMember()>
        Public Property Gender As PersonGender

        <DataMember()>
        Public Property Region As Region

        <DataMember()>
        Public Property Address As String

        <DataMember()>
        Public Property AreaCode As String

        <DataMember()>
        Public Property HomePhone As String

        <DataMember()>
        Public Property MobilePhone As String

        <DataMember()>
        Public Property WorkPhone As String

        <DataMember()>
        Public Property OtherPhone As String

        <DataMember()>
        Public Property ExtraPhone1 As String

        <DataMember()>
        Public Property ExtraPhone2 As String

        <DataMember()>
        Public Property Remark1 As String

        <DataMember()>
        Public Property Remark2 As String

        <DataMember()>
        Public Property Remark3 As String

        <DataMember()>
        Public Property Photo As Image

        ''' <summary>
        ''' Discount and UserRate are Decimal, so their exact values survive serialization, but no
        ''' range is enforced on them.
        ''' </summary>
        <DataMember()>
        Public Property Discount As Decimal

        <DataMember()>
        Public Property eMail As String

        <DataMember()>
        Public Property Website As String

        <DataMember()>
        Public Property Facebook As String

        <DataMember()>
        Public Property GooglePlus As String

        <DataMember()>
        Public Property Twitter As String

        <DataMember()>
        Public Property Pricelist As Pricelist

        <DataMember()>
        Public Property Profession As Profession

        <DataMember()>
        Public Property TaxOffice As TaxOffice

        <DataMember()>
        Public Property Vat As String

        <DataMember()>
        Public Property Floor As Floor

        <DataMember()>
        Public Property Active As Boolean

        <DataMember()>
        Public Property FoundAs As String

        <DataMember()>
        Public Property UserRate As Decimal

        <DataMember()>
        Public Property TaxStatus As TaxStatuses

        <DataMember()>
        Public Property Advertisement As Advertisement

        <DataMember()>
        Public Property Lat As String

        <DataMember()>
        Public Property Lon As String

        <DataMember()>
        Public Property Pets As Boolean

        <DataMember()>
        Public Property AllowMessages As Boolean

        <DataMember()>
        Public Property DoorBell As String

        <DataMember()>
        Public Property Firm As String

        <DataMember()>
        Public Property Wholesale As Boolean

        <DataMember()>
        Public Property Collaborator As Collaborator

        <DataMember()>
        Public Property Elevator As Boolean

        <DataMember()>
        Public Property Bank As Bank

        <DataMember()>
        Public Property IBAN As String

        <DataMember()>
        Public Property Evaluation As Evaluation

        <DataMember()>
        Public Property PaymentMethod As PaymentMethod

        <DataMember()>
        Public Property Directions As String


#Region "Base"
        ''' <summary>
        ''' These four Base fields are repeated word for word in MailLog rather than shared through
        ''' a base class, so any change here must be made there too.
        ''' </summary>
        <DataMember()>
        Public Property OID As Guid

        <DataMember()>
        Public Property Counter As Long

        <DataMember()>
        Public Property Created As DateTime

        <DataMember()>
        Public Property Updated As DateTime
#End Region

    End Class

    ''' <summary>
    ''' Log declares nothing of its own, so its serialized content is only what GuidBase exposes as
    ''' data members.
    ''' </summary>
    <DataContract()>
    Public Class Log
        Inherits GuidBase
    End Class

    <DataContract()>
    Public Class MailLog


        ''' <summary>
        ''' The full EmailAccount object is serialized inside each mail log entry, while Request and
        ''' Result are kept as plain text.
        ''' </summary>
        <DataMember()>
        Public Property Account As EmailAccount

        <DataMember()>
        Public Property Request As String

        <DataMember()>
        Public Property Result As String


#Region "Base"
        <DataMember()>
        Public Property OID As Guid

        <DataMember()>
        Public Property Counter As Long

        <DataMember()>
        Public Property Created As DateTime

        <DataMember()>
        Public Property Updated As DateTime
#End Region

    End Class

End Namespace
