' Defines data-contract types that extend Auxiliary and are exchanged through DataContract
' serialization, where only members marked DataMember are written, together with whatever
' Auxiliary contributes. Color adds nothing to its base, while Categorie, City and Collaborator
' add properties. Categorie holds a Collaborator, which in turn holds a Customer and a Warehouse,
' so serializing a category carries that whole object graph inline.
Imports NortaVan.Core.General
Imports System.Runtime.Serialization

Namespace Tables

    ''' <summary>
    ''' With no members of its own, Color serializes exactly as its Auxiliary base does.
    ''' </summary>
    <DataContract>
    Public Class Color
        Inherits Auxiliary
    End Class

    <DataContract>
    Public Class Categorie
        Inherits Auxiliary
        ''' <summary>
        ''' These Decimal bounds are plain stored values, and nothing in this class checks that a
        ''' minimum is below its maximum.
        ''' </summary>
        <DataMember> Public Property MAX_HEIGTH As Decimal
        <DataMember> Public Property MIN_HEIGTH As Decimal
        <DataMember> Public Property MIN_WIDTH As Decimal
        <DataMember> Public Property MAX_WIDTH As Decimal
        <DataMember> Public Property MIN_QNT As Decimal
        <DataMember> Public Property PLC_CODE As Int16
        <DataMember> Public Property ALTERNATIVES As String
        <DataMember> Public Property AllwaysUrgent As Boolean
        <DataMember> Public Property MobileID As UltraCategories
        <DataMember> Public Property MobileSizes As String
        <DataMember> Public Property CategoryType As CategoryTypes
        <DataMember> Public Property DefaultServices As String
        ''' <summary>
        ''' The Collaborator is serialized as a full nested object, not as a key.
        ''' </summary>
        <DataMember> Public Property Collaborator As Collaborator
        <DataMember> Public Property UpdatePriority As UpdatePriority
        <DataMember> Public Property AllowedServices As String
        <DataMember> Public Property PreInvoiced As Boolean
        <DataMember> Public Property AllowedQualities As String
        <DataMember> Public Property AllowedSizes As String
        <DataMember> Public Property PricePerSize As Boolean
        <DataMember> Public Property ShowInPopup As Boolean
        <DataMember> Public Property PendingIssues As Boolean
    End Class

    <DataContract>
    Public Class City
        Inherits Auxiliary
        <DataMember> Public Property FoundAs As String
        ''' <summary>
        ''' Lat and Lon are strings, so no numeric parsing or range check happens here.
        ''' </summary>
        <DataMember> Public Property Lat As String
        <DataMember> Public Property Lon As String

    End Class

    <DataContract>
    Public Class Collaborator
        Inherits Auxiliary
        <DataMember> Public Property Firm As String
        <DataMember> Public Property JobTitle As String
        <DataMember> Public Property Phone_1 As String
        <DataMember> Public Property Phone_2 As String
        <DataMember> Public Property Label As String
        <DataMember> Public Property AllowUpdateStorage As Boolean
        ''' <summary>
        ''' Customer and Warehouse are embedded objects that serialize along with the collaborator.
        ''' </summary>
        <DataMember> Public Property Customer As Customer
        <DataMember> Public Property Commision As Decimal
        <DataMember> Public Property IncludesTax As Boolean
        <DataMember> Public Property SmsSender As String
        <DataMember> Public Property ViberSender As String
        <DataMember> Public Property Warehouse As Warehouse

    End Class
End Namespace
