' Maps a row with a generated Guid key and descriptive text, remarks, a mobile string, and active
' and default flags. It derives from XPCustomObject with optimistic locking off, so deletions are
' deferred and concurrent saves overwrite each other. Each setter goes through SetPropertyValue
' for the owning session.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
<OptimisticLockingAttribute(False)>
Public Class TRCK
    Inherits XPCustomObject

    Dim fTRCK_ID As System.Guid
    <KeyAttribute(True), ColumnDbDefaultValueAttribute("(newid())")>
    Public Property TRCK_ID() As System.Guid
        Get
            Return fTRCK_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("TRCK_ID", fTRCK_ID, value)
        End Set
    End Property
    Dim fTRCK_GRDESC As String
    <Size(50)>
    Public Property TRCK_GRDESC() As String
        Get
            Return fTRCK_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCK_GRDESC", fTRCK_GRDESC, value)
        End Set
    End Property
    Dim fTRCK_RN As String
    <Size(50)>
    Public Property TRCK_RN() As String
        Get
            Return fTRCK_RN
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCK_RN", fTRCK_RN, value)
        End Set
    End Property
    ''' <summary>
    ''' TRCK_REMARKS and TRCK_MOBILE have no Size attribute, so XPO's default string length of 100
    ''' characters applies to both.
    ''' </summary>
    Dim fTRCK_REMARKS As String
    Public Property TRCK_REMARKS() As String
        Get
            Return fTRCK_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCK_REMARKS", fTRCK_REMARKS, value)
        End Set
    End Property
    ''' <summary>
    ''' The two flags are independent, so a row can be the default while inactive. Nothing in this
    ''' class limits the default flag to one row.
    ''' </summary>
    Dim fTRCK_ACTIVE As Boolean
    Public Property TRCK_ACTIVE() As Boolean
        Get
            Return fTRCK_ACTIVE
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRCK_ACTIVE", fTRCK_ACTIVE, value)
        End Set
    End Property
    Dim fTRCK_DEFAULT As Boolean
    Public Property TRCK_DEFAULT() As Boolean
        Get
            Return fTRCK_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRCK_DEFAULT", fTRCK_DEFAULT, value)
        End Set
    End Property
    Dim fTRCK_DESC As String
    <Size(50)>
    Public Property TRCK_DESC() As String
        Get
            Return fTRCK_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCK_DESC", fTRCK_DESC, value)
        End Set
    End Property
    Dim fTRCK_MOBILE As String
    Public Property TRCK_MOBILE() As String
        Get
            Return fTRCK_MOBILE
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCK_MOBILE", fTRCK_MOBILE, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Runs only for objects created in code. Both flags start at False here, because nothing else
    ''' sets them.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
