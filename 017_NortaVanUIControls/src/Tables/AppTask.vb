' Data-contract type with no members of its own; all its data comes from Auxiliary.
Imports System.Runtime.Serialization

Namespace Tables
    <CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class AppTask
        Inherits Auxiliary

    End Class
End Namespace
