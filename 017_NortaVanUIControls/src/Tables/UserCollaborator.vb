' Pairs one User with one Collaborator, holding both full objects rather than bare keys.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class UserCollaborator
    Inherits GuidBase

    <DataMember()> Public Property User As User
    <DataMember()> Public Property Collaborator As Collaborator

End Class
End Namespace
