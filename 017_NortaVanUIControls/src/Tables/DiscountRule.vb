' Serializable discount setting holding an amount, a percentage and three independent flags. The
' class has no logic, so how these values combine is decided by the code that reads them.
Imports System.Runtime.Serialization

Namespace Tables
<CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class DiscountRule
    Inherits GuidBase

#Region "Class Fields and Properties"
    <DataMember()>
    Public Property Amount As Decimal

    <DataMember()>
    Public Property DiscountPercent As Decimal

    <DataMember()>
    Public Property OnClientDiscount As Boolean

    <DataMember()>
    Public Property OnDocumentDiscount As Boolean

    <DataMember()>
    Public Property OnFixedPrice As Boolean
#End Region

#Region "Construstor and Initialization"

#End Region

End Class
End Namespace
