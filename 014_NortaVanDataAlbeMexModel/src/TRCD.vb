' Maps a row with a generated Guid key that belongs to another record through the plain Guid in
' TRCK_ID. It holds a 50-character code, an Int32 quantity and remarks. Each setter goes through
' SetPropertyValue for the owning session.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Public Class TRCD
    Inherits XPLiteObject

    ''' <summary>
    ''' TRCK_ID has the same name and Guid type as the key of TRCK, but XPO does not enforce the
    ''' link, so it is Guid.Empty until assigned.
    ''' </summary>
    Dim fTRCK_ID As System.Guid
    Public Property TRCK_ID() As System.Guid
        Get
            Return fTRCK_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("TRCK_ID", fTRCK_ID, value)
        End Set
    End Property
    Dim fTRCD_ID As System.Guid
    <KeyAttribute(True), ColumnDbDefaultValueAttribute("(newid())")>
    Public Property TRCD_ID() As System.Guid
        Get
            Return fTRCD_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("TRCD_ID", fTRCD_ID, value)
        End Set
    End Property
    Dim fTRCD_CODE As String
    <Size(50)>
    Public Property TRCD_CODE() As String
        Get
            Return fTRCD_CODE
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCD_CODE", fTRCD_CODE, value)
        End Set
    End Property
    ''' <summary>
    ''' An Int32 quantity with no range check here. Negative and zero values are stored as given.
    ''' </summary>
    Dim fTRCD_QNT As Int32
    Public Property TRCD_QNT() As Int32
        Get
            Return fTRCD_QNT
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("TRCD_QNT", fTRCD_QNT, value)
        End Set
    End Property
    ''' <summary>
    ''' Without a Size attribute, XPO's default string length of 100 characters applies to the
    ''' column.
    ''' </summary>
    Dim fTRCD_REMARKS As String
    Public Property TRCD_REMARKS() As String
        Get
            Return fTRCD_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCD_REMARKS", fTRCD_REMARKS, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
