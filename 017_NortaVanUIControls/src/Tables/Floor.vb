' Adds no members; a floor is just Auxiliary's fields under its own type.
Imports System.Runtime.Serialization

Namespace Tables

        <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
        <DataContract>
        Public Class Floor
            Inherits Auxiliary

        End Class

End Namespace
