' Maps a row keyed by a name of up to 200 characters with one date column, on the lite base
' without locking or deletion-marker columns.
Imports System
Imports DevExpress.Xpo

Public Class CNHD
    Inherits XPLiteObject

    Private fCNHD_NAME As String
    ''' <summary>
    ''' The name itself is the key and is not generated, so saving a second new object with an
    ''' existing name collides with that row.
    ''' </summary>
    <Key>
    <Size(200)>
    Public Property CNHD_NAME As String
        Get
            Return fCNHD_NAME
        End Get
        Set(value As String)
            SetPropertyValue("CNHD_NAME", fCNHD_NAME, value)
        End Set
    End Property

    Private fCNHD_SD As Date
    Public Property CNHD_SD As Date
        Get
            Return fCNHD_SD
        End Get
        Set(value As Date)
            SetPropertyValue("CNHD_SD", fCNHD_SD, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
