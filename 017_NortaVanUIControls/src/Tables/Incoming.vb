' Extends GuidBase with one incoming entry tied to a Receipt and a Carpet, with a per-entry
' Discount, FixedPrice, Remarks and tax scale.
Imports System.Runtime.Serialization
Namespace Tables

        <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
        <DataContract>
        Public Class Incoming : Inherits GuidBase

            ''' <summary>
            ''' Receipt and Carpet are object references, so serializing an Incoming also serializes
            ''' those objects.
            ''' </summary>
            <DataMember>
            Public Property Receipt As Receipt
            <DataMember>
            Public Property Carpet As Carpet
            <DataMember>
            Public Property Discount As Decimal
            <DataMember>
            Public Property FixedPrice As Decimal
            <DataMember>
            Public Property Remarks As String
            <DataMember>
            Public Property TaxScale As Core.General.TaxScales

        End Class

End Namespace
