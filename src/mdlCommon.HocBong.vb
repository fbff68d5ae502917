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

    ''' <summary>The legacy Vietnamese encodings that Convert_font reads: TCVN3 (ABC, the .Vn fonts).</summary>
    Public Sub getFont(ByVal cbo As ComboBox)
        cbo.Items.Clear()
        cbo.Items.Add("TCVN3")
    End Sub

    Private ReadOnly TCVN3 As String = String.Concat(("B5 B6 B7 B8 B9 A8 BB BC BD BE C6 A9 C7 C8 C9 CA CB AE CC CE CF D0 D1 AA D2 D3 D4 D5 D6 D7 D8 DC DD DE " &
        "DF E1 E2 E3 E4 AB E5 E6 E7 E8 E9 AC EA EB EC ED EE EF F1 F2 F3 F4 AD F5 F6 F7 F8 F9 FA FB FC FD FE A1 A2 A3 A4 A5 A6 A7").Split(" "c).Select(Function(h) ChrW(Convert.ToInt32(h, 16))))
    Private Const UNICODE_VN As String = "àảãáạăằẳẵắặâầẩẫấậđèẻẽéẹêềểễếệìỉĩíịòỏõóọôồổỗốộơờởỡớợùủũúụưừửữứựỳỷỹýỵĂÂÊÔƠƯĐ"

    ''' <summary>Rewrites the text cells of the table (a sheet typed in the given legacy encoding) in Unicode.</summary>
    Public Sub Convert_font(ByVal sFont As String, ByVal source As Object)
        If sFont <> "TCVN3" Then Return
        Dim dt As DataTable = If(TypeOf source Is DataView, CType(source, DataView).Table, CType(source, DataTable))
        For Each r As DataRow In dt.Rows
            For Each c As DataColumn In dt.Columns
                If c.DataType IsNot GetType(String) OrElse IsDBNull(r(c)) Then Continue For
                r(c) = String.Concat(CStr(r(c)).Select(Function(ch) If(TCVN3.IndexOf(ch) >= 0, UNICODE_VN(TCVN3.IndexOf(ch)), ch)))
            Next
        Next
    End Sub
End Module
