' Describes a truck as a data contract, where only DataMember properties are serialized and the
' DocumentSerie and Sector references serialize as nested objects.
Imports System.Runtime.Serialization
Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class Truck
    Inherits Auxiliary
    <DataMember()> Public Property Plate As String
    ''' <summary>
    ''' Int16 limits this count to the range -32768 to 32767.
    ''' </summary>
    <DataMember()> Public Property Pieces As Int16
    <DataMember()> Public Property Capacity As Decimal
    <DataMember()> Public Property SERIE As DocumentSerie

    <DataMember()> Public Property Sector As Sector
End Class
End Namespace
