<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The service as Start runs it: one SQL Server database (a SQLite file in NORTAVAN_SQLSERVER_FOLDER) connected through
''' databaseHelper, and the Web API self-host on a free localhost port. Each test fills the rows it reads.
''' </summary>
Public Module Api

    Private ReadOnly Started As New Lazy(Of String)(AddressOf Start)

    Private Function Start() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanApiTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("NORTAVAN_SQLSERVER_FOLDER", folder)
        Assert.True(databaseHelper.Connect("(local)", "Production"))
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Helper.Initialize(port)
        Assert.NotNull(Helper.Server)
        Return $"http://localhost:{port}/"
    End Function

    Public Function Send(method As HttpMethod, path As String, Optional json As String = Nothing) As HttpResponseMessage
        Using client As New HttpClient()
            Dim request As New HttpRequestMessage(method, Started.Value & path)
            If json IsNot Nothing Then request.Content = New StringContent(json, Text.Encoding.UTF8, "application/json")
            Return client.SendAsync(request).Result
        End Using
    End Function

    Public Function GetJson(path As String) As JToken
        Dim response = Send(HttpMethod.Get, path)
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return JToken.Parse(response.Content.ReadAsStringAsync().Result)
    End Function

    Public Function NewUnitOfWork() As NortaVan.Data.BaseObjects.oUnitOfWork
        Dim unused = Started.Value
        Return databaseHelper.NewUnitOfWork()
    End Function

End Module
