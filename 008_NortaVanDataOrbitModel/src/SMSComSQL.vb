Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB.Helpers

Public Class SMSComSQL
    Inherits XPLiteObject

    Dim fBaID As Integer
    ''' <summary>
    ''' Key(True) lets the database generate the value on insert, so a new object reads 0 here until
    ''' its first save.
    ''' </summary>
    <Key(True)>
    Public Property BaID As Integer
        Get
            Return fBaID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(BaID), fBaID, value)
        End Set
    End Property


    Dim fBaName As String
    ''' <summary>
    ''' ColumnDbDefaultValue only shapes the column default in the schema; a new in-memory object
    ''' still holds Nothing here until it is assigned.
    ''' </summary>
    <Size(1000)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property BaName As String
        Get
            Return fBaName
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BaName), fBaName, value)
        End Set
    End Property


    Dim fBaEngName As String
    <Size(160)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property BaEngName As String
        Get
            Return fBaEngName
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BaEngName), fBaEngName, value)
        End Set
    End Property


    Dim fBaUserID As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property BaUserID As Integer
        Get
            Return fBaUserID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(BaUserID), fBaUserID, value)
        End Set
    End Property


    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
