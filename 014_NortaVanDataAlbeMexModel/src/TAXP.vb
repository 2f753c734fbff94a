' Maps a row identified by a four-part compound key that combines a TAXC ID, a TAXS ID, a DateTime
' and an active flag. TAXP_ID and TAXP_VALUE are ordinary columns outside that key.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
<OptimisticLockingAttribute(False)>
Public Class TAXP
    Inherits XPCustomObject

    Dim fTAXP_ID As Int32
    ''' <summary>
    ''' TAXP_ID is not part of the key, so several rows may share the same TAXP_ID.
    ''' </summary>
    Public Property TAXP_ID() As Int32
        Get
            Return fTAXP_ID
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("TAXP_ID", fTAXP_ID, value)
        End Set
    End Property
    Dim fTAXP_VALUE As Decimal
    Public Property TAXP_VALUE() As Decimal
        Get
            Return fTAXP_VALUE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TAXP_VALUE", fTAXP_VALUE, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' CompoundKey1 is a public field of a structure type. Assigning its members changes the field
    ''' in place without calling SetPropertyValue, so XPO gets no change notification from those
    ''' assignments.
    ''' </summary>
    <KeyAttribute(), PersistentAttribute()> Public CompoundKey1 As CompoundKey1Struct
    ''' <summary>
    ''' Each member maps to the column named in its PersistentAttribute. Two rows differing only in
    ''' TAXP_DS or TAXP_ACTIVE are distinct keys.
    ''' </summary>
    Structure CompoundKey1Struct
        <PersistentAttribute("TAXC_ID")> Public Property TAXC_ID As Int32
        <PersistentAttribute("TAXS_ID")> Public Property TAXS_ID As Int32
        <PersistentAttribute("TAXP_DS")> Public Property TAXP_DS As System.DateTime
        <PersistentAttribute("TAXP_ACTIVE")> Public Property TAXP_ACTIVE As Boolean
    End Structure

End Class
