Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB.Helpers

Public Class Sources
    Inherits XPLiteObject

    Dim fBaID As Integer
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
    <Size(50)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property BaName As String
        Get
            Return fBaName
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BaName), fBaName, value)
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
