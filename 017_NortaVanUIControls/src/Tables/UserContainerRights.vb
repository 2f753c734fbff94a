' Pairs a User with a container identified only by a plain name string, and carries no permission
' flags beyond that pairing.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class UserContainerRights
    Inherits GuidBase

    <DataMember()> Public Property User As User
    <DataMember()> Public Property ContainerName As String
End Class
End Namespace
