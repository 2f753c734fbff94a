' Data contract linking one PC to one Roll, adding only these two references.
Imports System.Runtime.Serialization

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class PcRoll
    Inherits GuidBase

    <DataMember>
    Public Property PC As PC

    <DataMember>
    Public Property Roll As Roll

End Class
End Namespace
