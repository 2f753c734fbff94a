Imports NortaVan.Utils.MyData.Hellenic_Fiscal2_Oct2022.Schema

Namespace Simply.Schema.Invoice
    ' Αυτό το αντικείμενο περιέχει πληροφορίες που αφορούν το εκδότη του παραστατικού
    Public Class Issuer
        '1
        Public Property CompanyName As String
        '2
        Public Property CompanyLegalName As String
        '3
        Public Property CompanyActivity As String
        '4
        Public Property CompanyAddress As CompanyAddress
        '5
        Public Property CompanyPhones As List(Of String)
        '6
        Public Property CompanyEmails As List(Of String)
        '7
        Public Property CompanyCurrency As String
        '8   -    10 ->9
        Public Property CompanyVatNumber As String
        '9 ->11
        Public Property CompanyTaxAuthority As String
        '13 ->13
        Public Property CompanyBranch As Short
        '10 ->14
        Public Property CompanyBranchCode As String
        '14 ->15
        Public Property CompanyPosId As String
    End Class

End Namespace
