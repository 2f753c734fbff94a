' Maps a table row keyed by a code string of up to 10 characters with one unbounded text column.
' The XPLiteObject base adds no row-version or deletion-marker columns, so a delete removes the
' row outright.
Imports System
Imports DevExpress.Xpo

Public Class CNAC
    Inherits XPLiteObject

    Private fCNAC_CODE As String
    <Key()>
    <Size(10)>
    Public Property CNAC_CODE As String
        Get
            Return fCNAC_CODE
        End Get
        Set(value As String)
            SetPropertyValue("CNAC_CODE", fCNAC_CODE, value)
        End Set
    End Property

    Private fCNAC_POLYGON As String
    ''' <summary>
    ''' Unlimited size maps to the provider's large text type instead of a fixed-length column.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property CNAC_POLYGON As String
        Get
            Return fCNAC_POLYGON
        End Get
        Set(value As String)
            SetPropertyValue("CNAC_POLYGON", fCNAC_POLYGON, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
