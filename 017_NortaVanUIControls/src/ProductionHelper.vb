' Lazily creates a single shared HttpClient for the production API, basing it on the current
' branch's company address and accepting JSON responses.
Imports System.Net.Http

Public Class ProductionHelper
    Private Shared _Client As System.Net.Http.HttpClient
    Public Shared ReadOnly Property Client As HttpClient
        Get
            ' Configured once on first read; later changes to the company's address do not reach
            ' the cached client.
            If Object.Equals(_Client, Nothing) Then
                Dim productionApiUri As String = Data.Controler.dbHelper.Defaults.CurrentBranch.Company.ProductionApiUri
                _Client = New System.Net.Http.HttpClient()
                _Client.BaseAddress = New Uri(productionApiUri)
                _Client.DefaultRequestHeaders.Accept.Clear()
                _Client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))
            End If
            Return _Client
        End Get
    End Property

End Class
