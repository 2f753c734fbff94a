' Maps TRPA rows through XPO as a lightweight object with no lock-version column and no deferred
' deletion, so deletes remove the row on commit. Each row holds a TRNM_ID with the name and type
' of TRNM's key, a Decimal value and remarks of up to 150 characters, with no association and no
' validation.
Option Explicit On
Option Infer Off
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Public Class TRPA
    Inherits XPLiteObject

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Dim fTRNM_ID As Guid

    Dim fTRPA_ID As Guid

    Dim fTRPA_VALUE As Decimal

    Dim fTRPA_REMARKS As String

    Public Property TRNM_ID As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' While the key is still empty, XPO assigns a new Guid on save. The newid() column default
    ''' serves inserts made outside XPO.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRPA_ID As Guid
        Get
            Return fTRPA_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRPA_ID", fTRPA_ID, value)
        End Set
    End Property

    Public Property TRPA_VALUE As Decimal
        Get
            Return fTRPA_VALUE
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRPA_VALUE", fTRPA_VALUE, value)
        End Set
    End Property

    <Size(150)>
    Public Property TRPA_REMARKS As String
        Get
            Return fTRPA_REMARKS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRPA_REMARKS", fTRPA_REMARKS, value)
        End Set
    End Property

End Class
