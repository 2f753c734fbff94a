' Describes one Carpet item as a data contract of DataMember auto-properties with no behaviour of
' its own. It links to Categorie, Quality and Shelf records and carries measurements, remarks,
' flags and Date stamps.
Imports DevExpress.Xpo
Imports System.Drawing
Imports System.Runtime.Serialization

Namespace Tables
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class Carpet
        Inherits IntBase
        <DataMember>
        Public Property Categorie As Categorie
        <DataMember>
        Public Property Quality As Quality
        <DataMember>
        Public Property Color As Color
        <DataMember>
        Public Property Colors As String
        <DataMember>
        Public Property Size As Size
        ''' <summary>
        ''' Length and Width are Decimal and stored apart from Size, so nothing here keeps the two
        ''' in step.
        ''' </summary>
        <DataMember>
        Public Property Length As Decimal
        <DataMember>
        Public Property Width As Decimal
        <DataMember>
        Public Property Shelf As Shelf
        <DataMember>
        Public Property Photo As Image
        <DataMember>
        Public Property Finalized As Boolean
        <DataMember>
        Public Property Remark1 As String
        <DataMember>
        Public Property Remark2 As String
        <DataMember>
        Public Property UpdatedFrom As Core.General.UpdatedFrom
        ''' <summary>
        ''' Packed, Placed, Imported and Exported are non-nullable Date values, so an unset stamp
        ''' reads as Date.MinValue rather than Nothing.
        ''' </summary>
        <DataMember>
        Public Property Packed As Date
        <DataMember>
        Public Property Placed As Date
        <DataMember>
        Public Property PlcRemarks As String
        <DataMember>
        Public Property Imported As Date
        <DataMember>
        Public Property Exported As Date
        <DataMember>
        Public Property SafeKeeping As Boolean
        <DataMember>
        Public Property AgreedValue As Decimal
        <DataMember>
        Public Property Urgent As Boolean
    End Class
End Namespace
