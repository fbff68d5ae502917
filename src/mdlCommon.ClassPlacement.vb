Imports System.Net
Imports System.Text

Partial Module mdlCommon
    ''' <summary>
    ''' Sends the data to the web API with the method and content type, and gives back the body
    ''' of the answer, also of an error answer (the API words both in the same shape).
    ''' </summary>
    Public Function Send_API(ByVal url As String, ByVal data As String, ByVal contentType As String, ByVal method As String) As String
        Using client As New WebClient With {.Encoding = Encoding.UTF8}
            client.Headers(HttpRequestHeader.ContentType) = contentType
            Try
                Return client.UploadString(url, method, data)
            Catch ex As WebException When ex.Response IsNot Nothing
                Using reader As New IO.StreamReader(ex.Response.GetResponseStream(), Encoding.UTF8)
                    Return reader.ReadToEnd()
                End Using
            End Try
        End Using
    End Function
End Module
