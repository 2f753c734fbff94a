' Pairs a User with a Role of this same class, so instances can reference one another.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class UserRole
    Inherits GuidBase

    <DataMember()> Public Property User As User
    <DataMember()> Public Property Role As UserRole

End Class
End Namespace
