' Maps a row keyed by a table name and a MAC string that holds two Int64 counters and two DateTime
' values. The key is a compound structure field, and the other four properties are tracked through
' SetPropertyValue.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Public Class TBLU
    Inherits XPLiteObject

    ''' <summary>
    ''' Int64 counters give plenty of room, but nothing in this class increments them. Callers read,
    ''' change and save them through the owning session.
    ''' </summary>
    Dim fsCounter As Int64
    Public Property sCounter() As Int64
        Get
            Return fsCounter
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue("sCounter", fsCounter, value)
        End Set
    End Property
    Dim fuCounter As Int64
    Public Property uCounter() As Int64
        Get
            Return fuCounter
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue("uCounter", fuCounter, value)
        End Set
    End Property
    Dim fLastSelect As System.DateTime
    Public Property LastSelect() As System.DateTime
        Get
            Return fLastSelect
        End Get
        Set(ByVal value As System.DateTime)
            SetPropertyValue("LastSelect", fLastSelect, value)
        End Set
    End Property
    Dim fLastUpdate As System.DateTime
    Public Property LastUpdate() As System.DateTime
        Get
            Return fLastUpdate
        End Get
        Set(ByVal value As System.DateTime)
            SetPropertyValue("LastUpdate", fLastUpdate, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' The key is the pair TableName and MAC. Its members are assigned directly on the structure
    ''' field and so bypass SetPropertyValue.
    ''' </summary>
    <KeyAttribute(), PersistentAttribute()> Public CompoundKey1 As CompoundKey1Struct
    Structure CompoundKey1Struct
        <SizeAttribute(50), PersistentAttribute("TableName")> Public Property TableName As String
        ''' <summary>
        ''' Size 12 caps MAC at twelve characters in a schema that XPO creates.
        ''' </summary>
        <SizeAttribute(12), PersistentAttribute("MAC")> Public Property MAC As String
    End Structure

End Class
