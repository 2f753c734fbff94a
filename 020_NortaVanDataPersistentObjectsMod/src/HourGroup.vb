' Stores hour ranges in the HourGroups table as a Start and Finish pair plus a ForeColor string;
' the constructor gives each new object the same fixed moment for both ends.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("HourGroups")> <oTableCategorie(TableCategorie.HourGroups)> Public Class HourGroup
    Inherits Auxiliary

    Private fStart As Date
    Private fFinish As Date
    Private fForeColor As String

    ''' <summary>
    ''' The index named UniqueGroup covers Start and Finish together but is not declared Unique, so
    ''' it speeds lookups without rejecting duplicate ranges.
    ''' </summary>
    <Indexed("Finish", Name:="UniqueGroup")> <oColumnRole(FieldRole.vTime)> Public Property Start As Date
        Get
            Return fStart
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Start", fStart, value)
        End Set
    End Property
    <oColumnRole(FieldRole.vTime)> Public Property Finish As Date
        Get
            Return fFinish
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Finish", fFinish, value)
        End Set
    End Property
    <oColumnRole(FieldRole.vColor)> Public Property ForeColor As String
        Get
            Return fForeColor
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ForeColor", fForeColor, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
        ' IsLoading is True while XPO builds the object from a stored row, so the defaults below
        ' apply only to objects created in code and never overwrite loaded values.
        If IsLoading Then Return
        Start = New Date(1900, 1, 1, 0, 0, 0)
        Finish = New Date(1900, 1, 1, 0, 0, 0)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
