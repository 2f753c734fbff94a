' Maps one table row to an XPO persistent object with a Guid key, two 50-character text columns,
' an unlimited text column and a default flag, and each setter calls SetPropertyValue so XPO
' tracks changes.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

<OptimisticLocking(False)>
Public Class CNTT
    Inherits XPCustomObject

    Private fCNTT_ID As Guid
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property CNTT_ID As Guid
        Get
            Return fCNTT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(CNTT_ID), fCNTT_ID, value)
        End Set
    End Property

    Private fCNTT_GRDESC As String
    <Size(50)>
    Public Property CNTT_GRDESC As String
        Get
            Return fCNTT_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CNTT_GRDESC), fCNTT_GRDESC, value)
        End Set
    End Property

    Private fCNTT_ICON As String
    ''' <summary>
    ''' Unlimited size maps to the provider's largest text type instead of a fixed-width column, so
    ''' the value has no length cap here.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property CNTT_ICON As String
        Get
            Return fCNTT_ICON
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CNTT_ICON), fCNTT_ICON, value)
        End Set
    End Property

    Private fCNTT_DEFAULT As Boolean
    ''' <summary>
    ''' This is only a stored Boolean, and no code here keeps other rows' flag False when one row is
    ''' set.
    ''' </summary>
    Public Property CNTT_DEFAULT As Boolean
        Get
            Return fCNTT_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(CNTT_DEFAULT), fCNTT_DEFAULT, value)
        End Set
    End Property

    Private fCNTT_DESC As String
    <Size(50)>
    Public Property CNTT_DESC As String
        Get
            Return fCNTT_DESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CNTT_DESC), fCNTT_DESC, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.

    End Sub
    ''' <summary>
    ''' This runs only for objects created in code, never for loaded rows, so initial values such as
    ''' CNTT_DEFAULT belong here.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.

    End Sub

End Class
