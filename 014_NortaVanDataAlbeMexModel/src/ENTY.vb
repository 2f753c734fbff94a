' Persists a record with an integer key, a description, a colour, the flags ENTY_OPEN and
' ENTY_CURRENT, and ENTY_START/ENTY_END dates. ENTM and ENTU refer to it through their ENTY_ID
' values. It is an XPCustomObject with optimistic locking turned off, so no lock column guards
' concurrent edits, and Delete only marks the row as deleted.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


<OptimisticLocking(False)>
Public Class ENTY
    Inherits XPCustomObject

    Dim fENTY_ID As Integer
    ''' <summary>
    ''' ENTY_ID is a plain Key and is not generated, so the caller must pick a value that is unique
    ''' before saving.
    ''' </summary>
    <Key> _
    Public Property ENTY_ID As Integer
        Get
            Return fENTY_ID
        End Get
        Set
            SetPropertyValue("ENTY_ID", fENTY_ID, Value)
        End Set
    End Property

    Dim fENTY_GRDESC As String
    <Size(50)> _
    Public Property ENTY_GRDESC As String
        Get
            Return fENTY_GRDESC
        End Get
        Set
            SetPropertyValue("ENTY_GRDESC", fENTY_GRDESC, Value)
        End Set
    End Property

    Dim fENTY_OPEN As Boolean
    Public Property ENTY_OPEN As Boolean
        Get
            Return fENTY_OPEN
        End Get
        Set
            SetPropertyValue("ENTY_OPEN", fENTY_OPEN, Value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing here keeps ENTY_CURRENT true on only one row or ties it to ENTY_OPEN; any such rule
    ''' must be enforced by callers.
    ''' </summary>
    Dim fENTY_CURRENT As Boolean
    Public Property ENTY_CURRENT As Boolean
        Get
            Return fENTY_CURRENT
        End Get
        Set
            SetPropertyValue("ENTY_CURRENT", fENTY_CURRENT, Value)
        End Set
    End Property

    ''' <summary>
    ''' Both dates are Date.MinValue until set, and no order between ENTY_START and ENTY_END is
    ''' checked.
    ''' </summary>
    Dim fENTY_START As Date
    Public Property ENTY_START As Date
        Get
            Return fENTY_START
        End Get
        Set
            SetPropertyValue("ENTY_START", fENTY_START, Value)
        End Set
    End Property

    Dim fENTY_END As Date
    Public Property ENTY_END As Date
        Get
            Return fENTY_END
        End Get
        Set
            SetPropertyValue("ENTY_END", fENTY_END, Value)
        End Set
    End Property

    Dim fENTY_DESC As String
    <Size(50)> _
    Public Property ENTY_DESC As String
        Get
            Return fENTY_DESC
        End Get
        Set
            SetPropertyValue("ENTY_DESC", fENTY_DESC, Value)
        End Set
    End Property

    Dim fENTY_COLOR As String
    <Size(50)> _
    Public Property ENTY_COLOR As String
        Get
            Return fENTY_COLOR
        End Get
        Set
            SetPropertyValue("ENTY_COLOR", fENTY_COLOR, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction
    End Sub

End Class
