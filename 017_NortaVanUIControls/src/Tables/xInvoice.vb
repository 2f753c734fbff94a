' Describes one issued document on top of GuidBase: its type, customer, ATM, dates, series and
' number, remarks, money amounts and a printed flag, all serialized as data members.
Imports DevExpress.Xpo


Imports System.Runtime.Serialization


Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract>
Public Class xInvoice
        Inherits GuidBase

        <DataMember> Public Property xType As DocumentType

        <DataMember> Public Property Customer As Customer
        <DataMember> Public Property ATM As ATM


        <DataMember> Public Property Published As Date
        <DataMember> Public Property PrintTime() As Date

        <DataMember> Public Property Serie As DocumentSerie
        <DataMember> Public Property Number As Long

        <DataMember> Public Property Remarks As String

        ''' <summary>
        ''' Amount, Vat and Total are separate Decimal values, and the class does not compute Total
        ''' from the other two.
        ''' </summary>
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property Vat As Decimal
        <DataMember> Public Property Total As Decimal


        ''' <summary>
        ''' PRINTED and PrintTime are set independently, and nothing here keeps them in step.
        ''' </summary>
        <DataMember> Public Property PRINTED As Boolean

    End Class

End Namespace
