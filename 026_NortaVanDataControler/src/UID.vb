' Hashes an invoice's identifying fields into an uppercase hex SHA-1 string. The fields are VAT,
' published date, type code, branch code, series code and number, joined with dashes. The returned
' hash uses the ISO-8859-7 bytes of that string.
Imports System.Text
Imports System.Security.Cryptography
Imports NortaVan.Data.PersistentObjects

Public Class UID
    Public Shared Function Value(inv As Model.Invoice) As String
        ' Line breaks are stripped from the type code so they cannot end up in the hashed text.
        Dim toBehashed1 As String = String.Format("{0}-{1:yyyy-MM-dd}-{2}-{3}-{4}-{5}", inv.Branch.Company.Vat, inv.PUBLISHED, inv.TYPE.MyDataCode.ToString.Replace("
", ""), inv.Branch.MyDataCode, inv.SERIE.CODE, inv.NUMBER) '"SA:1234567891-2020-01-03-1-A-1"
        Dim utf16 As Encoding = Encoding.GetEncoding("ISO-8859-7")
        Dim utf8 As Encoding = Encoding.UTF8
        Dim utf8bytes As Byte() = utf8.GetBytes(toBehashed1)
        Dim utf16bytes As Byte() = Encoding.Convert(utf8, utf16, utf8bytes)
        Dim convertedString As String = utf16.GetString(utf16bytes)
        Dim byHash As Byte() = New SHA1Managed().ComputeHash(utf16.GetBytes(toBehashed1))
        Dim byHash2 As Byte() = New SHA1Managed().ComputeHash(utf16bytes)
        Dim strHash2 As String = String.Concat(byHash2.[Select](Function(b) b.ToString("X2")))
        ' Each byte becomes two uppercase hex digits, so the 20-byte SHA-1 gives a 40-character
        ' string.
        Dim strHash As String = String.Concat(byHash.[Select](Function(b) b.ToString("X2")))
        Return strHash
    End Function
End Class
