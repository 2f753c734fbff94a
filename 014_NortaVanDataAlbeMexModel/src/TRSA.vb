' Maps one persisted row holding three decimal amounts, a Guid TRNM_ID and an auto-keyed Guid
' identity. It derives from XPO's lightweight XPLiteObject, so the row has no optimistic-lock or
' deferred-deletion columns. Every setter goes through SetPropertyValue, which is how the owning
' Session learns the object changed and must be written on commit. The constructor ties the object
' to that one Session.
Option Strict On
Option Explicit On

Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class TRSA
    Inherits XPLiteObject

    ''' <summary>
    ''' This is a plain Guid with no association attribute, so XPO checks nothing against it. Left
    ''' unset, it stays Guid.Empty and is saved that way.
    ''' </summary>
    Private fTRNM_ID As Guid
    Public Property TRNM_ID As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(TRNM_ID), fTRNM_ID, value)
        End Set
    End Property

    Private fTRSA_ID As Guid
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property TRSA_ID As Guid
        Get
            Return fTRSA_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(TRSA_ID), fTRSA_ID, value)
        End Set
    End Property

    Private fTRSA_SA1 As Decimal
    Public Property TRSA_SA1 As Decimal
        Get
            Return fTRSA_SA1
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(TRSA_SA1), fTRSA_SA1, value)
        End Set
    End Property


    Private fTRSA_SA2 As Decimal
    Public Property TRSA_SA2 As Decimal
        Get
            Return fTRSA_SA2
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(TRSA_SA2), fTRSA_SA2, value)
        End Set
    End Property

    Private fTRSA_SA3 As Decimal
    Public Property TRSA_SA3 As Decimal
        Get
            Return fTRSA_SA3
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(TRSA_SA3), fTRSA_SA3, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
