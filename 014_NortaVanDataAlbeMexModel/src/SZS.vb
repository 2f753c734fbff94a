' Maps a small lookup row to an XPO object with a generated Guid key, a 50-character description,
' a short sort string and an Int16 value. Each setter goes through SetPropertyValue, so the owning
' session tracks changes.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Public Class SZS
    Inherits XPLiteObject

    Dim fSZS_ID As System.Guid
    <KeyAttribute(True), ColumnDbDefaultValueAttribute("(newid())")>
    Public Property SZS_ID() As System.Guid
        Get
            Return fSZS_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("SZS_ID", fSZS_ID, value)
        End Set
    End Property
    Dim fSZS_GRDESC As String
    <Size(50)>
    Public Property SZS_GRDESC() As String
        Get
            Return fSZS_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SZS_GRDESC", fSZS_GRDESC, value)
        End Set
    End Property
    Dim fSZS_SORT As String
    ''' <summary>
    ''' SZS_SORT is a string of at most five characters, so ordering by it is textual. For example,
    ''' "10" sorts before "9" unless the values are padded to the same width.
    ''' </summary>
    <Size(5)>
    Public Property SZS_SORT() As String
        Get
            Return fSZS_SORT
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SZS_SORT", fSZS_SORT, value)
        End Set
    End Property
    Dim fSZS_VP As Int16
    Public Property SZS_VP() As Int16
        Get
            Return fSZS_VP
        End Get
        Set(ByVal value As Int16)
            SetPropertyValue("SZS_VP", fSZS_VP, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
