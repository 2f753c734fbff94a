' The Date members are value types, so an unset Start, Planned or Released holds the default Date
' value and never Nothing.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class Version
    Inherits Auxiliary
    <DataMember()> Public Property Start As Date
    <DataMember()> Public Property Planned As Date
    <DataMember()> Public Property Released As Date
    <DataMember()> Public Property Remarks As String

End Class

End Namespace
