' Maps one row of the XPO table SMAC, named after the class, to an object whose public properties
' become its columns. Each property reads its private backing field and writes through
' SetPropertyValue, so the session that created or loaded the object sees the change and saves it
' on commit. As an XPLiteObject it gets no optimistic-lock or deferred-deletion columns, so a
' delete removes the row at once and concurrent saves are not checked against each other.
Imports DevExpress.Xpo

Public Class SMAC
    Inherits XPLiteObject

    Public Sub New(session As Session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO calls this only for objects created in code, not for ones loaded from the database, so
    ''' defaults placed here never overwrite stored values.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    ''' <summary>
    ''' Private backing fields are not mapped themselves; XPO persists the public property of the
    ''' same name.
    ''' </summary>
    Private fSMAC_ID As Guid
    Private fSMAC_GRDESC As String
    Private fSMAC_PROVIDER As Short
    Private fSMAC_USER As String
    Private fSMAC_PASSWORD As String
    Private fSMAC_SENDER As String
    Private fSMAC_ENABLED As Boolean

    <Key(True)>
    Public Property SMAC_ID As Guid
        Get
            Return fSMAC_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SMAC_ID", fSMAC_ID, value)
        End Set
    End Property
    <Size(150)>
    Public Property SMAC_GRDESC As String
        Get
            Return fSMAC_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMAC_GRDESC", fSMAC_GRDESC, value)
        End Set
    End Property
    Public Property SMAC_PROVIDER As Short
        Get
            Return fSMAC_PROVIDER
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("SMAC_PROVIDER", fSMAC_PROVIDER, value)
        End Set
    End Property
    <Size(150)>
    Public Property SMAC_USER As String
        Get
            Return fSMAC_USER
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMAC_USER", fSMAC_USER, value)
        End Set
    End Property
    <Size(150)>
    Public Property SMAC_PASSWORD As String
        Get
            Return fSMAC_PASSWORD
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMAC_PASSWORD", fSMAC_PASSWORD, value)
        End Set
    End Property
    <Size(150)>
    Public Property SMAC_SENDER As String
        Get
            Return fSMAC_SENDER
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMAC_SENDER", fSMAC_SENDER, value)
        End Set
    End Property
    Public Property SMAC_ENABLED As Boolean
        Get
            Return fSMAC_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SMAC_ENABLED", fSMAC_ENABLED, value)
        End Set
    End Property

End Class
