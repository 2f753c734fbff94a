' Stand-in for ASP.NET Web API 2's IHttpActionResult, its OK result and attribute-route mapping (Mono holds Web API 1).
Imports System.Runtime.CompilerServices

Namespace System.Web.Http

    ''' <summary>An action's result that makes its own response.</summary>
    Public Interface IHttpActionResult
        Function ExecuteAsync(cancellationToken As CancellationToken) As Task(Of HttpResponseMessage)
    End Interface

    Public Module HttpConfigurationExtensions
        ''' <summary>Web API 1 has no route attributes, so there are none to map: the convention routes stand alone.</summary>
        <Extension>
        Public Sub MapHttpAttributeRoutes(configuration As HttpConfiguration)
        End Sub
    End Module

End Namespace

Namespace System.Web.Http.Results

    ''' <summary>
    ''' 200 with the content negotiated for the controller's request. Web API 1 sends an action's returned
    ''' HttpResponseMessage as it is, so the result is that message.
    ''' </summary>
    Public Class OkNegotiatedContentResult(Of T)
        Inherits HttpResponseMessage
        Implements IHttpActionResult

        Public Sub New(content As T, controller As ApiController)
            MyBase.New(HttpStatusCode.OK)
            Me.Content = controller.Request.CreateResponse(HttpStatusCode.OK, content).Content
            RequestMessage = controller.Request
        End Sub

        Public Function ExecuteAsync(cancellationToken As CancellationToken) As Task(Of HttpResponseMessage) Implements IHttpActionResult.ExecuteAsync
            Return Task.FromResult(Of HttpResponseMessage)(Me)
        End Function
    End Class

End Namespace
