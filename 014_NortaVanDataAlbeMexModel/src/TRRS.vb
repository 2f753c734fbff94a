' Maps TRRS rows through XPO. Each row has a Guid key, two descriptions of up to 150 characters, a
' default flag and an icon string. TRNM refers to a TRRS only by storing its key in TRNM.TRRS_ID.
' Optimistic locking is off, so concurrent edits save without conflict and the last one wins,
' while deferred deletion still applies.
Option Explicit On
Option Infer Off
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata

<OptimisticLocking(False)>
Public Class TRRS
    Inherits XPCustomObject

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Dim fTRRS_ID As Guid

    Dim fTRRS_GRDESC As String

    Dim fTRRS_DEFAULT As Boolean

    Dim fTRRS_DESC As String

    Dim fTRRS_ICON As String

    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRRS_ID As Guid
        Get
            Return fTRRS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRRS_ID", fTRRS_ID, value)
        End Set
    End Property

    <Size(150)>
    Public Property TRRS_GRDESC As String
        Get
            Return fTRRS_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRRS_GRDESC", fTRRS_GRDESC, value)
        End Set
    End Property

    ''' <summary>
    ''' TRRS_DEFAULT is a plain Boolean. Nothing here limits how many TRRS rows have it set to True.
    ''' </summary>
    Public Property TRRS_DEFAULT As Boolean
        Get
            Return fTRRS_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TRRS_DEFAULT", fTRRS_DEFAULT, value)
        End Set
    End Property

    <Size(150)>
    Public Property TRRS_DESC As String
        Get
            Return fTRRS_DESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRRS_DESC", fTRRS_DESC, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) makes TRRS_ICON an unlimited-length text column, unlike the two 150-character
    ''' description columns.
    ''' </summary>
    <Size(-1)>
    Public Property TRRS_ICON As String
        Get
            Return fTRRS_ICON
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRRS_ICON", fTRRS_ICON, value)
        End Set
    End Property

End Class
