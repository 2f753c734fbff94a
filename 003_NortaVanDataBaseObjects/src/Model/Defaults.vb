Imports DevExpress.Xpo

Namespace Model
''' <summary>
''' The default row of a table: keyed by the table name, Value holds the OID of the row that new
''' records reference when they are created (GuidBase/IntBase AddDefaults, dbHelper.Defaults).
''' </summary>
<Persistent("Defaults")>
Public Class Defaults
    Inherits XPLiteObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private fTable As String
    <Key, Size(128)>
    Public Property Table As String
        Get
            Return fTable
        End Get
        Set(value As String)
            SetPropertyValue("Table", fTable, value)
        End Set
    End Property

    Private fValue As Guid
    Public Property Value As Guid
        Get
            Return fValue
        End Get
        Set(value As Guid)
            SetPropertyValue("Value", fValue, value)
        End Set
    End Property

End Class
End Namespace
