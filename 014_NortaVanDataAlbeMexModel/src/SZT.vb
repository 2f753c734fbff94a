' Maps a lookup row whose Int32 key is assigned by hand rather than generated. It holds a
' description and three settings: two Boolean flags and an Int32 value. Changes go through
' SetPropertyValue to the owning session.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Public Class SZT
    Inherits XPLiteObject

    Dim fSZT_ID As Int32
    ''' <summary>
    ''' KeyAttribute without True means XPO does not generate the key. The caller must set SZT_ID
    ''' before saving, and two new objects given the same ID collide when inserted.
    ''' </summary>
    <KeyAttribute()>
    Public Property SZT_ID() As Int32
        Get
            Return fSZT_ID
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("SZT_ID", fSZT_ID, value)
        End Set
    End Property
    Dim fSZT_GRDESC As String
    <Size(50)>
    Public Property SZT_GRDESC() As String
        Get
            Return fSZT_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SZT_GRDESC", fSZT_GRDESC, value)
        End Set
    End Property
    Dim fSZT_IS_BASIC As Boolean
    Public Property SZT_IS_BASIC() As Boolean
        Get
            Return fSZT_IS_BASIC
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("SZT_IS_BASIC", fSZT_IS_BASIC, value)
        End Set
    End Property
    Dim fSZT_BLT As Int32
    Public Property SZT_BLT() As Int32
        Get
            Return fSZT_BLT
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("SZT_BLT", fSZT_BLT, value)
        End Set
    End Property
    ''' <summary>
    ''' A Boolean defaults to False. This class does not stop several rows from being marked as
    ''' default.
    ''' </summary>
    Dim fSZT_DEFAULT As Boolean
    Public Property SZT_DEFAULT() As Boolean
        Get
            Return fSZT_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("SZT_DEFAULT", fSZT_DEFAULT, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
