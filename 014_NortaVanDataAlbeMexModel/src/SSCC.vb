' Maps one row of the XPO table SSCC, keyed by an integer identity that the database assigns on
' insert. Unlike the XPLiteObject classes, it inherits from XPCustomObject, which adds an
' optimistic-lock column checked on save and a deferred-deletion column. Deleting therefore marks
' the row instead of removing it until the marked rows are purged. Its other columns are short and
' unlimited strings, a binary icon, a Boolean and an integer.
Imports DevExpress.Xpo

Public Class SSCC
    Inherits XPCustomObject

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Runs only for instances created in code; loaded instances skip it.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fSSCC_PARENT As String
    Private fSSCC_OWNER As String
    Private fSSCC_CAPTION As String
    Private fSSCC_DESC As String
    Private fSSCC_ICON As Byte()
    Private fSSCC_DEFAULTVALUE As String
    Private fSSCC_PK As Boolean
    Private fSSCC_FIELDROLE As Integer
    Private fSSCC_DISPLAYAS As String
    Private fSSCC_FORMAT As String
    Private fSSCC_ALIAS As String
    Private fSSCC_ID As Integer

    ''' <summary>
    ''' XPO sizes the generated column from this attribute, here 20 characters.
    ''' </summary>
    <Size(20)>
    Public Property SSCC_PARENT As String
        Get
            Return fSSCC_PARENT
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCC_PARENT", fSSCC_PARENT, value)
        End Set
    End Property

    <Size(20)>
    Public Property SSCC_OWNER As String
        Get
            Return fSSCC_OWNER
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCC_OWNER", fSSCC_OWNER, value)
        End Set
    End Property

    <Size(200)>
    Public Property SSCC_CAPTION As String
        Get
            Return fSSCC_CAPTION
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCC_CAPTION", fSSCC_CAPTION, value)
        End Set
    End Property

    <Size(200)>
    Public Property SSCC_DESC As String
        Get
            Return fSSCC_DESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCC_DESC", fSSCC_DESC, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) maps the byte array to an unlimited binary column; MemberDesignTimeVisibility(True)
    ''' keeps the property visible to design-time tools.
    ''' </summary>
    <Size(-1), MemberDesignTimeVisibility(True)>
    Public Property SSCC_ICON As Byte()
        Get
            Return fSSCC_ICON
        End Get
        Set(value As Byte())
            SetPropertyValue(Of Byte())("SSCC_ICON", fSSCC_ICON, value)
        End Set
    End Property

    <Size(-1)>
    Public Property SSCC_DEFAULTVALUE As String
        Get
            Return fSSCC_DEFAULTVALUE
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCC_DEFAULTVALUE", fSSCC_DEFAULTVALUE, value)
        End Set
    End Property

    Public Property SSCC_PK As Boolean
        Get
            Return fSSCC_PK
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SSCC_PK", fSSCC_PK, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer column with no range check here; any 32-bit value is stored.
    ''' </summary>
    Public Property SSCC_FIELDROLE As Integer
        Get
            Return fSSCC_FIELDROLE
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SSCC_FIELDROLE", fSSCC_FIELDROLE, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited text, unlike the 20-character alias column below.
    ''' </summary>
    <Size(-1)>
    Public Property SSCC_DISPLAYAS As String
        Get
            Return fSSCC_DISPLAYAS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCC_DISPLAYAS", fSSCC_DISPLAYAS, value)
        End Set
    End Property

    <Size(-1)>
    Public Property SSCC_FORMAT As String
        Get
            Return fSSCC_FORMAT
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCC_FORMAT", fSSCC_FORMAT, value)
        End Set
    End Property

    <Size(20)>
    Public Property SSCC_ALIAS As String
        Get
            Return fSSCC_ALIAS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SSCC_ALIAS", fSSCC_ALIAS, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer identity key: the database assigns the value when the row is inserted, so code
    ''' should not set it.
    ''' </summary>
    <Key(True)>
    Public Property SSCC_ID As Integer
        Get
            Return fSSCC_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SSCC_ID", fSSCC_ID, value)
        End Set
    End Property
End Class
