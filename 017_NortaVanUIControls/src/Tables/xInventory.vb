' Records integer counts for cash box, recycler and dispenser, plus a total, for one day and ATM
' on top of GuidBase.
Imports DevExpress.Xpo

Imports System.Runtime.Serialization



Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
Public Class xInventory
        Inherits GuidBase

        <DataMember> Public Property Day As Date
        <DataMember> Public Property ATM As ATM
        <DataMember> Public Property CashBox As Integer
        <DataMember> Public Property Recycler As Integer
        <DataMember> Public Property Dispenser As Integer
        ''' <summary>
        ''' Total is stored as given; nothing here sums the three counts into it.
        ''' </summary>
        <DataMember> Public Property Total As Integer

    End Class

End Namespace
