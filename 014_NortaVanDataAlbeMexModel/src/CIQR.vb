' Maps a persistent XPO record keyed by a generated CIQR_ID, holding a description, an
' unlimited-length query text, an enabled flag, a module number and a CIQC_ID. It sits between
' CIQC and CIQF: it carries CIQC's key value, and CIQF rows carry its CIQR_ID, all as plain Guid
' columns without XPO associations. Optimistic locking is off.
Imports DevExpress.Xpo
Imports System

<OptimisticLocking(False)>
Public Class CIQR
    Inherits XPCustomObject

    Private fCIQR_MODULE As Short
    ''' <summary>
    ''' CIQR_MODULE is a Short, so only values from -32768 to 32767 fit.
    ''' </summary>
    Public Property CIQR_MODULE() As Short
        Get
            Return fCIQR_MODULE
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("CIQR_MODULE", fCIQR_MODULE, value)
        End Set
    End Property

    Private fCIQC_ID As Guid
    Public Property CIQC_ID() As Guid
        Get
            Return fCIQC_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CIQC_ID", fCIQC_ID, value)
        End Set
    End Property

    Private fCIQR_ID As Guid
    <Key(True)>
    Public Property CIQR_ID() As Guid
        Get
            Return fCIQR_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CIQR_ID", fCIQR_ID, value)
        End Set
    End Property

    Private fCIQR_DESC As String
    <Size(150)>
    Public Property CIQR_DESC() As String
        Get
            Return fCIQR_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CIQR_DESC", fCIQR_DESC, value)
        End Set
    End Property

    Private fCIQR_QUERY As String
    ''' <summary>
    ''' The query text is stored exactly as set, with no parsing or validation in this class.
    ''' </summary>
    <Size(-1)>
    Public Property CIQR_QUERY() As String
        Get
            Return fCIQR_QUERY
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CIQR_QUERY", fCIQR_QUERY, value)
        End Set
    End Property

    Private fCIQR_ENABLED As Boolean
    Public Property CIQR_ENABLED() As Boolean
        Get
            Return fCIQR_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("CIQR_ENABLED", fCIQR_ENABLED, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
