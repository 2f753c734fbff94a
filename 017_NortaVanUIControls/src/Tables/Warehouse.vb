' Extends Auxiliary with a link to one Collaborator, which is serialized with the warehouse.
Imports System.Runtime.Serialization



Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
Public Class Warehouse
        Inherits Auxiliary

        <DataMember> Public Property Collaborator As Collaborator


    End Class

End Namespace
