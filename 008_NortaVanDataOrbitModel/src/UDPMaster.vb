' Persists one row per object through XPO, keyed by a generated ID. The row holds a title, a
' TableID, font and size settings, a grid switch and PortLandID. Setters call SetPropertyValue so
' the Session tracks edits and writes them on commit. Rows elsewhere can refer to this ID as a
' plain integer, so the link is not enforced by XPO and deleting a row here leaves any such
' references in place.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB.Helpers

Public Class UDPMaster
    Inherits XPLiteObject

    Dim fID As Integer
    ''' <summary>
    ''' The database assigns ID on insert, so a new object reads 0 until saved.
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


    Dim fTitle As String
    ''' <summary>
    ''' Title is capped at 50 characters.
    ''' </summary>
    <Size(50)>
    <ColumnDbDefaultValue("(' ')")>
    Public Property Title As String
        Get
            Return fTitle
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Title), fTitle, value)
        End Set
    End Property


    Dim fTableID As Integer
    ''' <summary>
    ''' TableID is an integer defaulting to zero, with no XPO association behind it.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property TableID As Integer
        Get
            Return fTableID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(TableID), fTableID, value)
        End Set
    End Property


    Dim fFontID As Decimal
    ''' <summary>
    ''' FontID, FontSize and TitleFSize are Decimals with zero defaults, so an unset size reads as 0
    ''' rather than a usable value.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property FontID As Decimal
        Get
            Return fFontID
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(FontID), fFontID, value)
        End Set
    End Property


    Dim fFontSize As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property FontSize As Decimal
        Get
            Return fFontSize
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(FontSize), fFontSize, value)
        End Set
    End Property


    Dim fTitleFSize As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property TitleFSize As Decimal
        Get
            Return fTitleFSize
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(TitleFSize), fTitleFSize, value)
        End Set
    End Property


    Dim fHasGrid As Boolean
    ''' <summary>
    ''' HasGrid defaults to false in the column.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property HasGrid As Boolean
        Get
            Return fHasGrid
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(HasGrid), fHasGrid, value)
        End Set
    End Property


    Dim fPortLandID As Decimal
    ''' <summary>
    ''' PortLandID is stored as a Decimal with a zero default; nothing here restricts which values
    ''' it may take.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property PortLandID As Decimal
        Get
            Return fPortLandID
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PortLandID), fPortLandID, value)
        End Set
    End Property


    ''' <summary>
    ''' A Session is required, and rows loaded from storage also pass through this constructor.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub

    ''' <summary>
    ''' Called only for objects created in code; it adds nothing beyond the base behaviour.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
