' Maps one row of the XPO table SSCT, keyed by a database-assigned integer identity, with the same
' caption, description, icon, parent and alias column sizes as SSCC plus an integer SSCT_TYPE and
' an unlimited SSCT_USEDIN string. Being an XPCustomObject without OptimisticLocking(False), it
' gets the lock column that is checked on save, and deletion is deferred.
Imports DevExpress.Xpo

Public Class SSCT
    Inherits XPCustomObject

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Runs only for instances created in code, not for loaded ones.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fSSCT_TYPE As Integer
    Private fSSCT_ID As Integer
    Private fSSCT_CAPTION As String
    Private fSSCT_DESC As String
    Private fSSCT_ICON As Byte()
    Private fSSCT_PARENT As String
    Private fSSCT_USEDIN As String
    Private fSSCT_ALIAS As String

    ''' <summary>
    ''' Plain integer, not the key; no values are checked here.
    ''' </summary>
    Public Property SSCT_TYPE As Integer
        Get
            Return fSSCT_TYPE
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SSCT_TYPE", fSSCT_TYPE, value)
        End Set
    End Property

    ''' <summary>
    ''' Identity key, filled by the database on insert.
    ''' </summary>
    <Key(True)>
    Public Property SSCT_ID As Integer
        Get
            Return fSSCT_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SSCT_ID", fSSCT_ID, value)
        End Set
    End Property

    <Size(200)>
    Public Property SSCT_CAPTION As String
        Get
            Return fSSCT_CAPTION
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCT_CAPTION", fSSCT_CAPTION, value)
        End Set
    End Property

    <Size(200)>
    Public Property SSCT_DESC As String
        Get
            Return fSSCT_DESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCT_DESC", fSSCT_DESC, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited binary column, visible to design-time tools as on SSCC.
    ''' </summary>
    <Size(-1), MemberDesignTimeVisibility(True)>
    Public Property SSCT_ICON As Byte()
        Get
            Return fSSCT_ICON
        End Get
        Set(value As Byte())
            SetPropertyValue(Of Byte())("SSCT_ICON", fSSCT_ICON, value)
        End Set
    End Property

    <Size(20)>
    Public Property SSCT_PARENT As String
        Get
            Return fSSCT_PARENT
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCT_PARENT", fSSCT_PARENT, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) removes the length cap.
    ''' </summary>
    <Size(-1)>
    Public Property SSCT_USEDIN As String
        Get
            Return fSSCT_USEDIN
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCT_USEDIN", fSSCT_USEDIN, value)
        End Set
    End Property

    <Size(20)>
    Public Property SSCT_ALIAS As String
        Get
            Return fSSCT_ALIAS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCT_ALIAS", fSSCT_ALIAS, value)
        End Set
    End Property

End Class
