' Maps a persistent XPO record with an integer key filled on insert, a short description, an icon
' name, two integers and four flags, with the same columns as AppointmentStatus under another
' prefix. It derives from XPCustomObject with optimistic locking turned off, so concurrent saves
' are not version-checked and the last one wins. Deletion still follows XPCustomObject's deferred
' mode, which marks rows instead of removing them.
Imports DevExpress.Xpo
Imports System

<OptimisticLocking(False)>
Public Class APST
    Inherits XPCustomObject

    Private fAPST_ID As Integer
    ''' <summary>
    ''' Key(True) on an Integer makes this an auto-increment identity column, so APST_ID reads 0 on
    ''' a new object until it is committed and then takes the value the database assigned.
    ''' </summary>
    <Key(True)>
    Public Property APST_ID() As Integer
        Get
            Return fAPST_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("APST_ID", fAPST_ID, value)
        End Set
    End Property

    Private fAPST_DESC As String
    ''' <summary>
    ''' The setter does not check length. The 50-character limit applies only to the column XPO
    ''' creates.
    ''' </summary>
    <Size(50)>
    Public Property APST_DESC() As String
        Get
            Return fAPST_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APST_DESC", fAPST_DESC, value)
        End Set
    End Property

    Private fAPST_ICON As String
    <Size(50)>
    Public Property APST_ICON() As String
        Get
            Return fAPST_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APST_ICON", fAPST_ICON, value)
        End Set
    End Property

    Private fAPST_DEFAULT As Boolean
    Public Property APST_DEFAULT() As Boolean
        Get
            Return fAPST_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APST_DEFAULT", fAPST_DEFAULT, value)
        End Set
    End Property

    Private fAPST_NS As Integer
    ''' <summary>
    ''' APST_NS and APST_BS are plain integers with no range checks, so any Integer value is stored
    ''' as given.
    ''' </summary>
    Public Property APST_NS() As Integer
        Get
            Return fAPST_NS
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("APST_NS", fAPST_NS, value)
        End Set
    End Property

    Private fAPST_BS As Integer
    Public Property APST_BS() As Integer
        Get
            Return fAPST_BS
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("APST_BS", fAPST_BS, value)
        End Set
    End Property

    Private fAPST_IND As Boolean
    Public Property APST_IND() As Boolean
        Get
            Return fAPST_IND
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APST_IND", fAPST_IND, value)
        End Set
    End Property

    Private fAPST_FINAL As Boolean
    Public Property APST_FINAL() As Boolean
        Get
            Return fAPST_FINAL
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APST_FINAL", fAPST_FINAL, value)
        End Set
    End Property

    Private fAPST_CLD As Boolean
    Public Property APST_CLD() As Boolean
        Get
            Return fAPST_CLD
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APST_CLD", fAPST_CLD, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
