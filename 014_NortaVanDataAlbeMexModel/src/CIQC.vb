' Maps a persistent XPO record keyed by a Guid that XPO generates, with a description of up to 150
' characters and an icon string. CIQR stores a CIQC_ID of the same type. Optimistic locking is
' off.
Imports DevExpress.Xpo
Imports System

<OptimisticLocking(False)>
Public Class CIQC
    Inherits XPCustomObject

    Private fCIQC_ID As Guid
    <Key(True)>
    Public Property CIQC_ID() As Guid
        Get
            Return fCIQC_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CIQC_ID", fCIQC_ID, value)
        End Set
    End Property

    Private fCIQC_DESC As String
    <Size(150)>
    Public Property CIQC_DESC() As String
        Get
            Return fCIQC_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CIQC_DESC", fCIQC_DESC, value)
        End Set
    End Property

    Private fCIQC_ICON As String
    ''' <summary>
    ''' Size(-1) makes XPO create an unlimited-length column instead of the 100-character default.
    ''' </summary>
    <Size(-1)>
    Public Property CIQC_ICON() As String
        Get
            Return fCIQC_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CIQC_ICON", fCIQC_ICON, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
