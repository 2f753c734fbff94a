' Maps a row to an XPO persistent object with a Guid key that XPO generates. The row carries codes
' and descriptions, a start/end DateTime pair, a discount, flags, and Guid and Int32 identifiers
' of other records. Every setter goes through SetPropertyValue, so the owning session tracks
' changes until it commits them.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
''' <summary>
''' XPCustomObject keeps deferred deletion, so a deleted object stays in the table, marked rather
''' than removed. Switching off optimistic locking means concurrent saves of the same row are not
''' detected as conflicts.
''' </summary>
<OptimisticLockingAttribute(False)>
Public Class SZN
    Inherits XPCustomObject

    Dim fSZN_ID As System.Guid
    <KeyAttribute(True), ColumnDbDefaultValueAttribute("(newid())")>
    Public Property SZN_ID() As System.Guid
        Get
            Return fSZN_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("SZN_ID", fSZN_ID, value)
        End Set
    End Property
    Dim fSZN_CODE As String
    <Size(50)>
    Public Property SZN_CODE() As String
        Get
            Return fSZN_CODE
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SZN_CODE", fSZN_CODE, value)
        End Set
    End Property
    Dim fSZN_GRDESC As String
    <Size(50)>
    Public Property SZN_GRDESC() As String
        Get
            Return fSZN_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SZN_GRDESC", fSZN_GRDESC, value)
        End Set
    End Property
    Dim fSZN_ENDESC As String
    <Size(50)>
    Public Property SZN_ENDESC() As String
        Get
            Return fSZN_ENDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SZN_ENDESC", fSZN_ENDESC, value)
        End Set
    End Property
    Dim fSZN_SORT As String
    <Size(50)>
    Public Property SZN_SORT() As String
        Get
            Return fSZN_SORT
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SZN_SORT", fSZN_SORT, value)
        End Set
    End Property
    Dim fSZN_SC As String
    ''' <summary>
    ''' Size(2) limits the column to two characters in a schema that XPO creates. Longer values are
    ''' rejected or cut by the database on save, not by this setter.
    ''' </summary>
    <Size(2)>
    Public Property SZN_SC() As String
        Get
            Return fSZN_SC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SZN_SC", fSZN_SC, value)
        End Set
    End Property
    Dim fSZN_EAN As String
    ''' <summary>
    ''' Limited to four characters in the same way as SZN_SC.
    ''' </summary>
    <Size(4)>
    Public Property SZN_EAN() As String
        Get
            Return fSZN_EAN
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SZN_EAN", fSZN_EAN, value)
        End Set
    End Property
    ''' <summary>
    ''' SZN_START and SZN_END are independent. Nothing in this class checks that the start falls
    ''' before the end, and a new object holds DateTime.MinValue in both until they are set.
    ''' </summary>
    Dim fSZN_START As System.DateTime
    Public Property SZN_START() As System.DateTime
        Get
            Return fSZN_START
        End Get
        Set(ByVal value As System.DateTime)
            SetPropertyValue("SZN_START", fSZN_START, value)
        End Set
    End Property
    Dim fSZN_END As System.DateTime
    Public Property SZN_END() As System.DateTime
        Get
            Return fSZN_END
        End Get
        Set(ByVal value As System.DateTime)
            SetPropertyValue("SZN_END", fSZN_END, value)
        End Set
    End Property
    Dim fSZN_DISCOUNT As Decimal
    Public Property SZN_DISCOUNT() As Decimal
        Get
            Return fSZN_DISCOUNT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SZN_DISCOUNT", fSZN_DISCOUNT, value)
        End Set
    End Property
    ''' <summary>
    ''' This class places no limit on how many rows have SZN_CURRENT or SZN_ENABLED set. Any such
    ''' rule has to be kept by the code that saves these objects.
    ''' </summary>
    Dim fSZN_CURRENT As Boolean
    Public Property SZN_CURRENT() As Boolean
        Get
            Return fSZN_CURRENT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("SZN_CURRENT", fSZN_CURRENT, value)
        End Set
    End Property
    Dim fSZN_OWNER As System.Guid
    Public Property SZN_OWNER() As System.Guid
        Get
            Return fSZN_OWNER
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("SZN_OWNER", fSZN_OWNER, value)
        End Set
    End Property
    Dim fTRNM_ID As System.Guid
    Public Property TRNM_ID() As System.Guid
        Get
            Return fTRNM_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' ENTS_ID and ENTY_ID are plain Int32 values, not XPO references, and are 0 until assigned.
    ''' </summary>
    Dim fENTS_ID As Int32
    Public Property ENTS_ID() As Int32
        Get
            Return fENTS_ID
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("ENTS_ID", fENTS_ID, value)
        End Set
    End Property
    Dim fENTY_ID As Int32
    Public Property ENTY_ID() As Int32
        Get
            Return fENTY_ID
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("ENTY_ID", fENTY_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' Short is the Visual Basic alias of Int16, so this field has the same -32768 to 32767 range
    ''' as the Int16 fields elsewhere.
    ''' </summary>
    Dim fSZN_PLC_CODE As Short
    Public Property SZN_PLC_CODE() As Short
        Get
            Return fSZN_PLC_CODE
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("SZN_PLC_CODE", fSZN_PLC_CODE, value)
        End Set
    End Property
    Dim fSZN_ENABLED As Boolean
    Public Property SZN_ENABLED() As Boolean
        Get
            Return fSZN_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("SZN_ENABLED", fSZN_ENABLED, value)
        End Set
    End Property
    ''' <summary>
    ''' Every instance is bound to the Session passed in, and only that session can save or delete
    ''' it.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
