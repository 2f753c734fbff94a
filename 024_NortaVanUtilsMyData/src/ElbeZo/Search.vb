Imports System.Net.Http
Imports System.Xml.Linq

Namespace ElbeZo

    ''' <summary>
    ''' The public registry of the tax administration: what it holds on a VAT number (name, address, tax office,
    ''' activity and whether the number is active), asked for by a registered user on behalf of a VAT number.
    ''' </summary>
    Public Class Search

        ''' <summary>
        ''' The registry's address; Tools.ServerAddresses can point it at another machine.
        ''' </summary>
        Public Shared Property Address As String = "https://www1.gsis.gr/wsaade/RgWsPublic2/RgWsPublic2"

        Private Shared ReadOnly Soap As XNamespace = "http://www.w3.org/2003/05/soap-envelope"
        Private Shared ReadOnly Security As XNamespace = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd"
        Private Shared ReadOnly Registry As XNamespace = "http://rgwspublic2/RgWsPublic2Service"
        Private Shared ReadOnly Types As XNamespace = "http://rgwspublic2/RgWsPublic2"

        ''' <summary>
        ''' Asks the registry about AfmFor, signed in as User with Password on behalf of AfmCalledBy. A refusal or
        ''' a failed call comes back as ErrorDescr.
        ''' </summary>
        Public Shared Function Execute(User As String, Password As String, AfmCalledBy As String, AfmFor As String) As VATResult
            Dim envelope As New XElement(Soap + "Envelope",
                New XElement(Soap + "Header",
                    New XElement(Security + "Security",
                        New XElement(Security + "UsernameToken",
                            New XElement(Security + "Username", User),
                            New XElement(Security + "Password", Password)))),
                New XElement(Soap + "Body",
                    New XElement(Registry + "rgWsPublic2AfmMethod",
                        New XElement(Registry + "INPUT_REC",
                            New XElement(Types + "afm_called_by", AfmCalledBy),
                            New XElement(Types + "afm_called_for", AfmFor)))))
            Try
                Using client As New HttpClient()
                    Dim content As New StringContent(envelope.ToString(SaveOptions.DisableFormatting), Text.Encoding.UTF8, "application/soap+xml")
                    Dim response = client.PostAsync(Tools.ServiceAddress(Address), content).Result
                    Return VATResult.Read(XDocument.Parse(response.Content.ReadAsStringAsync().Result))
                End Using
            Catch ex As Exception
                Return New VATResult With {.ErrorDescr = If(ex.InnerException, ex).Message}
            End Try
        End Function

    End Class

End Namespace
