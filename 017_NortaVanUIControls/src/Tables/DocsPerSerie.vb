' Serializable row that pairs a DocumentType and a DocumentSerie with LastDate and LastNumber,
' plus a Device and a Branch. Nothing here updates the last values, so callers must keep them
' consistent.
Imports System.Runtime.Serialization

Namespace Tables
<CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class DocsPerSerie
    Inherits Auxiliary

#Region "Class Fields and Properties"
    <DataMember()>
    Public Property Type As DocumentType

    <DataMember()>
    Public Property Serie As DocumentSerie

    <DataMember()>
    Public Property LastDate As Date

    <DataMember()>
    Public Property LastNumber As Long

    <DataMember()>
    Public Property Device As Device

    <DataMember()>
    Public Property Branch As Branch
#End Region

#Region "Construstor and Initialization"

#End Region

End Class
End Namespace
