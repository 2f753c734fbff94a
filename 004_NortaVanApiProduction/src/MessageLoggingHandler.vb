' An abstract Web API delegating handler that passes every request on down the pipeline. For each
' call it reads the request body before handing it on and reads the response body afterwards, then
' passes both to two overridable hooks under one correlation id. Depending on application
' settings, it also stores a database row describing the call. MessageLoggingHandler implements
' the hooks by writing to debug output.
Imports System.Net.Http

Public MustInherit Class MessageHandler 
	Inherits DelegatingHandler

	Private _uow As Data.BaseObjects.oUnitOfWork
	''' <summary>
	''' Created on first use and then reused for every later request handled by this handler
	''' instance.
	''' </summary>
	Private ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
		Get
			If Object.Equals(_uow, Nothing) Then
				_uow = databaseHelper.NewUnitOfWork()
			End If
			Return _uow
		End Get
	End Property

	''' <summary>
	''' Returns Nothing when the request carries no ASP.NET context, for example under self-hosting.
	''' </summary>
	Public Function GetUserIp(request As HttpRequestMessage) As String
		If request.Properties.ContainsKey("MS_HttpContext") Then
			Dim ctx = TryCast(request.Properties("MS_HttpContext"), System.Web.HttpContextBase)
			If ctx IsNot Nothing Then
				Return ctx.Request.UserHostAddress
			End If
		End If

		Return Nothing
	End Function


	Protected Overrides Async Function SendAsync(request As HttpRequestMessage,
												 cancellationToken As Threading.CancellationToken) _
												 As Threading.Tasks.Task(Of HttpResponseMessage)

		Dim clientIp As Object = Nothing
		Dim epProp As System.ServiceModel.Channels.RemoteEndpointMessageProperty
		' This property key is present only under WCF-based self-hosting, so clientIp stays
		' Nothing under ASP.NET hosting.
		If request.Properties.TryGetValue("System.ServiceModel.Channels.RemoteEndpointMessageProperty", epProp) Then
			clientIp = epProp.Address
		End If
		' Ticks joined with the thread id, for example ticks 638000000000000000 on thread 12 give
		' "63800000000000000012".
		Dim correlationId As String = $"{Date.Now.Ticks}{System.Threading.Thread.CurrentThread.ManagedThreadId}"
		Dim requestInfo As String = $"{request.Method} {request.RequestUri}"
		' The body is read before the call is passed on, so the incoming hook sees the raw
		' payload.
		Dim requestMessage As Byte() = Await request.Content.ReadAsByteArrayAsync
		Await IncommingMessageAsync(correlationId, Requestinfo, requestMessage)
		Dim response As HttpResponseMessage = Await MyBase.SendAsync(request, cancellationToken)
		Dim responseMessage As Byte()
		' For failure status codes the reason phrase is logged and stored instead of the response
		' body.
		If response.IsSuccessStatusCode Then
			responseMessage = Await response.Content.ReadAsByteArrayAsync
		Else
			responseMessage = System.Text.Encoding.UTF8.GetBytes(response.ReasonPhrase)
		End If
		Await OutgoingMessageAsync(correlationId, requestInfo, responseMessage)

		' A row is stored only when LogRequests is on, and the response text is added to it only
		' when LogResults is also on.
		If My.Settings.LogRequests Then
			Dim httpRequest As New Data.PersistentObjects.Model.HttpRequest(uow) With
				{
					.FromIp = clientIp
				}
			With httpRequest
				.Method = request.Method.Method
				.Request = request.RequestUri.ToString
				.StatusCode = response.StatusCode
				If My.Settings.LogResults Then .Result = System.Text.Encoding.UTF8.GetString(responseMessage)
				.Save()
			End With
			uow.CommitChanges()
		End If

		Return response
	End Function
	''' <summary>
	''' Subclasses decide where the request and response payloads go; both receive the same
	''' correlation id.
	''' </summary>
	Protected MustOverride Function IncommingMessageAsync(correlationId As String, requestInfo As String, message As Byte()) As Task
	Protected MustOverride Function OutgoingMessageAsync(correlationId As String, requestInfo As String, message As Byte()) As Task
End Class

Public Class MessageLoggingHandler
	Inherits MessageHandler

	Protected Overrides Async Function IncommingMessageAsync(correlationId As String, requestInfo As String, message As Byte()) As Task
		' The debug write runs on the thread pool, and the returned task completes once the line
		' has been written.
		Await Task.Run(Function()
						   Diagnostics.Debug.WriteLine($"{correlationId} - Request: {requestInfo}{vbCrLf}{Text.Encoding.UTF8.GetString(message)}")

						   Return True
					   End Function)
	End Function
	Protected Overrides Async Function OutgoingMessageAsync(correlationId As String, requestInfo As String, message As Byte()) As Task
		Await Task.Run(Function()
						   Diagnostics.Debug.WriteLine($"{correlationId} - Response: {requestInfo}{vbCrLf}{Text.Encoding.UTF8.GetString(message)}")

						   Return True
					   End Function)
	End Function
End Class
