' Builds service endpoint strings for the fiscal printer from FiscalPrinterType and TestMode.
' BaseUri picks a production or test host, and the public properties append a path to it. None of
' these members is persisted. Each returns an empty string when OID equals Guid.Empty or when the
' printer type is neither Simply nor Issue, so callers must check for an empty result before
' sending anything.
Imports DevExpress.Xpo

Partial Class FiscalPrinter
    ''' <summary>
    ''' Το Uri απο το οποίο στην ουσία περιμένουν οι επισυναπτομείες
    ''' όλα τα Uri
    ''' </summary>
    <NonPersistent()>
    Private ReadOnly Property BaseUri As String
        Get

            If OID = Guid.Empty Then
                Return ""
            End If

            ' For Simply, the True case gives the test host. For Issue, the cases are listed in
            ' the opposite order, but the mapping is the same: True gives the test host.
            Select Case FiscalPrinterType
                Case NortaVan.Core.General.FiscalPrinter.Simply
                    Select Case TestMode
                        Case True
                            Return "https://app-test.simplycloud.gr/v1"
                        Case Else
                            Return "https://app.simplycloud.gr/v1"
                    End Select
                Case NortaVan.Core.General.FiscalPrinter.Issue
                    Select Case TestMode
                        Case False
                            Return "https://mydatapi.aade.gr"
                        Case True
                            Return "https://mydataapidev.aade.gr"
                    End Select
            End Select
            ' Reached for any FiscalPrinterType not handled above.
            Return ""
        End Get
    End Property

    <NonPersistent()>
    Public ReadOnly Property SendDocumentUri As String
        Get
            If OID = Guid.Empty Then
                Return ""
            End If

            ' For Issue, the production path has an extra segment that the test path leaves out.
            ' Both end with a question mark, so anything the caller appends becomes the query
            ' string.
            Select Case FiscalPrinterType
                Case NortaVan.Core.General.FiscalPrinter.Simply
                    ' Both Simply branches build the same path, so here TestMode changes only the
                    ' host that BaseUri supplies.
                    Select Case TestMode
                        Case True
                            Return $"{BaseUri}/provider/Send"
                        Case Else
                            Return $"{BaseUri}/provider/Send"
                    End Select
                Case NortaVan.Core.General.FiscalPrinter.Issue
                    Select Case TestMode
                        Case False
                            Return $"{BaseUri}/myDATA/SendInvoices?"
                        Case True
                            Return $"{BaseUri}/SendInvoices?"
                    End Select
            End Select
            Return ""
        End Get
    End Property

    <NonPersistent()>
    Public ReadOnly Property SendPaymentsUri As String
        Get
            If OID = Guid.Empty Then
                Return ""
            End If
            ' This follows the same selection as SendDocumentUri, but for each type both TestMode
            ' branches give the same path, so only the host from BaseUri differs between test and
            ' production.
            Select Case FiscalPrinterType
                Case NortaVan.Core.General.FiscalPrinter.Simply
                    Select Case TestMode
                        Case True
                            Return $"{BaseUri}/Payment/CreateAuthorizationSignature"
                        Case Else
                            Return $"{BaseUri}/Payment/CreateAuthorizationSignature"
                    End Select
                Case NortaVan.Core.General.FiscalPrinter.Issue
                    Select Case TestMode
                        Case False
                            Return $"{BaseUri}/SendPayments?"
                        Case True
                            Return $"{BaseUri}/SendPayments?"
                    End Select
            End Select
            Return ""
        End Get
    End Property

End Class
