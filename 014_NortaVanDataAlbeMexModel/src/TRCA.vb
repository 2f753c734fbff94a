' Maps a row with a generated Guid key, linked to another record through a plain Guid in TRNM_ID.
' It holds five independent Decimal amounts, named cash, card, credit, check and bad. Each setter
' goes through SetPropertyValue, and the owning session saves the row as a whole.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
Public Class TRCA
    Inherits XPLiteObject

    ''' <summary>
    ''' A bare Guid, not an XPO association, so XPO loads no related object and does not check that
    ''' the record exists. The field is Guid.Empty until set.
    ''' </summary>
    Dim fTRNM_ID As System.Guid
    Public Property TRNM_ID() As System.Guid
        Get
            Return fTRNM_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property
    Dim fTRCA_ID As System.Guid
    <KeyAttribute(True), ColumnDbDefaultValueAttribute("(newid())")>
    Public Property TRCA_ID() As System.Guid
        Get
            Return fTRCA_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("TRCA_ID", fTRCA_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' The five amounts are stored separately, and this class computes no total from them. For
    ''' example, 10 in cash and 5 by card are saved as two columns, and any sum of 15 must be
    ''' computed by the reader.
    ''' </summary>
    Dim fTRCA_CASH As Decimal
    Public Property TRCA_CASH() As Decimal
        Get
            Return fTRCA_CASH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCA_CASH", fTRCA_CASH, value)
        End Set
    End Property
    Dim fTRCA_CCARD As Decimal
    Public Property TRCA_CCARD() As Decimal
        Get
            Return fTRCA_CCARD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCA_CCARD", fTRCA_CCARD, value)
        End Set
    End Property
    Dim fTRCA_CREDIT As Decimal
    Public Property TRCA_CREDIT() As Decimal
        Get
            Return fTRCA_CREDIT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCA_CREDIT", fTRCA_CREDIT, value)
        End Set
    End Property
    Dim fTRCA_CHECK As Decimal
    Public Property TRCA_CHECK() As Decimal
        Get
            Return fTRCA_CHECK
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCA_CHECK", fTRCA_CHECK, value)
        End Set
    End Property
    Dim fTRCA_BAD As Decimal
    Public Property TRCA_BAD() As Decimal
        Get
            Return fTRCA_BAD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCA_BAD", fTRCA_BAD, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
