Imports System.Web.Http
Imports System.Net.Http

Public Class IpController 
	Inherits ApiController

	Function GetIp() As String
		Return GetClientIp()
	End Function

	Private Function GetClientIp(Optional request As HttpRequestMessage = Nothing) As String
		' When no message is passed in, the controller's own request is used.
		request = If(request, Me.Request)

		If request.Properties.ContainsKey("MS_HttpContext") Then
			Return CType(request.Properties("MS_HttpContext"), System.Web.HttpContextWrapper).Request.UserHostAddress
		ElseIf request.Properties.ContainsKey(System.ServiceModel.Channels.RemoteEndpointMessageProperty.Name) Then
			Dim prop As System.ServiceModel.Channels.RemoteEndpointMessageProperty = CType(Me.Request.Properties(System.ServiceModel.Channels.RemoteEndpointMessageProperty.Name), System.ServiceModel.Channels.RemoteEndpointMessageProperty)

			Return prop.Address
		ElseIf System.Web.HttpContext.Current IsNot Nothing Then
			Return System.Web.HttpContext.Current.Request.UserHostAddress
		Else
			Return Nothing
		End If
	End Function
End Class
