' Stand-in for the ID-card image server that lorlaVia_CCCD and the card reports talk to (its
' address is My.Settings.ImageServerUrl): PUT /<name> stores the request's bytes as the file
' <name> and answers with the name; GET /<name> gives the file back (404 when there is none).
' No credentials are asked. Started by stubs/servers.sh:
'   mono ImageServer.exe http://127.0.0.1:8085/ <folder>
Imports System.IO
Imports System.Net
Imports System.Text

Module ImageServer
    Sub Main(ByVal args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("ImageServer URL FOLDER")
            Environment.Exit(2)
        End If
        Dim folder As String = Path.GetFullPath(args(1))
        Directory.CreateDirectory(folder)
        Dim listener As New HttpListener()
        listener.Prefixes.Add(args(0))
        listener.Start()
        Console.WriteLine("Image server on " & args(0) & ", files in " & folder)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context, folder)
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
                context.Response.StatusCode = 500
            End Try
            context.Response.Close()
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal folder As String)
        Dim request As HttpListenerRequest = context.Request
        Dim response As HttpListenerResponse = context.Response
        Dim name As String = Uri.UnescapeDataString(request.Url.AbsolutePath).TrimStart("/"c)
        If name = "" OrElse name <> Path.GetFileName(name) OrElse name = ".." Then
            response.StatusCode = 400
            Return
        End If
        Dim file As String = Path.Combine(folder, name)
        Select Case request.HttpMethod
            Case "PUT"
                Using stream As FileStream = IO.File.Create(file)
                    request.InputStream.CopyTo(stream)
                End Using
                Write(response, Encoding.UTF8.GetBytes(name))
            Case "GET"
                If IO.File.Exists(file) Then
                    Write(response, IO.File.ReadAllBytes(file))
                Else
                    response.StatusCode = 404
                End If
            Case Else
                response.StatusCode = 405
        End Select
    End Sub

    Private Sub Write(ByVal response As HttpListenerResponse, ByVal bytes As Byte())
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub
End Module
