' Maps one PRFS row to XPO as an XPCustomObject with optimistic locking turned off. Deleted rows
' are therefore kept with a GCRecord mark by default, and concurrent edits go undetected.
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class PRFS
    Inherits XPCustomObject

    Private fPRFS_ID As Guid
    Private fPRFS_GRDESC As String
    Private fPRFS_DEFAULT As Boolean
    Private fPRFS_DESC As String
    Private fPRFS_ICON As String

    ''' <summary>
    ''' XPO fills the Guid on save; the newid() default covers only inserts that omit the column.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property PRFS_ID As Guid
        Get
            Return fPRFS_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PRFS_ID", fPRFS_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' With no Size attribute, XPO gives PRFS_GRDESC and PRFS_DESC its default string width of 100
    ''' characters when it creates the columns.
    ''' </summary>
    Public Property PRFS_GRDESC As String
        Get
            Return fPRFS_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PRFS_GRDESC", fPRFS_GRDESC, value)
        End Set
    End Property

    Public Property PRFS_DEFAULT As Boolean
        Get
            Return fPRFS_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRFS_DEFAULT", fPRFS_DEFAULT, value)
        End Set
    End Property

    Public Property PRFS_DESC As String
        Get
            Return fPRFS_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PRFS_DESC", fPRFS_DESC, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) makes PRFS_ICON unlimited in length, unlike the two description columns.
    ''' </summary>
    <Size(-1)>
    Public Property PRFS_ICON As String
        Get
            Return fPRFS_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PRFS_ICON", fPRFS_ICON, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
