Imports System.Xml.Linq

Namespace ElbeZo

    ''' <summary>
    ''' The registry's answer on a VAT number, or its error.
    ''' </summary>
    Public Class VATResult
        ''' <summary>
        ''' Nothing when the reply has neither an error_descr nor a fault Text; otherwise the record
        ''' fields may still be filled.
        ''' </summary>
        Public Property ErrorDescr As String
        Public Property AFM As String
        Public Property Doy As String
        Public Property DoyDescr As String
        Public Property INiFlagDescr As String
        Public Property DeactivationFlagDescr As String
        Public Property Onomasia As String
        Public Property CommerTitle As String
        Public Property PostalAddress As String
        Public Property PostalAddressNo As String
        Public Property PostalZipCode As String
        Public Property PostalAreaDescription As String
        Public Property FirmActCode As String
        Public Property FirmActDescr As String

        ''' <summary>
        ''' Reads the answer: the basic record, the main activity (kind 1, else the first) and the error record.
        ''' </summary>
        Friend Shared Function Read(answer As XDocument) As VATResult
            ' Takes the first element with that local name that has no child elements, trimmed.
            ' Skipping elements that have children keeps a same-named container from yielding its
            ' joined text. Returns Nothing when the name is absent.
            Dim field = Function(name As String) answer.Descendants().Where(Function(e) e.Name.LocalName = name AndAlso Not e.HasElements).Select(Function(e) e.Value.Trim).FirstOrDefault
            Dim activities = answer.Descendants().Where(Function(e) e.Name.LocalName = "item" AndAlso e.Parent.Name.LocalName = "firm_act_tab").ToList
            ' Prefers an activity whose firm_act_kind is 1, else the first item; with no items
            ' main is Nothing and both activity fields stay Nothing.
            Dim main = If(activities.FirstOrDefault(Function(a) a.Elements().Any(Function(e) e.Name.LocalName = "firm_act_kind" AndAlso e.Value.Trim = "1")), activities.FirstOrDefault)
            Dim activity = Function(name As String) If(main Is Nothing, Nothing, main.Elements().Where(Function(e) e.Name.LocalName = name).Select(Function(e) e.Value.Trim).FirstOrDefault)
            ' The Text element is read only as a fallback: with error_descr empty and Text "x",
            ' ErrorDescr becomes "x".
            Dim fault = field("Text")
            Dim result As New VATResult With {
                .ErrorDescr = If(String.IsNullOrEmpty(field("error_descr")), If(String.IsNullOrEmpty(fault), Nothing, fault), field("error_descr")),
                .AFM = field("afm"), .Doy = field("doy"), .DoyDescr = field("doy_descr"), .INiFlagDescr = field("i_ni_flag_descr"),
                .DeactivationFlagDescr = field("deactivation_flag_descr"), .Onomasia = field("onomasia"), .CommerTitle = field("commer_title"),
                .PostalAddress = field("postal_address"), .PostalAddressNo = field("postal_address_no"), .PostalZipCode = field("postal_zip_code"),
                .PostalAreaDescription = field("postal_area_description"), .FirmActCode = activity("firm_act_code"), .FirmActDescr = activity("firm_act_descr")}
            ' An empty commer_title element gives "" rather than Nothing, so it is turned into
            ' Nothing here; the other fields keep "".
            If String.IsNullOrEmpty(result.CommerTitle) Then result.CommerTitle = Nothing
            Return result
        End Function
    End Class

End Namespace
