' Maps an XPO record whose whole key is a pair of Guids, CLRG_ID and CLRM_ID, named like the keys
' of CLRG and CLRM. Each pair can appear only once.
Imports DevExpress.Xpo
Imports System

Public Class CLGD
    Inherits XPLiteObject

    <Key> <Persistent>
    Public CompoundKey1 As CompoundKey1Struct

    Public Structure CompoundKey1Struct
        <Persistent("CLRG_ID")>
        Public Property CLRG_ID As Guid
        <Persistent("CLRM_ID")>
        Public Property CLRM_ID As Guid
    End Structure


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
