' Pairs one User with one Branch, holding both full objects rather than bare keys.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class UserBranch
    Inherits GuidBase

    <DataMember()> Public Property User As User
    <DataMember()> Public Property Branch As Branch

End Class
End Namespace
