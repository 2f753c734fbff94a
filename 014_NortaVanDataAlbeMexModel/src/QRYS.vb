' Holds one QRYS row in XPO: a 50-character description, two Int16 codes, an unlimited text
' QRYS_QUERY and an enabled flag. The class only stores the text; nothing in it parses or runs
' QRYS_QUERY.
Imports DevExpress.Xpo

Public Class QRYS
    Inherits XPLiteObject

    Private fQRYS_ID As Guid
    Private fQRYS_GRDESC As String
    Private fQRYS_MODULE As Int16
    Private fQRYS_TYPE As Int16
    Private fQRYS_QUERY As String
    Private fQRYS_ENABLED As Boolean

    ''' <summary>
    ''' Key(True) with no column default means XPO itself generates the Guid on save.
    ''' </summary>
    <Key(True)>
    Public Property QRYS_ID As Guid
        Get
            Return fQRYS_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("QRYS_ID", fQRYS_ID, value)
        End Set
    End Property

    <Size(50)>
    Public Property QRYS_GRDESC As String
        Get
            Return fQRYS_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("QRYS_GRDESC", fQRYS_GRDESC, value)
        End Set
    End Property

    ''' <summary>
    ''' Int16 limits QRYS_MODULE and QRYS_TYPE to -32768 through 32767. Assigning a larger Integer
    ''' such as 40000 throws an OverflowException at the conversion.
    ''' </summary>
    Public Property QRYS_MODULE As Int16
        Get
            Return fQRYS_MODULE
        End Get
        Set(ByVal value As Int16)
            SetPropertyValue(Of Int16)("QRYS_MODULE", fQRYS_MODULE, value)
        End Set
    End Property

    Public Property QRYS_TYPE As Int16
        Get
            Return fQRYS_TYPE
        End Get
        Set(ByVal value As Int16)
            SetPropertyValue(Of Int16)("QRYS_TYPE", fQRYS_TYPE, value)
        End Set
    End Property

    <Size(-1)>
    Public Property QRYS_QUERY As String
        Get
            Return fQRYS_QUERY
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("QRYS_QUERY", fQRYS_QUERY, value)
        End Set
    End Property

    ''' <summary>
    ''' Boolean defaults to False, so a QRYS created in code stays disabled until QRYS_ENABLED is
    ''' set.
    ''' </summary>
    Public Property QRYS_ENABLED As Boolean
        Get
            Return fQRYS_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("QRYS_ENABLED", fQRYS_ENABLED, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
