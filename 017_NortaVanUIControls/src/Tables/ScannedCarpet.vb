' Holds one scanned carpet record as a data contract: classification references, length and width
' in the unit they were entered in, shelf, the service chosen for each border and for the main
' work, timestamps, and assorted counters and flags. Every stored property carries DataMember, so
' it travels through DataContract serialization. The two read-only meter properties have no
' DataMember and are not serialized. They are recomputed on demand from Length, Width and
' InputUnit, so changing any of those changes the meter values at once.
Imports NortaVan.Core.General
Imports NortaVan.Utils.MyData
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Runtime.Serialization
Imports NortaVan.Data.BaseObjects

Namespace Tables
''' <summary>
''' Serialized as a data contract, so only members marked DataMember are written and read; OID and
''' other base members come from IntBase.
''' </summary>
<DataContract>
Public Class ScannedCarpet
    Inherits IntBase
#Region "Properties"

    <DataMember>
    Public Property Categorie As Categorie
    <DataMember>
    Public Property Quality As Quality
    <DataMember>
    Public Property Color As Color
    <DataMember>
    Public Property Size As Size
    <DataMember>
    Public Property InputMethod As InputMethod
    <DataMember>
    Public Property InputUnit As InputUnit
    <DataMember>
    Public Property Length As Decimal
    <DataMember>
    Public Property Width As Decimal
    <DataMember>
    Public Property Packed As Date
    <DataMember>
    Public Property Shelf As Shelf
    <DataMember>
    Public Property Placed As Date
    <DataMember>
    Public Property TopBorderService As Service
    <DataMember>
    Public Property BottomBorderService As Service
    <DataMember>
    Public Property LeftBorderService As Service
    <DataMember>
    Public Property RightBorderService As Service
    <DataMember>
    Public Property MainService As Service
    <DataMember>
    Public Property OtherServices As Service
    <DataMember>
    Public Property Remark As String
    <DataMember>
    Public Property CheckIn As Date
    <DataMember>
    Public Property CheckOut As Date

    <DataMember>
    Public Property DocuIn As Integer

    <DataMember>
    Public Property RepairOut As Date

    <DataMember>
    Public Property RepairIn As Date

    <DataMember>
    Public Property UltraCategory As Short

    <DataMember>
    Public Property UltraUser As String

    <DataMember>
    Public Property UltraRemark As UShort

    <DataMember>
    Public Property UltraCustomer As String

    <DataMember>
    Public Property Em As String

    <DataMember>
    Public Property SecXaliou As Short

    <DataMember>
    Public Property SecFast As Short

    <DataMember>
    Public Property SecLeke As Short

    <DataMember>
    Public Property ArithmosLeke As Short

    <DataMember>
    Public Property SecEpexergasias As Short

    <DataMember>
    Public Property SecNaylon As Short

    <DataMember>
    Public Property MetraKrosi As Decimal

    <DataMember>
    Public Property EidosKrosi As Short

    <DataMember>
    Public Property MetraReli As Decimal

    <DataMember>
    Public Property EidosReli As Short

    <DataMember>
    Public Property Ergasia As Short

    <DataMember>
    Public Property Filaksi As Boolean

    <DataMember>
    Public Property Shaked As Date

    <DataMember>
    Public Property Washed As Date

    <DataMember>
    Public Property Spreaded As Date

    <DataMember>
    Public Property Channel As Short

    <DataMember>
    Public Property Archived As Boolean


#End Region

#Region "Constructors"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies only OID from the persistence model row; every other property keeps its type default,
    ''' so the caller must fill them before relying on the object.
    ''' </summary>
    Sub New(ByVal Row As NortaVan.Data.PersistentObjects.Model.ScannedCarpet)
        OID = Row.OID
    End Sub

#End Region

    ''' <summary>
    ''' Converts Length to meters using the one InputUnit shared with Width, rounding to two
    ''' decimals; Math.Round on Decimal rounds midpoints to even by default.
    ''' </summary>
    Public ReadOnly Property LengthToMeters As Decimal
        Get
            Select Case InputUnit
                Case Core.General.InputUnit.Meters
                    Return Length
                Case Core.General.InputUnit.CentiMeters
                    ' Example: Length 255 with centimeters gives 2.55.
                    Return Math.Round(Length / 100, 2)
                Case Core.General.InputUnit.MilliMeters
                    ' Example: Length 1234 with millimeters gives 1.234, rounded to 1.23; 1225
                    ' gives 1.225, which rounds to even as 1.22.
                    Return Math.Round(Length / 1000, 2)
                ' Any unit not listed returns the raw Length unconverted and unrounded, the same
                ' as meters.
                Case Else
                    Return Length
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Mirrors LengthToMeters for Width with identical rounding, so both dimensions always use the
    ''' same unit.
    ''' </summary>
    Public ReadOnly Property WidthToMeters As Decimal
        Get
            Select Case InputUnit
                Case Core.General.InputUnit.Meters
                    Return Width
                Case Core.General.InputUnit.CentiMeters
                    Return Math.Round(Width / 100, 2)
                Case Core.General.InputUnit.MilliMeters
                    Return Math.Round(Width / 1000, 2)
                Case Else
                    Return Width
            End Select
        End Get
    End Property


End Class
End Namespace
