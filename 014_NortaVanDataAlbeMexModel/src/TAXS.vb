' Maps a lookup row with a hand-assigned Int32 key, a remark and a default flag, all written
' through SetPropertyValue.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Public Class TAXS
    Inherits XPLiteObject

    Dim fTAXS_ID As Int32
    <KeyAttribute()>
    Public Property TAXS_ID() As Int32
        Get
            Return fTAXS_ID
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("TAXS_ID", fTAXS_ID, value)
        End Set
    End Property
    Dim fTAXS_REM As String
    ''' <summary>
    ''' TAXS_REM has no Size attribute, so XPO gives the column its default string length of 100
    ''' characters when it creates the schema.
    ''' </summary>
    Public Property TAXS_REM() As String
        Get
            Return fTAXS_REM
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TAXS_REM", fTAXS_REM, value)
        End Set
    End Property
    Dim fTAXS_DEFAULT As Boolean
    Public Property TAXS_DEFAULT() As Boolean
        Get
            Return fTAXS_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TAXS_DEFAULT", fTAXS_DEFAULT, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
