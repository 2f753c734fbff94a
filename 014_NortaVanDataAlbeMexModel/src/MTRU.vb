' Maps a small XPO row: a Guid key, a 50-character description, a 3-character sort string, an
' Integer, a default flag and a 10-character code. Unlike the XPLiteObject classes beside it, this
' class derives from XPCustomObject, and the attribute on the class turns optimistic locking off.
Imports DevExpress.Xpo

''' <summary>
''' With locking off, XPO adds no lock column and saves without a version check. The deferred
''' deletion that comes with XPCustomObject stays on, so Delete marks the row instead of removing
''' it.
''' </summary>
<OptimisticLocking(False)>
Public Class MTRU
    Inherits XPCustomObject

    Private fMTRU_ID As Guid
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property MTRU_ID() As Guid
        Get
            Return fMTRU_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRU_ID", fMTRU_ID, Value)
        End Set
    End Property

    Private fMTRU_GRDESC As String
    <Size(50)>
    Public Property MTRU_GRDESC() As String
        Get
            Return fMTRU_GRDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRU_GRDESC", fMTRU_GRDESC, Value)
        End Set
    End Property

    Private fMTRU_SORT As String
    ''' <summary>
    ''' Because MTRU_SORT is a string, rows order by text: 10 sorts before 9 unless the values are
    ''' padded, as in 009 and 010.
    ''' </summary>
    <Size(3)>
    Public Property MTRU_SORT() As String
        Get
            Return fMTRU_SORT
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRU_SORT", fMTRU_SORT, Value)
        End Set
    End Property

    Private fMTRU_CALC As Integer
    Public Property MTRU_CALC() As Integer
        Get
            Return fMTRU_CALC
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("MTRU_CALC", fMTRU_CALC, Value)
        End Set
    End Property

    Private fMTRU_DEFAULT As Boolean
    Public Property MTRU_DEFAULT() As Boolean
        Get
            Return fMTRU_DEFAULT
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRU_DEFAULT", fMTRU_DEFAULT, Value)
        End Set
    End Property

    Private fMTRU_CODE As String
    <Size(10)>
    Public Property MTRU_CODE() As String
        Get
            Return fMTRU_CODE
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRU_CODE", fMTRU_CODE, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here. Place this code in the AfterConstruction method instead.
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place your initialization code here instead of the constructor.
    End Sub
End Class
