''' <summary>
''' Maps one row of a small lookup table keyed by a caller-chosen Short. Each row carries a
''' 50-character description, enabled and default flags, and unlimited-text icon and color values.
''' Setters go through SetPropertyValue so the Session records edits, and ISMS stores an ISPR_ID of
''' the same type as this key.
''' </summary>
Public Class ISPR
    Inherits DevExpress.Xpo.XPLiteObject

    Public Sub New(ByVal Session As DevExpress.Xpo.Session)
        MyBase.New(Session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    '-------------------------------------
    Private fISPR_ID As Short
    ''' <summary>
    ''' Key() without auto-generation means XPO assigns nothing, so callers must set a unique
    ''' ISPR_ID before the first save. Two new objects left unset would both carry 0 and collide.
    ''' </summary>
    <DevExpress.Xpo.Key()>
    Public Property ISPR_ID() As Short
        Get
            Return fISPR_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("ISPR_ID", fISPR_ID, value)
        End Set
    End Property
    '-------------------------------------
    Private fISPR_GRDESC As String
    <DevExpress.Xpo.Size(50)>
    Public Property ISPR_GRDESC() As String
        Get
            Return fISPR_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISPR_GRDESC", fISPR_GRDESC, value)
        End Set
    End Property
    '-------------------------------------
    Private fISPR_ENABLED As Boolean
    Public Property ISPR_ENABLED() As Boolean
        Get
            Return fISPR_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ISPR_ENABLED", fISPR_ENABLED, value)
        End Set
    End Property
    '-------------------------------------
    Private fISPR_DEFAULT As Boolean
    ''' <summary>
    ''' This class does not stop several rows from having ISPR_DEFAULT set to True at the same time.
    ''' </summary>
    Public Property ISPR_DEFAULT() As Boolean
        Get
            Return fISPR_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ISPR_DEFAULT", fISPR_DEFAULT, value)
        End Set
    End Property
    '-------------------------------------
    Private fISPR_ICON As String
    ''' <summary>
    ''' Unlimited text; the value is stored exactly as given, with no format check on the icon or
    ''' color strings.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    Public Property ISPR_ICON() As String
        Get
            Return fISPR_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISPR_ICON", fISPR_ICON, value)
        End Set
    End Property
    '-------------------------------------
    Private fISPR_COLOR As String
    <DevExpress.Xpo.Size(-1)>
    Public Property ISPR_COLOR() As String
        Get
            Return fISPR_COLOR
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISPR_COLOR", fISPR_COLOR, value)
        End Set
    End Property
    '-------------------------------------

End Class
