Imports System
Imports DevExpress.Xpo

Partial Public Class CNTB
    Inherits XPLiteObject

    Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    Private fCNTB_ID As Integer
    <Key> _
    Public Property CNTB_ID As Integer
        Get
            Return fCNTB_ID
        End Get
        Set(value As Integer)
            SetPropertyValue("CNTB_ID", fCNTB_ID, value)
        End Set
    End Property


    Private fCNT_ID As Guid
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property


    ''' <summary>
    ''' This column holds only 2 characters, against 50 for CNT.CNT_SC.
    ''' </summary>
    Private fCNT_SC As String
    <Size(2)> _
    Public Property CNT_SC As String
        Get
            Return fCNT_SC
        End Get
        Set(value As String)
            SetPropertyValue("CNT_SC", fCNT_SC, value)
        End Set
    End Property

End Class
