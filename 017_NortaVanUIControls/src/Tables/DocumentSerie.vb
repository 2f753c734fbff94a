' Serializable type with no members of its own, used as DocsPerSerie.Serie, whose contract comes
' entirely from Auxiliary.
Imports System.Runtime.Serialization

Namespace Tables
<CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class DocumentSerie
    Inherits Auxiliary

#Region "Class Fields and Properties"

#End Region

#Region "Construstor and Initialization"

#End Region

End Class
End Namespace
