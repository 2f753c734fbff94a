' Maps rows identified by a four-part key held in a nested structure. XPO splits the structure
' into separate columns and treats the four together as the primary key. LicenseTypes, Feature and
' Months are Short values, and Created and ValidUntil are dates. The scalar properties route their
' setters through SetPropertyValue, while the key is a plain public field.
Imports DevExpress.Xpo

Public Class LSDT
    Inherits XPLiteObject

    Public Sub New(ByVal Session As DevExpress.Xpo.Session)
        MyBase.New(Session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' The Persistent attributes give the mapped names of the four members. Because CompoundKey1 is
    ''' assigned as a field rather than through SetPropertyValue, all four parts must be filled
    ''' before the object is first saved.
    ''' </summary>
    Public Structure CompoundKey1Struct
        <Persistent("MachineID")>
        Public Property MachineID As String
        <Persistent("Version")>
        Public Property Version As Short
        <Persistent("SerialNumber")>
        Public Property SerialNumber As String
        <Persistent("Key")>
        Public Property [Key] As String
    End Structure

    '---
    <Key(), Persistent()>
    Public CompoundKey1 As CompoundKey1Struct

    Private fLicenseTypes As Short
    ''' <summary>
    ''' LicenseTypes, Feature and Months are plain Short values; no range or combination is checked
    ''' here.
    ''' </summary>
    Public Property LicenseTypes As Short
        Get
            Return fLicenseTypes
        End Get
        Set(value As Short)
            SetPropertyValue("LicenseTypes", fLicenseTypes, value)
        End Set
    End Property
    '---
    Private fFeature As Short
    Public Property Feature As Short
        Get
            Return fFeature
        End Get
        Set(value As Short)
            SetPropertyValue("Feature", fFeature, value)
        End Set
    End Property
    '---
    Private fMonths As Short
    Public Property Months As Short
        Get
            Return fMonths
        End Get
        Set(value As Short)
            SetPropertyValue("Months", fMonths, value)
        End Set
    End Property
    '---
    Private fCreated As Date
    Public Property Created As Date
        Get
            Return fCreated
        End Get
        Set(value As Date)
            SetPropertyValue("Created", fCreated, value)
        End Set
    End Property
    '---
    Private fValidUntil As Date
    ''' <summary>
    ''' ValidUntil is stored as given; nothing here derives it from Created and Months.
    ''' </summary>
    Public Property ValidUntil As Date
        Get
            Return fValidUntil
        End Get
        Set(value As Date)
            SetPropertyValue("ValidUntil", fValidUntil, value)
        End Set
    End Property

End Class
