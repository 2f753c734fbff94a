' Maps a lookup row keyed by a hand-assigned Int32, with two 50-character descriptions and a
' default flag. It derives from XPCustomObject with optimistic locking turned off, so deletes are
' deferred and concurrent saves are not checked for conflicts.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
<OptimisticLockingAttribute(False)>
Public Class TAXC
    Inherits XPCustomObject

    Dim fTAXC_ID As Int32
    ''' <summary>
    ''' The key is not generated. TAXC_ID must be set before the first save and must be unique in
    ''' the table.
    ''' </summary>
    <KeyAttribute()>
    Public Property TAXC_ID() As Int32
        Get
            Return fTAXC_ID
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("TAXC_ID", fTAXC_ID, value)
        End Set
    End Property
    Dim fTAXC_GRDESC As String
    <Size(50)>
    Public Property TAXC_GRDESC() As String
        Get
            Return fTAXC_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TAXC_GRDESC", fTAXC_GRDESC, value)
        End Set
    End Property
    ''' <summary>
    ''' No code here clears TAXC_DEFAULT on other rows, so more than one row can carry it.
    ''' </summary>
    Dim fTAXC_DEFAULT As Boolean
    Public Property TAXC_DEFAULT() As Boolean
        Get
            Return fTAXC_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TAXC_DEFAULT", fTAXC_DEFAULT, value)
        End Set
    End Property
    Dim fTAXC_DESC As String
    <Size(50)>
    Public Property TAXC_DESC() As String
        Get
            Return fTAXC_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TAXC_DESC", fTAXC_DESC, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
