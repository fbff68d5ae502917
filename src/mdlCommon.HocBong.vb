Imports DevExpress.XtraReports.UI
Imports Spire.Xls

Partial Module mdlCommon
    ''' <summary>The report as a workbook (one sheet: a row per printed line, a cell per text).</summary>
    Public Function ExportToStream(ByVal rpt As XtraReport) As Workbook
        Dim book As New Workbook
        Using ms As New IO.MemoryStream
            rpt.ExportToXlsx(ms)
            ms.Position = 0
            book.LoadFromStream(ms)
        End Using
        Return book
    End Function

    ''' <summary>
    ''' Sends the file to the file server (My.Settings.FtpServerUrl) under the folder and name given;
    ''' gives its address there.
    ''' </summary>
    Public Function UploadFile(ByVal sFile As String, ByVal sFileName As String, ByVal sFolder As String) As String
        Dim url As String = My.Settings.FtpServerUrl & sFolder & sFileName
        Dim req As Net.FtpWebRequest = CType(Net.WebRequest.Create(url), Net.FtpWebRequest)
        req.Method = Net.WebRequestMethods.Ftp.UploadFile
        Dim bytes() As Byte = IO.File.ReadAllBytes(sFile)
        Using s As IO.Stream = req.GetRequestStream()
            s.Write(bytes, 0, bytes.Length)
        End Using
        req.GetResponse().Close()
        Return url
    End Function
End Module
