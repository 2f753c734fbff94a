' Stores one PAYT row in XPO. Unlike the XPLiteObject classes beside it, PAYT derives from
' XPCustomObject. By default that keeps deleted rows with a GCRecord mark instead of removing
' them, and XPO queries skip marked rows. OptimisticLocking(False) drops the lock column, so
' concurrent edits go undetected and the last commit wins.
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class PAYT
    Inherits XPCustomObject

    Private fPAYT_ID As Guid
    Private fPAYT_GRDESC As String
    Private fPAYT_S As Boolean
    Private fPAYT_DEFAULT As Boolean
    Private fPAYT_DESC As String
    Private fPAYT_ICON As String

    ''' <summary>
    ''' XPO generates the Guid on first save; the newid() default applies only to inserts that omit
    ''' the column.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property PAYT_ID As Guid
        Get
            Return fPAYT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PAYT_ID", fPAYT_ID, value)
        End Set
    End Property

    <Size(50)>
    Public Property PAYT_GRDESC As String
        Get
            Return fPAYT_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PAYT_GRDESC", fPAYT_GRDESC, value)
        End Set
    End Property

    Public Property PAYT_S As Boolean
        Get
            Return fPAYT_S
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PAYT_S", fPAYT_S, value)
        End Set
    End Property

    Public Property PAYT_DEFAULT As Boolean
        Get
            Return fPAYT_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PAYT_DEFAULT", fPAYT_DEFAULT, value)
        End Set
    End Property

    <Size(50)>
    Public Property PAYT_DESC As String
        Get
            Return fPAYT_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PAYT_DESC", fPAYT_DESC, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) maps PAYT_ICON to an unlimited-length text column, unlike the two 50-character
    ''' description fields.
    ''' </summary>
    <Size(-1)>
    Public Property PAYT_ICON As String
        Get
            Return fPAYT_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PAYT_ICON", fPAYT_ICON, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
