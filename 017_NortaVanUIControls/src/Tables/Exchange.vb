' Describes one exchange transaction as a data contract: the ATM and customer involved, amounts,
' commission, document numbering and print details. Related records such as ATM, Serie,
' DocumentType, Accepter and Parent are held as object references and serialized nested inside the
' exchange. No Option statements are set here, so the project-level settings apply.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Imports NortaVan.Core.General
Imports NortaVan.UI.Controls.Tables
Imports NortaVan.UI.Controls.TableOperations
Imports System.Runtime.Serialization
Namespace Tables
    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <DataContract()>
    Public Class Exchange

        <DataMember()>
        Public Property LocalID As String

        <DataMember()>
        Public Property ATM As ATM

        <DataMember()>
        Public Property TerminalTime As DateTime

        <DataMember()>
        Public Property Type As ExchangeType

        ''' <summary>
        ''' Amount is a whole Int32, while CommisionPercent, Commision and CryptoAmount are Decimal,
        ''' so a fractional value cannot be held in Amount.
        ''' </summary>
        <DataMember()>
        Public Property Amount As Int32

        <DataMember()>
        Public Property Currency As String

        <DataMember()>
        Public Property CommisionPercent As Decimal

        <DataMember()>
        Public Property Commision As Decimal

        <DataMember()>
        Public Property Published As DateTime

        <DataMember()>
        Public Property PrintTime As DateTime

        <DataMember()>
        Public Property DocumentNumber As Int64

        <DataMember()>
        Public Property DocumentSign As String

        <DataMember()>
        Public Property DocumentText As String

        <DataMember()>
        Public Property Serie As DocumentSerie

        <DataMember()>
        Public Property ProfitExpected As Decimal

        <DataMember()>
        Public Property DiscountUsed As Decimal

        <DataMember()>
        Public Property RateWithOutFees As Decimal

        <DataMember()>
        Public Property CryptoAmount As Decimal

        ''' <summary>
        ''' Parent points to another Exchange; with default DataContractSerializer settings the
        ''' whole chain is written out nested, and a loop back to an earlier exchange makes
        ''' serialization fail.
        ''' </summary>
        <DataMember()>
        Public Property Parent As Exchange

        <DataMember()>
        Public Property DocumentType As DocumentType

        <DataMember()>
        Public Property Remarks As String

        <DataMember()>
        Public Property Accepter As Customer

    End Class
End Namespace
