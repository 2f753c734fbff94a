' Persists, through XPO, a row tied by MTRL_ID to the key of an MTRL row. It holds two dates, an
' Integer MTPZ_ID and twenty Decimal columns, MTRP_P01 to MTRP_P20. Every property follows the
' same pattern: a private field read by the getter and written through SetPropertyValue, which
' records the change in the session. The key is a Guid that XPO creates on first save, with
' newid() as the column default in the schema. The class computes and checks nothing; it only
' carries values between the object and its table.
Imports DevExpress.Xpo

''' <summary>
''' Because it is based on XPLiteObject, rows have no lock column, and deletes remove the row
''' instead of marking it.
''' </summary>
Public Class MTRP
    Inherits XPLiteObject

    Private fMTRP_ID As Guid
    ''' <summary>
    ''' Key(True) lets XPO assign a fresh Guid when a new object with an empty key is saved.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property MTRP_ID() As Guid
        Get
            Return fMTRP_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRP_ID", fMTRP_ID, Value)
        End Set
    End Property
    ''' <summary>
    ''' Holds an MTRL key by value only. There is no XPO association, so loading the matching MTRL
    ''' takes a separate query, and Guid.Empty is saved if this is unset.
    ''' </summary>
    Private fMTRL_ID As Guid
    Public Property MTRL_ID() As Guid
        Get
            Return fMTRL_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRL_ID", fMTRL_ID, Value)
        End Set
    End Property

    ''' <summary>
    ''' MTRP_DS and MTRP_DE are independent Date fields. The class never compares them, and each
    ''' reads Date.MinValue until it is set.
    ''' </summary>
    Private fMTRP_DS As Date
    Public Property MTRP_DS() As Date
        Get
            Return fMTRP_DS
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("MTRP_DS", fMTRP_DS, Value)
        End Set
    End Property
    Private fMTRP_DE As Date
    Public Property MTRP_DE() As Date
        Get
            Return fMTRP_DE
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("MTRP_DE", fMTRP_DE, Value)
        End Set
    End Property

    ''' <summary>
    ''' Being an Integer, this is stored as 0 when it is unset.
    ''' </summary>
    Private fMTPZ_ID As Integer
    Public Property MTPZ_ID() As Integer
        Get
            Return fMTPZ_ID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("MTPZ_ID", fMTPZ_ID, Value)
        End Set
    End Property

    ''' <summary>
    ''' The twenty Decimal columns are separate properties, not a collection, so code that picks one
    ''' by number must turn the number into the member name. For 7, formatting with two digits gives
    ''' MTRP_P07, the same string passed to SetPropertyValue. Each column defaults to 0.
    ''' </summary>
    Private fMTRP_P01 As Decimal
    Public Property MTRP_P01() As Decimal
        Get
            Return fMTRP_P01
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P01", fMTRP_P01, Value)
        End Set
    End Property

    Private fMTRP_P02 As Decimal
    Public Property MTRP_P02() As Decimal
        Get
            Return fMTRP_P02
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P02", fMTRP_P02, Value)
        End Set
    End Property

    Private fMTRP_P03 As Decimal
    Public Property MTRP_P03() As Decimal
        Get
            Return fMTRP_P03
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P03", fMTRP_P03, Value)
        End Set
    End Property

    Private fMTRP_P04 As Decimal
    Public Property MTRP_P04() As Decimal
        Get
            Return fMTRP_P04
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P04", fMTRP_P04, Value)
        End Set
    End Property

    Private fMTRP_P05 As Decimal
    Public Property MTRP_P05() As Decimal
        Get
            Return fMTRP_P05
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P05", fMTRP_P05, Value)
        End Set
    End Property

    Private fMTRP_P06 As Decimal
    Public Property MTRP_P06() As Decimal
        Get
            Return fMTRP_P06
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P06", fMTRP_P06, Value)
        End Set
    End Property

    Private fMTRP_P07 As Decimal
    Public Property MTRP_P07() As Decimal
        Get
            Return fMTRP_P07
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P07", fMTRP_P07, Value)
        End Set
    End Property

    Private fMTRP_P08 As Decimal
    Public Property MTRP_P08() As Decimal
        Get
            Return fMTRP_P08
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P08", fMTRP_P08, Value)
        End Set
    End Property

    Private fMTRP_P09 As Decimal
    Public Property MTRP_P09() As Decimal
        Get
            Return fMTRP_P09
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P09", fMTRP_P09, Value)
        End Set
    End Property

    Private fMTRP_P10 As Decimal
    Public Property MTRP_P10() As Decimal
        Get
            Return fMTRP_P10
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P10", fMTRP_P10, Value)
        End Set
    End Property

    Private fMTRP_P11 As Decimal
    Public Property MTRP_P11() As Decimal
        Get
            Return fMTRP_P11
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P11", fMTRP_P11, Value)
        End Set
    End Property

    Private fMTRP_P12 As Decimal
    Public Property MTRP_P12() As Decimal
        Get
            Return fMTRP_P12
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P12", fMTRP_P12, Value)
        End Set
    End Property

    Private fMTRP_P13 As Decimal
    Public Property MTRP_P13() As Decimal
        Get
            Return fMTRP_P13
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P13", fMTRP_P13, Value)
        End Set
    End Property

    Private fMTRP_P14 As Decimal
    Public Property MTRP_P14() As Decimal
        Get
            Return fMTRP_P14
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P14", fMTRP_P14, Value)
        End Set
    End Property

    Private fMTRP_P15 As Decimal
    Public Property MTRP_P15() As Decimal
        Get
            Return fMTRP_P15
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P15", fMTRP_P15, Value)
        End Set
    End Property

    Private fMTRP_P16 As Decimal
    Public Property MTRP_P16() As Decimal
        Get
            Return fMTRP_P16
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P16", fMTRP_P16, Value)
        End Set
    End Property

    Private fMTRP_P17 As Decimal
    Public Property MTRP_P17() As Decimal
        Get
            Return fMTRP_P17
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P17", fMTRP_P17, Value)
        End Set
    End Property

    Private fMTRP_P18 As Decimal
    Public Property MTRP_P18() As Decimal
        Get
            Return fMTRP_P18
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P18", fMTRP_P18, Value)
        End Set
    End Property

    Private fMTRP_P19 As Decimal
    Public Property MTRP_P19() As Decimal
        Get
            Return fMTRP_P19
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P19", fMTRP_P19, Value)
        End Set
    End Property
    ''' <summary>
    ''' This is the last of the numbered columns. Another one would need its own field and property
    ''' of the same shape, with its name repeated in the SetPropertyValue call.
    ''' </summary>
    Private fMTRP_P20 As Decimal
    Public Property MTRP_P20() As Decimal
        Get
            Return fMTRP_P20
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRP_P20", fMTRP_P20, Value)
        End Set
    End Property

    ''' <summary>
    ''' Binds the object to a Session, through which it is saved and reloaded.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here. Place this code in the AfterConstruction method instead.
    End Sub

    ''' <summary>
    ''' Adds nothing beyond the base call, so a new object starts with a Guid.Empty link,
    ''' Date.MinValue dates and zero in every amount.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place your initialization code here instead of the constructor.
    End Sub


End Class
