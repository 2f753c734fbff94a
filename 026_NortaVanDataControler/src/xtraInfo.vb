' Holds per-year, per-state totals of pieces and repairs in xtraInfoSum. Also provides a Range
' iterator that yields Long values.
Imports NortaVan.Core.Resources
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.Siore
Public Class xtraInfoSum

    ''' <summary>
    ''' The constructor fills all four fields at once. Each property stays writable afterwards.
    ''' </summary>
    Public Sub New(Year As Short, State As Short, Pieces As Integer, Repairs As Integer)
        _year = Year
        _state = State
        _pieces = Pieces
        _repairs = Repairs
    End Sub

    Private _year As Short

    Public Property Year() As Short
        Get
            Return _year
        End Get
        Set(ByVal value As Short)
            _year = value
        End Set
    End Property
    Private _state As Short

    Public Property State() As Short
        Get
            Return _state
        End Get
        Set(ByVal value As Short)
            _state = value
        End Set
    End Property
    Private _pieces As Integer
    Public Property Pieces() As Integer
        Get
            Return _pieces
        End Get
        Set(ByVal value As Integer)
            _pieces = value
        End Set
    End Property
    Private _repairs As Integer
    Public Property Repairs() As Integer
        Get
            Return _repairs
        End Get
        Set(ByVal value As Integer)
            _repairs = value
        End Set
    End Property
End Class

Module Enumerable
    ''' <summary>
    ''' Yields count consecutive values starting at start. For example, Range(5, 3) yields 5, 6 and
    ''' 7, and a count of zero or less yields nothing.
    ''' </summary>
    Public Iterator Function Range(start As Long, count As Integer) As Generic.IEnumerable(Of Long)
        ' The end is computed as a Long, so start + count overflows only past Long.MaxValue. Under
        ' VB's default checking, that throws OverflowException.
        Dim [end] As Long = start + count
        For index As Long = start To [end] - 1
            Yield index
        Next
    End Function

End Module
