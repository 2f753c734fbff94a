''' <summary>
''' Maps rows of a lookup table keyed by a Short that ISMS.ISTP_ID holds. Each row has a
''' 50-character description, two Boolean flags, and unlimited icon and color strings. Changes reach
''' the owning Session through SetPropertyValue in each setter, and the class has no logic beyond
''' storing what it is given.
''' </summary>
Public Class ISTP
    Inherits DevExpress.Xpo.XPLiteObject

    Public Sub New(ByVal Session As DevExpress.Xpo.Session)
        MyBase.New(Session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    '-------------------------------------
    Private fISTP_ID As Short
    ''' <summary>
    ''' The key is not generated: assign a unique ISTP_ID before the first save, because new objects
    ''' otherwise all start at 0.
    ''' </summary>
    <DevExpress.Xpo.Key()>
    Public Property ISTP_ID() As Short
        Get
            Return fISTP_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("ISTP_ID", fISTP_ID, value)
        End Set
    End Property
    '-------------------------------------
    Private fISTP_GRDESC As String
    <DevExpress.Xpo.Size(50)>
    Public Property ISTP_GRDESC() As String
        Get
            Return fISTP_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISTP_GRDESC", fISTP_GRDESC, value)
        End Set
    End Property
    '-------------------------------------
    Private fISTP_ENABLED As Boolean
    Public Property ISTP_ENABLED() As Boolean
        Get
            Return fISTP_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ISTP_ENABLED", fISTP_ENABLED, value)
        End Set
    End Property
    '-------------------------------------
    Private fISTP_DEFAULT As Boolean
    ''' <summary>
    ''' Several rows can hold ISTP_DEFAULT = True at once; nothing in this class prevents it.
    ''' </summary>
    Public Property ISTP_DEFAULT() As Boolean
        Get
            Return fISTP_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ISTP_DEFAULT", fISTP_DEFAULT, value)
        End Set
    End Property
    '-------------------------------------
    Private fISTP_ICON As String
    ''' <summary>
    ''' Unlimited text; the string is saved unchanged and not validated here.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    Public Property ISTP_ICON() As String
        Get
            Return fISTP_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISTP_ICON", fISTP_ICON, value)
        End Set
    End Property
    '-------------------------------------
    Private fISTP_COLOR As String
    <DevExpress.Xpo.Size(-1)>
    Public Property ISTP_COLOR() As String
        Get
            Return fISTP_COLOR
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISTP_COLOR", fISTP_COLOR, value)
        End Set
    End Property

End Class
