' Maps a persistent XPO record keyed by a Guid, with a code of up to 10 characters, a 50-character
' description and a 20-character flag string. CLRG rows store a CLGT_ID of the same type.
Imports DevExpress.Xpo
Imports System

Public Class CLGT
    Inherits XPLiteObject

    Private fCLGT_ID As Guid
    ''' <summary>
    ''' XPO supplies this key itself, so the newid() column default is used only by inserts that
    ''' omit the column.
    ''' </summary>
    <Key(True)> <ColumnDbDefaultValue("(newid())")>
    Public Property CLGT_ID() As Guid
        Get
            Return fCLGT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CLGT_ID", fCLGT_ID, value)
        End Set
    End Property

    Private fCLGT_CODE As String
    <Size(10)>
    Public Property CLGT_CODE() As String
        Get
            Return fCLGT_CODE
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLGT_CODE", fCLGT_CODE, value)
        End Set
    End Property

    Private fCLGT_GRDESC As String
    <Size(50)>
    Public Property CLGT_GRDESC() As String
        Get
            Return fCLGT_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLGT_GRDESC", fCLGT_GRDESC, value)
        End Set
    End Property

    Private fCLGT_FLAG As String
    ''' <summary>
    ''' CLGT_FLAG is a string, not a Boolean, so any text up to 20 characters can be stored.
    ''' </summary>
    <Size(20)>
    Public Property CLGT_FLAG() As String
        Get
            Return fCLGT_FLAG
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CLGT_FLAG", fCLGT_FLAG, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
