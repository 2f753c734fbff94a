' Maps one OFTX row to XPO: a description of up to 150 characters, an unlimited text and a default
' flag. Setters only store values through SetPropertyValue. As an XPLiteObject, it is deleted
' outright with no lock column.
Imports DevExpress.Xpo

Public Class OFTX
    Inherits XPLiteObject

    Private fOFTX_ID As Guid
    Private fOFTX_GRDESC As String
    Private fOFTX_TXT As String
    Private fOFTX_DEFAULT As Boolean

    <Key(True)>
    Public Property OFTX_ID As Guid
        Get
            Return fOFTX_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OFTX_ID", fOFTX_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(150) sets the width of the column XPO creates; nothing here trims longer text.
    ''' </summary>
    <Size(150)>
    Public Property OFTX_GRDESC As String
        Get
            Return fOFTX_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFTX_GRDESC", fOFTX_GRDESC, value)
        End Set
    End Property

    <Size(-1)>
    Public Property OFTX_TXT As String
        Get
            Return fOFTX_TXT
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OFTX_TXT", fOFTX_TXT, value)
        End Set
    End Property

    Public Property OFTX_DEFAULT As Boolean
        Get
            Return fOFTX_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("OFTX_DEFAULT", fOFTX_DEFAULT, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
