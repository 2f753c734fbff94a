' Persists one row per object through XPO. The row holds a name, two coordinate pairs
' (BaCoordX/BaCoordY and BaLongitude/BaLatitude) and address text split into address, town, zip
' code and country. Setters run through SetPropertyValue so the Session tracks edits and saves
' them on commit. Both coordinate pairs are stored independently, and nothing here keeps one in
' step with the other.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB.Helpers

Public Class Stigmata
    Inherits XPLiteObject

    Dim fBaID As Integer
    ''' <summary>
    ''' Key(True) means the database supplies the id, so the value is 0 until the object is saved.
    ''' </summary>
    <Key(True)>
    Public Property BaID As Integer
        Get
            Return fBaID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(BaID), fBaID, value)
        End Set
    End Property


    Dim fBaName As String
    ''' <summary>
    ''' BaName is capped at 30 characters.
    ''' </summary>
    <Size(30)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property BaName As String
        Get
            Return fBaName
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BaName), fBaName, value)
        End Set
    End Property


    Dim fBaCoordX As Decimal
    ''' <summary>
    ''' BaCoordX and BaCoordY default to zero, so an unset point reads as (0, 0) and cannot be told
    ''' apart from a real zero.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property BaCoordX As Decimal
        Get
            Return fBaCoordX
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(BaCoordX), fBaCoordX, value)
        End Set
    End Property


    Dim fBaCoordY As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property BaCoordY As Decimal
        Get
            Return fBaCoordY
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(BaCoordY), fBaCoordY, value)
        End Set
    End Property


    Dim fBaAddress As String
    ''' <summary>
    ''' BaAddress and BaTown each allow up to 75 characters.
    ''' </summary>
    <Size(75)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property BaAddress As String
        Get
            Return fBaAddress
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BaAddress), fBaAddress, value)
        End Set
    End Property


    Dim fBaTown As String
    <Size(75)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property BaTown As String
        Get
            Return fBaTown
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BaTown), fBaTown, value)
        End Set
    End Property


    Dim fBaZipCode As String
    ''' <summary>
    ''' The zip code is text of up to 12 characters, which keeps leading zeros and letters that a
    ''' numeric column would lose.
    ''' </summary>
    <Size(12)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property BaZipCode As String
        Get
            Return fBaZipCode
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BaZipCode), fBaZipCode, value)
        End Set
    End Property


    Dim fBaCountry As String
    ''' <summary>
    ''' BaCountry holds up to 45 characters of free text; no list of values is enforced.
    ''' </summary>
    <Size(45)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property BaCountry As String
        Get
            Return fBaCountry
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BaCountry), fBaCountry, value)
        End Set
    End Property


    Dim fBaLongitude As Decimal
    ''' <summary>
    ''' BaLongitude and BaLatitude default to zero through "((0))", the same value as "(0)", so
    ''' missing positions look like 0, 0.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property BaLongitude As Decimal
        Get
            Return fBaLongitude
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(BaLongitude), fBaLongitude, value)
        End Set
    End Property


    Dim fBaLatitude As Decimal
    <ColumnDbDefaultValue("((0))")>
    Public Property BaLatitude As Decimal
        Get
            Return fBaLatitude
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(BaLatitude), fBaLatitude, value)
        End Set
    End Property


    ''' <summary>
    ''' Rows loaded from storage and new objects both come through here, so no set-up code belongs
    ''' in this constructor.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
