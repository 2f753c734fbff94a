''' <summary>
''' Maps a row keyed by a caller-assigned Long KAD_ID. The row holds unlimited-text KAD_DESC, a
''' 50-character KAD_EIDOS, and a KAD_START and KAD_END date pair. Each setter goes through
''' SetPropertyValue so the owning Session tracks edits, and the class computes nothing itself.
''' </summary>
Public Class KAD
    Inherits DevExpress.Xpo.XPLiteObject

    Public Sub New(ByVal Session As DevExpress.Xpo.Session)
        MyBase.New(Session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    '----------------------------
    Private fKAD_ID As Long
    ''' <summary>
    ''' XPO does not generate this Long, so every new KAD needs a distinct KAD_ID before saving; an
    ''' unset one is 0.
    ''' </summary>
    <DevExpress.Xpo.Key()>
    Public Property KAD_ID() As Long
        Get
            Return fKAD_ID
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("KAD_ID", fKAD_ID, value)
        End Set
    End Property
    '----------------------------
    Private fKAD_DESC As String
    <DevExpress.Xpo.Size(-1)>
    Public Property KAD_DESC() As String
        Get
            Return fKAD_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KAD_DESC", fKAD_DESC, value)
        End Set
    End Property
    '----------------------------
    Private fKAD_EIDOS As String
    ''' <summary>
    ''' Limited to 50 characters in the column XPO creates, with no length check before saving.
    ''' </summary>
    <DevExpress.Xpo.Size(50)>
    Public Property KAD_EIDOS() As String
        Get
            Return fKAD_EIDOS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KAD_EIDOS", fKAD_EIDOS, value)
        End Set
    End Property
    '----------------------------
    Private fKAD_START As Date
    ''' <summary>
    ''' Nothing here checks that KAD_START comes before KAD_END; both dates are stored as given.
    ''' </summary>
    Public Property KAD_START() As Date
        Get
            Return fKAD_START
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("KAD_START", fKAD_START, value)
        End Set
    End Property
    '----------------------------
    Private fKAD_END As Date
    Public Property KAD_END() As Date
        Get
            Return fKAD_END
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("KAD_END", fKAD_END, value)
        End Set
    End Property

    '----------------------------

End Class
