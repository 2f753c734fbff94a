' Maps one row of a table through XPO as a lite object, which has no OID or optimistic-locking
' column of its own, so the string IDnumber alone identifies the row. Each property keeps its
' value in a private field and writes it through SetPropertyValue, so the session sees every
' change before the object is saved. Rows are created, read and saved only through the Session
' passed to the constructor.
Imports DevExpress.Xpo

Namespace Global.NortaVan.Data.Melrivio.Model
''' <summary>
''' A row of the data1 table of the old Data1 (Siore) database, which dbHelper.XPLiteObjects lists
''' under "DATA1". pg_UltraMobile reads these rows from a Siore file and writes them to export
''' packed carpets; IDnumber is the carpet's number within the file.
''' </summary>
Public Class data1
    Inherits XPLiteObject

    ''' <summary>
    ''' XPO builds loaded rows through this constructor, and new rows must be created in the session
    ''' that will save them.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private fIDnumber As String
    ''' <summary>
    ''' Being the key, IDnumber must be set before saving and must be unique in the table; Size(5)
    ''' limits the mapped column to five characters.
    ''' </summary>
    <Key, Size(5)>
    Public Property IDnumber As String
        Get
            Return fIDnumber
        End Get
        Set(value As String)
            ' SetPropertyValue stores the value into the field and raises the change notification;
            ' every property below follows the same pattern, so a new column needs its own field
            ' passed by reference here.
            SetPropertyValue(NameOf(IDnumber), fIDnumber, value)
        End Set
    End Property

    Private fmikos As Single
    Public Property mikos As Single
        Get
            Return fmikos
        End Get
        Set(value As Single)
            SetPropertyValue(NameOf(mikos), fmikos, value)
        End Set
    End Property

    Private fplatos As Single
    Public Property platos As Single
        Get
            Return fplatos
        End Get
        Set(value As Single)
            SetPropertyValue(NameOf(platos), fplatos, value)
        End Set
    End Property

    Private fsquer As Single
    Public Property squer As Single
        Get
            Return fsquer
        End Get
        Set(value As Single)
            SetPropertyValue(NameOf(squer), fsquer, value)
        End Set
    End Property

    Private fcode As Short
    Public Property code As Short
        Get
            Return fcode
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(code), fcode, value)
        End Set
    End Property

    ''' <summary>
    ''' The date and the time are held in two separate DateTime columns.
    ''' </summary>
    Private fdates As DateTime
    Public Property dates As DateTime
        Get
            Return fdates
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(dates), fdates, value)
        End Set
    End Property

    Private ftime As DateTime
    Public Property time As DateTime
        Get
            Return ftime
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(time), ftime, value)
        End Set
    End Property

    Private fValidFlag As Boolean
    Public Property ValidFlag As Boolean
        Get
            Return fValidFlag
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ValidFlag), fValidFlag, value)
        End Set
    End Property

    Private fNum1 As Integer
    Public Property Num1 As Integer
        Get
            Return fNum1
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Num1), fNum1, value)
        End Set
    End Property

    Private fNum2 As String
    Public Property Num2 As String
        Get
            Return fNum2
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Num2), fNum2, value)
        End Set
    End Property

    Private fRAFI As String
    Public Property RAFI As String
        Get
            Return fRAFI
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RAFI), fRAFI, value)
        End Set
    End Property
End Class
End Namespace
