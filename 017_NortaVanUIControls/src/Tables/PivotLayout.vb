' Data contract storing a named layout for a Query, with the layout itself held as raw bytes.
Imports System.Runtime.Serialization

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class PivotLayout
    Inherits GuidBase

    <DataMember>
    Public Property Query As Query

    <DataMember>
    Public Property Name As String

    <DataMember>
    Public Property Data As Byte()

End Class
End Namespace
