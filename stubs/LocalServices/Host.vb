' Stand-in host for the outside services NortaVan calls: one HttpListener on localhost, each service a LocalService under its own path.
Imports System.Threading

Public Class Host

    ''' <summary>
    ''' The services served. A new one is a class in its own file and one more entry here.
    ''' </summary>
    Public Shared ReadOnly Services As New List(Of LocalService) From {
        New NavixyService,
        New GeocodingService,
        New OsrmService,
        New VivaService,
        New SupportService,
        New ActivationService,
        New SmsService,
        New MyDataService,
        New SimplyService,
        New ParochosService
    }

    Private Shared _listener As HttpListener

    ''' <summary>
    ''' LocalServices.exe [port]: serves until the process is ended.
    ''' </summary>
    Public Shared Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8090)
        ' A demo account for each service that needs one, so that the program can be tried by hand.
        Dim fleet As New NavixyService.Account With {.Login = "demo", .Password = "demo"}
        fleet.Trackers.Add(New NavixyService.Tracker With {.Id = 1, .Label = "Van 1", .Lat = 37.9838, .Lng = 23.7275, .Movement = "moving", .Speed = 40})
        fleet.Trackers.Add(New NavixyService.Tracker With {.Id = 2, .Label = "Van 2", .Lat = 40.6401, .Lng = 22.9444})
        NavixyService.Accounts.Add(fleet)
        VivaService.Clients("demo") = "demo"
        Start(port)
        For Each s In Services
            Console.WriteLine("http://localhost:{0}{1}", port, s.Prefix)
        Next
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Shared Sub Start(port As Integer)
        Dim listener As New HttpListener
        listener.Prefixes.Add(String.Format("http://localhost:{0}/", port))
        listener.Start()
        _listener = listener
        Dim loopThread As New Thread(Sub() Listen(listener)) With {.IsBackground = True}
        loopThread.Start()
    End Sub

    Public Shared Sub [Stop]()
        If _listener IsNot Nothing Then _listener.Close()
        _listener = Nothing
    End Sub

    Private Shared Sub Listen(listener As HttpListener)
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            ThreadPool.QueueUserWorkItem(Sub() Serve(context))
        End While
    End Sub

    Private Shared Sub Serve(context As HttpListenerContext)
        Try
            Dim path = context.Request.Url.AbsolutePath
            Dim service = Services.FirstOrDefault(Function(s) path.StartsWith(s.Prefix, StringComparison.OrdinalIgnoreCase))
            If service Is Nothing Then
                LocalService.Reply(context, 404, "text/plain", "No service at " & path)
            Else
                service.Handle(context, path.Substring(service.Prefix.Length))
            End If
        Catch ex As Exception
            Try
                LocalService.Reply(context, 500, "text/plain", ex.Message)
            Catch
            End Try
        Finally
            context.Response.Close()
        End Try
    End Sub

End Class
