' Data contract extending Auxiliary with a shape string and free-text remarks; the shape's format
' is not defined here.
Imports System.Runtime.Serialization

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class Polygon
    Inherits Auxiliary

    <DataMember>
    Public Property Shape As String

    <DataMember>
    Public Property Remarks As String

End Class
End Namespace
