' Declares nothing of its own, so all its data comes from Auxiliary.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Tables

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class [Department] : Inherits Auxiliary

    End Class

End Namespace
