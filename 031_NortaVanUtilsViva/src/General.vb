' Gets an OAuth client-credentials access token, then reads a sale by session ID using that token
' as a bearer credential. Token posts Basic-authenticated form data, and Sale sends a GET to
' Path/SessionID. Both deserialize the JSON reply into their result type. Caught failures do not
' throw; they come back as a result whose access_token or message starts with "Error : ". Callers
' should call Token first and check for that prefix before passing access_token on to Sale.
Imports System.IO
Imports System.Net
Imports System.Text.Json
Imports System.Net.Http

Public Class General
    Public Shared Async Function Token(Path As String, ClientID As String, Secret As String) As Task(Of AccessToken)
        Dim res As AccessToken = Nothing

        Dim c As New Net.Http.HttpClient

        ' The Basic credential is "ClientID:Secret" in UTF-8, then Base64, so "id" and "pw" become
        ' "aWQ6cHc=".
        Dim requestData As String = String.Format("{0}:{1}", ClientID, Secret)
        Dim byteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(requestData)
        Dim encodedString As String = Convert.ToBase64String(byteArray)


        Try
            Dim request As HttpWebRequest = WebRequest.Create(Path)
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            request.Headers.Add("Authorization", "Basic " & encodedString)

            ' The body holds only the grant type, form-encoded to match the content type.
            Dim postData As String = "grant_type=client_credentials"

            Dim webStream = request.GetRequestStream()
            webStream.Write(System.Text.Encoding.UTF8.GetBytes(postData), 0, System.Text.Encoding.UTF8.GetBytes(postData).Count)

            Dim oResp As HttpWebResponse = Await request.GetResponseAsync
            Dim sr = New StreamReader(oResp.GetResponseStream())
            Dim JSON = sr.ReadToEnd
            oResp.Close()
            res = JsonSerializer.Deserialize(Of AccessToken)(JSON, New JsonSerializerOptions With {.WriteIndented = True})
        Catch ex As WebException
            ' A failure with an HTTP reply reports the status code and URI, while one with no
            ' reply, such as a failed connection, reports only the exception message.
            Dim errorResponse = DirectCast(ex.Response, HttpWebResponse)
            If errorResponse Is Nothing Then
                res = New AccessToken With {.access_token = String.Format("Error : {0}", ex.Message)}
            Else
                res = New AccessToken With {.access_token = String.Format("Error : {0} {1}", errorResponse.StatusCode, errorResponse.ResponseUri.ToString)}
                errorResponse.Close()
            End If
        Catch ex As Exception
            res = New AccessToken With {.access_token = String.Format("Error : {0}", ex.Message, ex.Message)}
        End Try

        Return res
    End Function

    Public Shared Async Function Sale(Path As String, SessionID As Guid, Token As String) As Task(Of SaleResult)
        Dim res As SaleResult = Nothing

        ' A Guid formats with hyphens by default, so the final segment is 36 characters long.
        Dim url As String = String.Format("{0}/{1}", Path, SessionID)
        Try
            Dim request As HttpWebRequest = WebRequest.Create(url)
            request.Method = "GET"
            request.ContentType = "application/json"
            ' Token should be the access_token from a successful Token call, not its error text.
            request.Headers.Add("Authorization", "Bearer " & Token)

            Dim oResp As HttpWebResponse = Await request.GetResponseAsync
            Dim sr = New StreamReader(oResp.GetResponseStream())
            Dim JSON = sr.ReadToEnd
            oResp.Close()
            res = JsonSerializer.Deserialize(Of SaleResult)(JSON, New JsonSerializerOptions With {.WriteIndented = True})
        Catch ex As WebException
            Dim errorResponse = DirectCast(ex.Response, HttpWebResponse)
            If errorResponse Is Nothing Then
                res = New SaleResult With {.message = String.Format("Error : {0}", ex.Message)}
            Else
                ' The error text goes into message because SaleResult has no access_token to carry
                ' it.
                res = New SaleResult With {.message = String.Format("Error : {0} {1}", errorResponse.StatusCode, errorResponse.ResponseUri.ToString)}
                errorResponse.Close()
            End If
        Catch ex As Exception
            res = New SaleResult With {.message = String.Format("Error : {0}", ex.Message, ex.Message)}
        End Try

        Return res
    End Function
End Class
