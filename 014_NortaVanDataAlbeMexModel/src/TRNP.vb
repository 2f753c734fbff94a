' Maps TRNP rows through XPO as a lightweight object. XPLiteObject has no lock-version column and
' no deferred deletion, so a delete removes the row on commit and concurrent edits simply
' overwrite each other. Each row holds a TRNM_ID with the name and type of TRNM's key, plus a
' PAYT_ID, a Decimal value and remarks of up to 150 characters. None of these is validated here.
Option Explicit On
Option Infer Off
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata


Public Class TRNP
    Inherits XPLiteObject

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Dim fTRNM_ID As Guid

    Dim fTRNP_ID As Guid

    Dim fTRNP_RELATED As Guid

    Dim fPAYT_ID As Guid

    Dim fTRNP_VALUE As Decimal

    Dim fTRNP_REMARKS As String

    Public Property TRNM_ID As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO fills an empty key with a new Guid on save. The newid() default only shapes the column
    ''' XPO creates; it applies to inserts made outside XPO.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRNP_ID As Guid
        Get
            Return fTRNP_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNP_ID", fTRNP_ID, value)
        End Set
    End Property

    Public Property TRNP_RELATED As Guid
        Get
            Return fTRNP_RELATED
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNP_RELATED", fTRNP_RELATED, value)
        End Set
    End Property

    Public Property PAYT_ID As Guid
        Get
            Return fPAYT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("PAYT_ID", fPAYT_ID, value)
        End Set
    End Property

    Public Property TRNP_VALUE As Decimal
        Get
            Return fTRNP_VALUE
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNP_VALUE", fTRNP_VALUE, value)
        End Set
    End Property

    <Size(150)>
    Public Property TRNP_REMARKS As String
        Get
            Return fTRNP_REMARKS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRNP_REMARKS", fTRNP_REMARKS, value)
        End Set
    End Property

End Class
