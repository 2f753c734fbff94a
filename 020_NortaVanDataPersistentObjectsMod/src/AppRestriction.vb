' Stores a per-day restriction record in AppRestrictions, with its GUID key supplied by GuidBase.
' Day, AllowReceipts and AllowDeliveries are all kept as free text, and nothing here checks their
' format, so callers must agree on what the values mean.
Imports DevExpress.Xpo

<Persistent("AppRestrictions")>
Public Class AppRestriction
    Inherits NortaVan.Data.BaseObjects.Model.GuidBase

    Private fDay As String
    Private fAllowReceipts As String
    Private fAllowDeliveries As String

    Public Sub New()
        ' Uses XPO's default session; the session overload attaches the record to a chosen session
        ' instead.
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Public Property Day As String
        Get
            Return fDay
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Day", fDay, value)
        End Set
    End Property

    Public Property AllowReceipts As String
        Get
            Return fAllowReceipts
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("AllowReceipts", fAllowReceipts, value)
        End Set
    End Property

    Public Property AllowDeliveries As String
        Get
            Return fAllowDeliveries
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("AllowDeliveries", fAllowDeliveries, value)
        End Set
    End Property

End Class
