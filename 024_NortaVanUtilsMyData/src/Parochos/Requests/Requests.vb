' Sends an invoice to a myDATA provider's web API and records each exchange in a MyDataLog. A
' login response is cached in a module-level field that Send, Get and loginToSubscription all
' share. Send logs in on first use and checks expiry. It then posts the serialized invoice. If the
' returned status is 0, it polls Get until the status is 1 or 2. The log's unit of work is
' committed only when Send finishes without an exception.
Option Explicit On
Option Strict On

Imports System.Net.Http
Imports System.Web
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Utils.MyData.Parochos.Schema
Imports NortaVan.Utils.MyData.Parochos.Schema.Invoice
Imports NortaVan.Utils.MyData.Parochos.Schema.Requests
Imports NortaVan.Utils.MyData.Parochos.Schema.Responses

Namespace Parochos.Requests
    Public Module Requests
        Private identityServer As String = "https://beta-account.parochos.gr"
        Private subscriptionKey As String = "YOUR_SUBSCRIPTION_KEY"
        Private email As String = "user@mydata.example"
        Private password As String = "YOUR_PASSWORD"
        ''' <summary>
        ''' Holds the cached login; it stays Nothing until the first successful call to
        ''' loginToSubscription. It is then reused by every Send and Get for the life of the
        ''' process.
        ''' </summary>
        Private _login As loginResponse = Nothing

        Public Property login As loginResponse
            Get
                Return _login
            End Get
            Private Set(value As loginResponse)
                _login = value
            End Set
        End Property

        Public Async Function Send(externalSystemId As Guid, invoice As InvoiceWrapper) As Task(Of sendResponse)
            Dim response As sendResponse = Nothing
            Dim log As New MyDataLog(NortaVan.Data.Controler.dbHelper.NewUnitOfWork) With {.Created = Date.Now}
            With log
                ' Fetches the Sale whose key is externalSystemId from the log's own session and
                ' casts it to Invoice. This ties the log to the stored document rather than to the
                ' outgoing request's id.
                .Invoice = DirectCast(log.Session.GetObjectByKey(GetType(Sale), externalSystemId), NortaVan.Data.PersistentObjects.Model.Invoice)
                .Schema = "json"
                .Provider = "parochos"
                ' Comparing against Nothing triggers a login only once. Later calls reuse the
                ' cached token whatever its age, apart from the check on the next line.
                If Object.Equals(login, Nothing) Then login = Await loginToSubscription()
                ' Throws once jwtExpiration plus 10 hours is at or before now. For example, an
                ' expiration of 08:00 passes at 17:59 and throws at 18:00. A failed login's
                ' 1900-01-01 expiration always throws here.
                If DateTime.Compare(login.jwtExpiration.AddHours(10), Now) <= 0 Then Throw New Exception("Η άδεια έχει λήξει")

                ' The request gets a fresh Guid, not the externalSystemId parameter. The polling
                ' below uses this new id.
                Dim request As New SendRequest With {
                    .externalSystemId = Guid.NewGuid.ToString(),
                    .source = invoice,
                    .transmissionType = Serialization.transmissionType.single
                    }
                Dim options As New System.Text.Json.JsonSerializerOptions With {
               .Encoder = System.Text.Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping,
               .WriteIndented = True
}
                ' The same UTF-8 bytes are both posted and decoded into the log's Request text, so
                ' the log matches exactly what was sent.
                Dim json As Byte() = System.Text.Json.JsonSerializer.SerializeToUtf8Bytes(request, options)
                Dim client As New HttpClient()
                client.DefaultRequestHeaders.Authorization = New System.Net.Http.Headers.AuthenticationHeaderValue("Bearer", login.jwt)
                Dim uri As String = $"{login.url1}api/send"
                ' Request is set before the post, so it is recorded even when the call fails.
                .Request = System.Text.Encoding.UTF8.GetString(json, 0, json.Length)
                Dim postContent As HttpResponseMessage
                Using contentData As New ByteArrayContent(json)

                    Dim content As String
                    Try
                        contentData.Headers.ContentType = New System.Net.Http.Headers.MediaTypeHeaderValue("application/json")
                        postContent = Await client.PostAsync(uri, contentData)
                        If postContent.IsSuccessStatusCode Then
                            content = Await postContent.Content.ReadAsStringAsync
                            postContent.EnsureSuccessStatusCode()
                            response = DirectCast(System.Text.Json.JsonSerializer.Deserialize(content, GetType(sendResponse)), sendResponse)
                            ' Status 0 means the result is not ready yet. The loop polls every 500
                            ' ms until the status is 1 or 2. A failing Get throws, and the Catch
                            ' below handles it.
                            If response.status = 0 Then
                                'Διαδικασία ελέγχου για αποστολή σε επανάληψη
                                Do
                                    Await Threading.Tasks.Task.Delay(500)
                                    response = Await [Get](request.externalSystemId, log)
                                Loop Until response.status = 1 OrElse response.status = 2
                            End If
                        Else
                            ' Non-success responses are logged as the bare numeric code, for
                            ' example "401". The thrown exception then reaches the Catch, which
                            ' overwrites Response with the same text.
                            .Response = CStr(CInt(postContent.StatusCode))
                            Throw New Exception(CStr(CInt(postContent.StatusCode)))
                        End If
                    Catch ex As Exception
                        ' Response holds the exception message, and the exception is rethrown.
                        ' Because of this, the commit after the With block is never reached.
                        .Response = ex.Message
                        Throw ex
                    End Try
                End Using
                ' On success, Response holds the body of the original send call, not the final
                ' polled status.
                .Response = Await postContent.Content.ReadAsStringAsync()
            End With

            With DirectCast(log.Session, oUnitOfWork)
                ' Commits only when the unit of work has pending objects, such as the new log, so
                ' the database is not touched otherwise.
                If .GetObjectsToSave.Count > 0 Then .CommitChanges()
            End With

            Return response
        End Function
        ''' <summary>
        ''' Asks the API for the current state of a submission by the externalSystemId it was sent
        ''' with. It applies the same login and expiry rules as Send. Any non-success code is thrown
        ''' as an exception whose message is the code.
        ''' </summary>
        Public Async Function [Get](externalSystemId As String, log As MyDataLog) As Task(Of sendResponse)
            Dim response As sendResponse = Nothing
            If Object.Equals(login, Nothing) Then login = Await loginToSubscription()
            If DateTime.Compare(login.jwtExpiration.AddHours(10), Now) <= 0 Then Throw New Exception("Η άδεια έχει λήξει")

            Dim GetRequest As New GetRequest With {
                    .externalSystemId = externalSystemId
                    }
            Dim json As Byte() = System.Text.Json.JsonSerializer.SerializeToUtf8Bytes(GetRequest)
            Dim client As New HttpClient()
            client.DefaultRequestHeaders.Authorization = New System.Net.Http.Headers.AuthenticationHeaderValue("Bearer", login.jwt)
            Dim uri As String = $"{login.url1}api/get"
            Using contentData As New ByteArrayContent(json)

                contentData.Headers.ContentType = New System.Net.Http.Headers.MediaTypeHeaderValue("application/json")

                Dim postContent As HttpResponseMessage = Await client.PostAsync(uri, contentData)
                If postContent.IsSuccessStatusCode Then
                    Dim content As String = Await postContent.Content.ReadAsStringAsync
                    postContent.EnsureSuccessStatusCode()
                    response = DirectCast(System.Text.Json.JsonSerializer.Deserialize(content, GetType(sendResponse)), sendResponse)
                Else
                    ' The error body is written only to debug output; the caller sees just the
                    ' numeric status code.
                    Debug.WriteLine(Await postContent.Content.ReadAsStringAsync())
                    Throw New Exception(CStr(CInt(postContent.StatusCode)))
                End If
            End Using

            Return response
        End Function

        Public Async Function loginToSubscription() As Task(Of loginResponse)
            Dim result As loginResponse = Nothing
            ' Credentials come from the module's private fields, so every login uses the same
            ' account and key.
            Dim loginRequest As New loginRequest With {.subscriptionKey = subscriptionKey, .Email = email, .password = password}
            Dim json As Byte() = System.Text.Json.JsonSerializer.SerializeToUtf8Bytes(loginRequest)
            Dim client As New HttpClient()
            Dim query = HttpUtility.ParseQueryString(String.Empty)
            Dim uri As String = MyData.Tools.ServiceAddress($"{identityServer}/api/account/loginToSubscription")
            Using contentData As New ByteArrayContent(json)

                Dim postContent As HttpResponseMessage
                Dim loginError As Exception
                Try
                    contentData.Headers.ContentType = New System.Net.Http.Headers.MediaTypeHeaderValue("application/json")
                    postContent = Await client.PostAsync(uri, contentData)
                    If postContent.IsSuccessStatusCode Then
                        Dim content As String = Await postContent.Content.ReadAsStringAsync
                        postContent.EnsureSuccessStatusCode()
                        result = DirectCast(System.Text.Json.JsonSerializer.Deserialize(content, GetType(loginResponse)), loginResponse)
                        ' A successful login replaces the cached login directly, in addition to
                        ' being returned.
                        login = result
                    Else
                        ' On a non-success status, the method returns a placeholder with a Nothing
                        ' token and 1900 expirations instead of throwing. The server's error body
                        ' is stored in url1. The callers' expiry check then rejects this
                        ' placeholder.
                        result = New loginResponse With {.jwt = Nothing, .jwtExpiration = New Date(1900, 1, 1), .jwtRefreshToken = Nothing, .jwtRefreshTokenExpiration = New Date(1900, 1, 1)}
                        result.url1 = Await postContent.Content.ReadAsStringAsync
                    End If
                Catch ex As Exception
                    loginError = ex
                    Debug.WriteLine(loginError.Message)
                    ' Network or parse failures are written to debug output and rethrown; the
                    ' cached login is left unchanged.
                    Throw loginError
                End Try
            End Using
            Return result

        End Function
    End Module


End Namespace
