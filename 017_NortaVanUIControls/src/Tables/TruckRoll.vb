' Pairs one Truck with one Roll, holding both full objects rather than bare keys.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class TruckRoll
    Inherits GuidBase

    <DataMember()> Public Property Truck As Truck
    <DataMember()> Public Property Roll As Roll

End Class
End Namespace
