' Abstract base holding a fiscal provider's settings: a demo flag, the selected FiscalPrinter, and
' a user name, password and key. All of these are exposed read-only. Uri chooses the endpoint from
' Printer and Demo, and Deprecated checks Printer against the Active list. The Invoice overloads
' and SendInvoice return Nothing.
Imports System.Text.Json.Serialization
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.General
Imports System.Net.Http


Public MustInherit Class iProvider
    Private _demo As Boolean
    Private _Printer As NortaVan.Core.General.FiscalPrinter
    Private _UserName As String
    Private _Password As String
    Private _Key As String
    Private Active As NortaVan.Core.General.FiscalPrinter()
    Public ReadOnly Property Deprecated As Boolean
        Get
            ' True when Printer is not among the Active printers. Active must be assigned before
            ' this is read, since Contains on a Nothing array throws.
            Return (Not Active.Contains(Printer))
        End Get
    End Property
    Public ReadOnly Property Demo As Boolean
        Get
            Return _demo
        End Get
    End Property

    Public ReadOnly Property Printer As NortaVan.Core.General.FiscalPrinter
        Get
            Return _Printer
        End Get
    End Property

    ''' <summary>
    ''' Declared without a type, so it returns Object.
    ''' </summary>
    Public ReadOnly Property UserName
        Get
            Return _UserName
        End Get
    End Property
    Public ReadOnly Property Password As String
        Get
            Return _Password
        End Get
    End Property
    Public ReadOnly Property Key As String
        Get
            Return _Key
        End Get
    End Property
    Public ReadOnly Property Uri As String
        Get
            ' Because test is True, the second Case in each inner Select matches demo mode. MyData
            ' picks a production or development host by Demo, and CenSlide gets the same address
            ' either way. Any other printer falls through to the CenSlide default string.
            Dim test As Boolean = True
            Dim CenSlide As String = "http://einvoice.example"
            Select Case Printer
                Case NortaVan.Core.General.FiscalPrinter.MyData
                    Select Case Demo
                        Case False
                            Return "https://mydatapi.aade.gr/myDATA"
                        Case test
                            Return "https://mydataapidev.aade.gr"
                    End Select

                Case NortaVan.Core.General.FiscalPrinter.CenSlide
                    Select Case Demo
                        Case False
                            Return "https://app-test.simplycloud.gr/v1/provider/Send"
                        Case test
                            Return "https://app-test.simplycloud.gr/v1/provider/Send"
                    End Select

            End Select

            Return CenSlide
        End Get
    End Property

    Public Enum ProviderMode As Short
        Actual = 0
        Virtual = 1
    End Enum
    Private Function Invoice(x As Sale)
        Return Nothing
    End Function

    Private Function Invoice(x As Delivery)
        Return Nothing
    End Function
    Public Async Function SendInvoice() As Task(Of Object)
        Return Nothing


    End Function
End Class
