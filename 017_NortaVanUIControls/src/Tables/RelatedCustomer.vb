' Links one Customer to another through Parent and Customer, adding a remark and a search flag to
' the members inherited from GuidBase.
Imports System.Runtime.Serialization

Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class RelatedCustomer
        Inherits GuidBase
        <DataMember> Public Property Parent As Customer
        <DataMember> Public Property Customer As Customer
        <DataMember> Public Property Remarks As String
        <DataMember> Public Property AllowSearch As Boolean
    End Class
End Namespace
