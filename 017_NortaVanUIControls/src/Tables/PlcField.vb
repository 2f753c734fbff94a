' Data contract extending Auxiliary with a database field name and a register string.
Imports System.Runtime.Serialization

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class PlcField
    Inherits Auxiliary

    <DataMember>
    Public Property dbField As String

    <DataMember>
    Public Property Register As String

End Class
End Namespace
