' A serializable profession record carrying only the members inherited from Auxiliary.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class Profession : Inherits Auxiliary

    End Class

End Namespace
