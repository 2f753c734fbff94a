' Maps one table row to an XPO persistent object with a Guid key, several short text columns, an
' enabled flag, a default flag and a Short flag value. Every setter calls SetPropertyValue so XPO
' tracks each change.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' There is no lock column, so concurrent saves are not detected and the later one overwrites the
''' earlier.
''' </summary>
<OptimisticLocking(False)>
Public Class CNTS
    Inherits XPCustomObject

    Private fCNTS_ID As Guid
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property CNTS_ID As Guid
        Get
            Return fCNTS_ID
        End Get
        Set(value As Guid)
            ' The non-generic SetPropertyValue overload behaves like the generic one, and NameOf
            ' keeps the name string in step if the property is renamed.
            SetPropertyValue(NameOf(CNTS_ID), fCNTS_ID, value)
        End Set
    End Property

    Private fCNTS_GRDESC As String
    <Size(50)>
    Public Property CNTS_GRDESC As String
        Get
            Return fCNTS_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CNTS_GRDESC), fCNTS_GRDESC, value)
        End Set
    End Property

    Private fCNTS_COLOR As String
    ''' <summary>
    ''' With no Size attribute, XPO uses its default string length of 100 characters for this
    ''' column.
    ''' </summary>
    Public Property CNTS_COLOR As String
        Get
            Return fCNTS_COLOR
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CNTS_COLOR), fCNTS_COLOR, value)
        End Set
    End Property

    Private fCNTS_SORT As String
    ''' <summary>
    ''' This column holds at most four characters and is text, so ordering by it compares
    ''' characters: "10" sorts before "9" unless values are padded, as in "0009" and "0010".
    ''' </summary>
    <Size(4)>
    Public Property CNTS_SORT As String
        Get
            Return fCNTS_SORT
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CNTS_SORT), fCNTS_SORT, value)
        End Set
    End Property

    Private fCNTS_ENABLED As Boolean
    Public Property CNTS_ENABLED As Boolean
        Get
            Return fCNTS_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(CNTS_ENABLED), fCNTS_ENABLED, value)
        End Set
    End Property

    Private fCNTS_ICON As String
    <Size(50)>
    Public Property CNTS_ICON As String
        Get
            Return fCNTS_ICON
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CNTS_ICON), fCNTS_ICON, value)
        End Set
    End Property

    ''' <summary>
    ''' Because this is a Short, stored values range from -32768 to 32767.
    ''' </summary>
    Private fCNTS_FLAG As Short
    Public Property CNTS_FLAG As Short
        Get
            Return fCNTS_FLAG
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(CNTS_FLAG), fCNTS_FLAG, value)
        End Set
    End Property

    Private fCNTS_DEFAULT As Boolean
    ''' <summary>
    ''' Nothing in this class keeps the default flag on a single row, so several rows can hold True.
    ''' </summary>
    Public Property CNTS_DEFAULT As Boolean
        Get
            Return fCNTS_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(CNTS_DEFAULT), fCNTS_DEFAULT, value)
        End Set
    End Property

    Private fCNTS_DESC As String
    <Size(50)>
    Public Property CNTS_DESC As String
        Get
            Return fCNTS_DESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CNTS_DESC), fCNTS_DESC, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.

    End Sub

End Class
