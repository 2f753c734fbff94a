' Persists one row per object through XPO, holding a generated ID, a MasterID, an ExprID, a
' decimal PrintOrder and a caption. Setters go through SetPropertyValue so the owning Session
' saves edits on commit. MasterID is a plain integer rather than an association, so callers gather
' the rows for one master themselves, for example by filtering on MasterID.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB.Helpers

Public Class UDPDetail
    Inherits XPLiteObject

    Dim fID As Integer
    ''' <summary>
    ''' ID is generated by the database on insert and stays 0 until then.
    ''' </summary>
    <Key(True)>
    Public Property ID As Integer
        Get
            Return fID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(ID), fID, value)
        End Set
    End Property


    Dim fMasterID As Integer
    ''' <summary>
    ''' No referential check exists here, so a MasterID of 0, which is the default, matches no
    ''' particular master.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property MasterID As Integer
        Get
            Return fMasterID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(MasterID), fMasterID, value)
        End Set
    End Property


    Dim fExprID As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property ExprID As Integer
        Get
            Return fExprID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(ExprID), fExprID, value)
        End Set
    End Property


    Dim fPrintOrder As Decimal
    ''' <summary>
    ''' A Decimal PrintOrder lets a row be inserted between 2 and 3 as 2.5 without changing its
    ''' neighbours.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property PrintOrder As Decimal
        Get
            Return fPrintOrder
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PrintOrder), fPrintOrder, value)
        End Set
    End Property


    Dim fCaption As String
    ''' <summary>
    ''' The caption is limited to 40 characters.
    ''' </summary>
    <Size(40)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property Caption As String
        Get
            Return fCaption
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Caption), fCaption, value)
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
