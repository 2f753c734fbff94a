Imports DevExpress.Xpo

Namespace Global.NortaVan.Data.RalvoRix.Model
''' <summary>
''' A carpet as the RalvoRix production line records it, in its own database (the importers of pg_RalvoRix,
''' tc_RalvoRix and pg_UltraMobile fill it from the line's CSV files; CheckCarpet compares it with the program's
''' carpet). The OID (IntBase) is the carpet's barcode: season, collaborator and code, as in ScannedCarpet.
''' </summary>
<Persistent("Carpets")>
Public Class Carpet
    Inherits NortaVan.Data.BaseObjects.Model.IntBase

    Private fLength As Decimal
    Private fWidth As Decimal
    Private fCategorie As Integer
    Private fArithmosLeke As Short
    Private fCustomer As String
    Private fUser As String
    Private fEidosKrosi As Short
    Private fEidosReli As Short
    Private fMetraKrosi As Decimal
    Private fMetraReli As Decimal
    Private fRemark As UInt64
    Private fSecEpexergasias As Short
    Private fSecFast As Short
    Private fSecLeke As Short
    Private fSecNaylon As Short
    Private fSecXaliou As Short
    Private fErgasia As Short
    Private fFilaksi As Boolean

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Sub New(ByVal session As Session, ByVal OID As Long, ByVal Created As DateTime)
        MyBase.New(session, OID, Created)
    End Sub

    ''' <summary>
    ''' mhkos, the measured length
    ''' </summary>
    Public Property Length() As Decimal
        Get
            Return fLength
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Length), fLength, value)
        End Set
    End Property

    ''' <summary>
    ''' platos, the measured width
    ''' </summary>
    Public Property Width() As Decimal
        Get
            Return fWidth
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Width), fWidth, value)
        End Set
    End Property

    ''' <summary>
    ''' eidos, the PLC code of the category
    ''' </summary>
    Public Property Categorie() As Integer
        Get
            Return fCategorie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Categorie), fCategorie, value)
        End Set
    End Property

    ''' <summary>
    ''' fores_paushs
    ''' </summary>
    Public Property ArithmosLeke() As Short
        Get
            Return fArithmosLeke
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(ArithmosLeke), fArithmosLeke, value)
        End Set
    End Property

    ''' <summary>
    ''' pelatis
    ''' </summary>
    Public Property Customer() As String
        Get
            Return fCustomer
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Customer), fCustomer, value)
        End Set
    End Property

    ''' <summary>
    ''' xeirist, the operator
    ''' </summary>
    Public Property User() As String
        Get
            Return fUser
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(User), fUser, value)
        End Set
    End Property

    ''' <summary>
    ''' eidos_krosia
    ''' </summary>
    Public Property EidosKrosi() As Short
        Get
            Return fEidosKrosi
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(EidosKrosi), fEidosKrosi, value)
        End Set
    End Property

    ''' <summary>
    ''' eidos_relia
    ''' </summary>
    Public Property EidosReli() As Short
        Get
            Return fEidosReli
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(EidosReli), fEidosReli, value)
        End Set
    End Property

    ''' <summary>
    ''' metra_krosia
    ''' </summary>
    Public Property MetraKrosi() As Decimal
        Get
            Return fMetraKrosi
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MetraKrosi), fMetraKrosi, value)
        End Set
    End Property

    ''' <summary>
    ''' metra_relia
    ''' </summary>
    Public Property MetraReli() As Decimal
        Get
            Return fMetraReli
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MetraReli), fMetraReli, value)
        End Set
    End Property

    ''' <summary>
    ''' sxolio, the remarks as flags (see HumanRems)
    ''' </summary>
    Public Property Remark() As UInt64
        Get
            Return fRemark
        End Get
        Set(ByVal value As UInt64)
            SetPropertyValue(NameOf(Remark), fRemark, value)
        End Set
    End Property

    ''' <summary>
    ''' xronos_skopismatos
    ''' </summary>
    Public Property SecEpexergasias() As Short
        Get
            Return fSecEpexergasias
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(SecEpexergasias), fSecEpexergasias, value)
        End Set
    End Property

    ''' <summary>
    ''' grhgorh_taxythta
    ''' </summary>
    Public Property SecFast() As Short
        Get
            Return fSecFast
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(SecFast), fSecFast, value)
        End Set
    End Property

    ''' <summary>
    ''' xronos_paushs
    ''' </summary>
    Public Property SecLeke() As Short
        Get
            Return fSecLeke
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(SecLeke), fSecLeke, value)
        End Set
    End Property

    ''' <summary>
    ''' xronos_naylon
    ''' </summary>
    Public Property SecNaylon() As Short
        Get
            Return fSecNaylon
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(SecNaylon), fSecNaylon, value)
        End Set
    End Property

    ''' <summary>
    ''' xronos_synolo
    ''' </summary>
    Public Property SecXaliou() As Short
        Get
            Return fSecXaliou
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(SecXaliou), fSecXaliou, value)
        End Set
    End Property

    ''' <summary>
    ''' the PLC code of the main service
    ''' </summary>
    Public Property Ergasia() As Short
        Get
            Return fErgasia
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(Ergasia), fErgasia, value)
        End Set
    End Property

    ''' <summary>
    ''' safe keeping
    ''' </summary>
    Public Property Filaksi() As Boolean
        Get
            Return fFilaksi
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Filaksi), fFilaksi, value)
        End Set
    End Property

    ''' <summary>
    ''' Digits 5 to 7 of the OID padded to 12 digits, without leading zeros (as ScannedCarpet.Collaborator).
    ''' </summary>
    <PersistentAlias("ToStr(ToInt(Substring(PadLeft(ToStr([OID]), 12, '0'), 4, 3)))")>
    Public ReadOnly Property Collaborator() As String
        Get
            Return CStr(EvaluateAlias(NameOf(Collaborator)))
        End Get
    End Property

    ''' <summary>
    ''' The length as it is compared with the program's carpet: rounded to two decimals.
    ''' </summary>
    <PersistentAlias("Round([Length], 2)")>
    Public ReadOnly Property LengthCalc() As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(LengthCalc)))
        End Get
    End Property

    ''' <summary>
    ''' The width as it is compared with the program's carpet: rounded to two decimals.
    ''' </summary>
    <PersistentAlias("Round([Width], 2)")>
    Public ReadOnly Property WidthCalc() As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(WidthCalc)))
        End Get
    End Property

    ''' <summary>
    ''' The remarks that Remark holds, one bit each (bit 0 is Remarks 1), by name, comma separated.
    ''' </summary>
    Public ReadOnly Property HumanRems() As String
        Get
            Dim names As New List(Of String)
            For Each r As NortaVan.Core.General.RalvoRix.Remarks In [Enum].GetValues(GetType(NortaVan.Core.General.RalvoRix.Remarks))
                If ((Remark >> (CInt(r) - 1)) And 1UL) = 1UL Then names.Add(r.ToString)
            Next
            Return String.Join(", ", names)
        End Get
    End Property

End Class
End Namespace
