' Maps one row of the XPO table SZ: a generated Guid key, code, description and sort strings, an
' integer SZT_ID, three further Guids and a default flag. OptimisticLocking(False) on this
' XPCustomObject removes the lock column, so simultaneous edits are saved without a conflict
' check, while deletion stays deferred. SZD rows hold this key in their SZ_ID column.
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class SZ
    Inherits XPCustomObject

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fCNT_ID As Guid
    Private fSZ_ID As Guid
    Private fSZ_CODE As String
    Private fSZ_GRDESC As String
    Private fSZ_SORT As String
    Private fSZT_ID As Integer
    Private fMTRL_ID As Guid
    Private fSZN_ID As Guid
    Private fSZ_DEFAULT As Boolean

    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CNT_ID", fCNT_ID, value)
        End Set
    End Property
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property SZ_ID As Guid
        Get
            Return fSZ_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SZ_ID", fSZ_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' The code column is capped at 20 characters.
    ''' </summary>
    <Size(20)>
    Public Property SZ_CODE As String
        Get
            Return fSZ_CODE
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SZ_CODE", fSZ_CODE, value)
        End Set
    End Property
    <Size(50)>
    Public Property SZ_GRDESC As String
        Get
            Return fSZ_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SZ_GRDESC", fSZ_GRDESC, value)
        End Set
    End Property
    ''' <summary>
    ''' A 10-character string, so if rows are ordered by it they compare as text: "10" comes before
    ''' "9" unless padded.
    ''' </summary>
    <Size(10)>
    Public Property SZ_SORT As String
        Get
            Return fSZ_SORT
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SZ_SORT", fSZ_SORT, value)
        End Set
    End Property
    ''' <summary>
    ''' Integer, while the other _ID columns on this class are Guids.
    ''' </summary>
    Public Property SZT_ID As Integer
        Get
            Return fSZT_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SZT_ID", fSZT_ID, value)
        End Set
    End Property
    Public Property MTRL_ID As Guid
        Get
            Return fMTRL_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("MTRL_ID", fMTRL_ID, value)
        End Set
    End Property
    Public Property SZN_ID As Guid
        Get
            Return fSZN_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SZN_ID", fSZN_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' Nothing here keeps only one row flagged; any number of rows may hold True.
    ''' </summary>
    Public Property SZ_DEFAULT As Boolean
        Get
            Return fSZ_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SZ_DEFAULT", fSZ_DEFAULT, value)
        End Set
    End Property
End Class
