' Maps a small lookup row keyed by a caller-supplied Short, with a 50-character description and a
' load flag, as an XPLiteObject without lock or deferred-deletion columns.
Option Strict On
Option Explicit On

Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Public Class TRTS

    Inherits XPLiteObject

    Private fTRTS_ID As Short
    <Key()>
    Public Property TRTS_ID() As Short
        Get
            Return fTRTS_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("TRTS_ID", fTRTS_ID, value)
        End Set
    End Property

    Private fTRTS_GRDESC As String
    <Size(50)>
    Public Property TRTS_GRDESC() As String
        Get
            Return fTRTS_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRTS_GRDESC", fTRTS_GRDESC, value)
        End Set
    End Property

    Private fTRTS_LOAD As Boolean
    Public Property TRTS_LOAD() As Boolean
        Get
            Return fTRTS_LOAD
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRTS_LOAD", fTRTS_LOAD, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO calls AfterConstruction only for objects created in code, not for ones loaded from the
    ''' database, so defaults for new objects belong here.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
