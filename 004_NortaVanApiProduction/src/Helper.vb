' Hosts the Web API inside the process on a localhost port. Initialize builds the configuration
' once, with attribute and conventional routes, the 501 exception filter, a logging handler and a
' tracer, and then opens the server synchronously. Uninitialize closes the server and clears it so
' that a later Initialize builds a new one. Startup errors are shown in a message box rather than
' thrown. Summary is a plain data holder of counts.
Imports System.Web
Imports DevExpress.XtraEditors
Imports System.Web.Http
Imports System.Web.Http.SelfHost
Imports System.Web.Http.Filters
Imports System.Net.Http
Imports System.Net

Public Class Helper
    ''' <summary>
    ''' While this is Nothing, Initialize treats the server as not yet built.
    ''' </summary>
    Private Shared _Server As HttpSelfHostServer
    Private Shared _Config As HttpSelfHostConfiguration

    Public Shared ReadOnly Property Server As HttpSelfHostServer
        Get
            Return _Server
        End Get
    End Property
    Public Shared ReadOnly Property Config As HttpSelfHostConfiguration
        Get
            Return _Config
        End Get
    End Property
    ''' <summary>
    ''' A call made while a server already exists does nothing. Port is the only part of the base
    ''' address that varies.
    ''' </summary>
    Public Shared Sub Initialize(Optional ByVal Port As Integer = 8100)
        Try
            If Equals(_Server, Nothing) Then
                Dim Url = String.Format("http://localhost:{0}", Port)
                _Config = New HttpSelfHostConfiguration(Url)
                With _Config
                    ' Attribute routes are registered before the conventional route, so they are
                    ' matched first.
                    .MapHttpAttributeRoutes()
#If SELFHOST5 Then
                    .ClientCredentialType = ServiceModel.HttpClientCredentialType.None
#Else
                    ' Mono's self-host has no ClientCredentialType; it asks for no credentials unless told to.
                    .UseWindowsAuthentication = False
#End If
                    ' The id segment is optional, so api/carpets/5 binds 5 to id and api/carpets
                    ' binds no id.
                    .Routes.MapHttpRoute(name:="Default Api", routeTemplate:="api/{controller}/{id}",
                        defaults:=New With {.id = RouteParameter.Optional})
                    .Filters.Add(New NotImplExceptionFilterAttribute())
                    .MessageHandlers.Add(New MessageLoggingHandler())
                    .Services.Replace(GetType(Tracing.ITraceWriter), New SimpleTracer())
                End With
                _Server = New HttpSelfHostServer(_Config)
                If Not Equals(Server, Nothing) Then
                    With Server
                        ' Wait blocks until the listener is open; failures surface here as
                        ' exceptions and go to the catch below.
                        .OpenAsync.Wait()
                    End With
                Else
                    XtraMessageBox.Show("100.Πρόβλημα στην εκκίνηση του διακομιστή", "Εκκίνηση διακομιστή")
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "101.Εκκίνηση διακομιστή")
        End Try
    End Sub
    ''' <summary>
    ''' Returns True after closing, or when there was nothing to close. If closing throws, it
    ''' returns False and _Server stays set.
    ''' </summary>
    Public Shared Function Uninitialize() As Boolean
        Try
            If Not Equals(_Server, Nothing) Then
                _Server.CloseAsync.Wait()
            End If
            _Server = Nothing

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
Public Class Summary
    Public Property Source As Date
    Public Property Packed As Integer
    Public Property Placed As Integer
    Public Property CheckIn As Integer
    Public Property CheckOut As Integer
    Public Property CheckedDocuments As Integer
    Public Property CheckStart As Integer
    Public Property CheckEnd As Integer
End Class
Public Class NotImplExceptionFilterAttribute
    Inherits ExceptionFilterAttribute
    ''' <summary>
    ''' Only NotImplementedException becomes a 501 response; other exceptions keep the default
    ''' handling.
    ''' </summary>
    Public Overrides Sub OnException(ByVal Context As HttpActionExecutedContext)
        If TypeOf Context.Exception Is NotImplementedException Then
            Context.Response = New HttpResponseMessage(HttpStatusCode.NotImplemented)
        End If
    End Sub
End Class
