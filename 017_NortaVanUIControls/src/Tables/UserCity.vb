' Pairs one User with one City, holding both full objects rather than bare keys.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class UserCity
    Inherits GuidBase

    <DataMember()> Public Property User As User
    <DataMember()> Public Property City As City

End Class
End Namespace
