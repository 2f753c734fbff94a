' Maps a row keyed jointly by CNT_ID and CNAD_ID that holds one unbounded binary value, so each
' Guid pair has at most one stored value.
Imports System
Imports DevExpress.Xpo

Public Class CNGP
    Inherits XPLiteObject

    <Persistent>
    <Key>
    Public CompoundKey1 As CompoundKey1Struct

    ''' <summary>
    ''' XPO reads the Persistent names as the two key columns; neither Guid is generated, so both
    ''' must be set before saving.
    ''' </summary>
    Public Structure CompoundKey1Struct
        <Persistent("CNT_ID")>
        Public Property CNT_ID As Guid
        <Persistent("CNAD_ID")>
        Public Property CNAD_ID As Guid
    End Structure

    Private fCNGP_VALUE As Byte()
    <Size(SizeAttribute.Unlimited)>
    <MemberDesignTimeVisibilityAttribute(True)>
    Public Property CNGP_VALUE As Byte()
        Get
            Return fCNGP_VALUE
        End Get
        Set(value As Byte())
            SetPropertyValue("CNGP_VALUE", fCNGP_VALUE, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
