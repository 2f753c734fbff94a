' Maps a row tied to a parent by CNT_ID, holding an entry date and two unbounded text columns. As
' an XPCustomObject with OptimisticLocking(False), a delete marks the row instead of removing it.
' Concurrent saves of the same row are not checked for conflicts, so the last one wins.
Imports System
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class CNNT
    Inherits XPCustomObject

    Private fCNT_ID As Guid
    ''' <summary>
    ''' A non-unique named index, so several rows can point at one CNT_ID and be fetched together
    ''' quickly.
    ''' </summary>
    <Indexed(Name:="IX_CNNT_CNT_ID")>
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property

    Private fCNNT_ID As Guid
    ''' <summary>
    ''' XPO generates this Guid key itself for new objects. The newid() default becomes part of the
    ''' column only when XPO creates the schema, and it serves rows inserted directly.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property CNNT_ID As Guid
        Get
            Return fCNNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNNT_ID", fCNNT_ID, value)
        End Set
    End Property

    Private fCNNT_GRDESC As String
    <Size(SizeAttribute.Unlimited)>
    Public Property CNNT_GRDESC As String
        Get
            Return fCNNT_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue("CNNT_GRDESC", fCNNT_GRDESC, value)
        End Set
    End Property

    Private fCNNT_ENTRY As Date
    ''' <summary>
    ''' AfterConstruction sets nothing, so this date is not filled automatically when a new object
    ''' is made.
    ''' </summary>
    Public Property CNNT_ENTRY As Date
        Get
            Return fCNNT_ENTRY
        End Get
        Set(value As Date)
            SetPropertyValue("CNNT_ENTRY", fCNNT_ENTRY, value)
        End Set
    End Property

    Private fCNNT_DESC As String
    <Size(SizeAttribute.Unlimited)>
    Public Property CNNT_DESC As String
        Get
            Return fCNNT_DESC
        End Get
        Set(value As String)
            SetPropertyValue("CNNT_DESC", fCNNT_DESC, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
