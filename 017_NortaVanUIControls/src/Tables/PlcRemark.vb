' Data contract extending Auxiliary with a PLC_CODE value held as a Short.
Imports System.Runtime.Serialization

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class PlcRemark
    Inherits Auxiliary

    <DataMember>
    Public Property PLC_CODE As Short

End Class
End Namespace
