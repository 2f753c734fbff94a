' Data-contract type with no members of its own beyond Auxiliary.
Imports System.Runtime.Serialization

Namespace Tables
    <CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class Advertisement
        Inherits Auxiliary
    End Class
End Namespace
