' A serializable project record that adds a Title to the members inherited from Auxiliary.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class Project : Inherits Auxiliary

#Region " Properties "

        <DataMember()> Public Property Title As String

#End Region

    End Class

End Namespace
