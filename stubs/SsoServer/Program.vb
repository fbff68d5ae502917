Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' Stands in for the single-sign-on API: answers POST api/AspNetUsers/UserSync (an account as
''' JSON: UserName, Email, PasswordHash, Sub, ...) with {"Success": …, "Message": …}. It keeps
''' the accounts it is sent while it runs; a request that isn't such a POST, or an account
''' without user name, password or subject, gets an error status and Success false.
''' Start: SsoServer.exe http://127.0.0.1:8086/ (the program's SsoApiUrl setting).
''' </summary>
Module Program
    Private ReadOnly Accounts As New Dictionary(Of String, JObject)(StringComparer.OrdinalIgnoreCase)

    Sub Main(ByVal args As String())
        Dim listener As New HttpListener
        listener.Prefixes.Add(If(args.Length > 0, args(0), "http://127.0.0.1:8086/"))
        listener.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim status As Integer
            Dim message As String = Answer(context.Request, status)
            Dim body As Byte() = Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(New With {.Success = status = 200, .Message = message}))
            context.Response.StatusCode = status
            context.Response.ContentType = "application/json; charset=utf-8"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function Answer(ByVal request As HttpListenerRequest, ByRef status As Integer) As String
        status = 404
        If request.Url.AbsolutePath.TrimEnd("/"c).ToLowerInvariant() <> "/api/aspnetusers/usersync" Then Return "Not found: " & request.Url.AbsolutePath
        status = 405
        If request.HttpMethod <> "POST" Then Return "UserSync takes POST"
        status = 400
        Dim account As JObject
        Try
            Using reader As New StreamReader(request.InputStream, Encoding.UTF8)
                account = JObject.Parse(reader.ReadToEnd())
            End Using
        Catch ex As JsonException
            Return "The body is not a JSON object: " & ex.Message
        End Try
        For Each field As String In {"UserName", "PasswordHash", "Sub"}
            If String.IsNullOrWhiteSpace(CStr(account(field))) Then Return field & " is missing"
        Next
        status = 200
        Dim userName As String = CStr(account("UserName"))
        Dim known As Boolean = Accounts.ContainsKey(userName)
        Accounts(userName) = account
        Return If(known, "Updated ", "Created ") & userName
    End Function
End Module
