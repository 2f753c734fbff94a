' Persists one row per object through XPO, holding a generated TyCode, a name of up to 25
' characters, TyMonad, an Inactive flag and a decimal sort value. Setters call SetPropertyValue so
' the Session tracks edits and writes them on commit.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB.Helpers

Public Class Types
    Inherits XPLiteObject

    Dim fTyCode As Integer
    ''' <summary>
    ''' TyCode is filled by the database on insert, so it reads 0 until the first save.
    ''' </summary>
    <Key(True)>
    Public Property TyCode As Integer
        Get
            Return fTyCode
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(TyCode), fTyCode, value)
        End Set
    End Property


    Dim fTyName As String
    <Size(25)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property TyName As String
        Get
            Return fTyName
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(TyName), fTyName, value)
        End Set
    End Property


    Dim fTyMonad As Integer
    ''' <summary>
    ''' TyMonad is a plain integer with a zero column default; nothing here limits its range.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property TyMonad As Integer
        Get
            Return fTyMonad
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(TyMonad), fTyMonad, value)
        End Set
    End Property


    Dim fInactive As Boolean
    ''' <summary>
    ''' Inactive starts false through "((0))", so new rows count as active.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property Inactive As Boolean
        Get
            Return fInactive
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Inactive), fInactive, value)
        End Set
    End Property


    Dim fOrderByValue As Decimal
    ''' <summary>
    ''' Because OrderByValue is a Decimal, a row can be ordered between 1 and 2 with 1.5 without
    ''' renumbering the others.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property OrderByValue As Decimal
        Get
            Return fOrderByValue
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(OrderByValue), fOrderByValue, value)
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
