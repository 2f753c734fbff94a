' Persists a File subtype in the SqliteFiles table that adds a Truck string. The parameterless
' constructor binds new objects to XPO's Session.DefaultSession, and the other constructor uses
' the session it is given.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("SqliteFiles")> <oEntryMethod(EntryMethod.Browse)>
Public Class Sqlite
    Inherits File
    Private fTruck As String

    Public Property Truck As String
        Get
            Return fTruck
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Truck), fTruck, Value)
        End Set
    End Property

    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
