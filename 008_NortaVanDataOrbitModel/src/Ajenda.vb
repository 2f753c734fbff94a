Imports DevExpress.Xpo
''' <summary>
''' One booked visit in the older program's agenda (table Ajenda): the customer (AjPelates) and the
''' route (AjDromolog) are plain codes, as in Places. tc_RoutesByDate imports these rows as
''' appointments.
''' </summary>
<DeferredDeletion(False)> _
Public Class Ajenda
    Inherits XPBaseObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    <Key(autoGenerate:=True)> _
    Public Property ID() As Integer
        Get
            Return fID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("ID", fID, Value)
        End Set
    End Property
    Dim fID As Integer

    Public Property AjCode() As Short
        Get
            Return fAjCode
        End Get
        Set(ByVal Value As Short)
            SetPropertyValue(Of Short)("AjCode", fAjCode, Value)
        End Set
    End Property
    Dim fAjCode As Short

    Public Property AjDate() As Date
        Get
            Return fAjDate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("AjDate", fAjDate, Value)
        End Set
    End Property
    Dim fAjDate As Date

    Public Property AjCallDate() As Date
        Get
            Return fAjCallDate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("AjCallDate", fAjCallDate, Value)
        End Set
    End Property
    Dim fAjCallDate As Date

    ''' <summary>
    ''' The estimated hour as text ("09:45"); a blank one means no hour.
    ''' </summary>
    <ColumnDbDefaultValue("(' ')")> _
    <Size(5)> _
    Public Property AjEstTime() As String
        Get
            Return fAjEstTime
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("AjEstTime", fAjEstTime, Value)
        End Set
    End Property
    Dim fAjEstTime As String

    <ColumnDbDefaultValue("((0))")> _
    Public Property AjPelates() As Integer
        Get
            Return fAjPelates
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("AjPelates", fAjPelates, Value)
        End Set
    End Property
    Dim fAjPelates As Integer

    <ColumnDbDefaultValue("((0))")> _
    Public Property AjDromolog() As Integer
        Get
            Return fAjDromolog
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("AjDromolog", fAjDromolog, Value)
        End Set
    End Property
    Dim fAjDromolog As Integer

    <ColumnDbDefaultValue("((0))")> _
    Public Property AjCarpets() As Decimal
        Get
            Return fAjCarpets
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("AjCarpets", fAjCarpets, Value)
        End Set
    End Property
    Dim fAjCarpets As Decimal

    Public Property LastUpdate() As Date
        Get
            Return fLastUpdate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("LastUpdate", fLastUpdate, Value)
        End Set
    End Property
    Dim fLastUpdate As Date

    ''' <summary>
    ''' Built from ID as Pelates builds its OID from PelCode, so the same row always gives the same
    ''' appointment key.
    ''' </summary>
    <PersistentAlias("Concat(PadLeft(ToStr([ID]), 8, '0'), '-0000-0000-0000-000000000000')")> _
    Public ReadOnly Property OID() As String
        Get
            Return EvaluateAlias("OID")
        End Get
    End Property

End Class
