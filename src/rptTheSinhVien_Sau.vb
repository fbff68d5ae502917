' A DevExpress report that prints student records from a DataTable. The constructor sets the table
' as the data source before Binding runs, because the date binding reads DataSource. For each
' record, the picture box's BeforePrint handler reads the row's ImageAnhThe URL and downloads it
' with credentials that AES_Decrypt produces. It then shows the image, and clears the picture on
' an empty URL or any failure.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports System.Security.Cryptography
Imports System.Text
Imports System.Net

Public Class rptTheSinhVien_Sau

    Private _dt As DataTable

    Sub New(ByVal dt As DataTable)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DataSource = dt
        Binding()
    End Sub

    Private Sub Binding()
        ' Only the birth date uses an explicit binding, so that it prints as day/month/year (5
        ' March 2001 prints as 05/03/2001); the other fields use bracketed field expressions.
        Ngay_sinh.DataBindings.Add("Text", DataSource, "Ngay_sinh", "{0:dd/MM/yyyy}")
        Ten_lop.Text = "[Ten_lop]"
        Ten_nganh.Text = "[Ten_nganh]"
        Ten_he.Text = "[Ten_he]"
        Ma_sv.Text = "[Ma_sv]"
    End Sub
    Private Function AES_Decrypt(ByVal input As String) As String
        Dim AES = New RijndaelManaged
        Dim Hash_AES = New MD5CryptoServiceProvider
        Dim Result As String = ""
        Try
            ' The 32-byte key gets the 16-byte MD5 hash at offset 0 and again at offset 15, so
            ' byte 15 takes the hash's first byte and byte 31 stays zero.
            Dim tmpKey(31) As Byte
            Dim tempKey() As Byte = Hash_AES.ComputeHash(ASCIIEncoding.ASCII.GetBytes("YOUR_DECRYPTION_KEY"))
            Array.Copy(tempKey, 0, tmpKey, 0, 16)
            Array.Copy(tempKey, 0, tmpKey, 15, 16)
            AES.Key = tmpKey

            AES.Mode = CipherMode.ECB
            Dim DESDecrypter As ICryptoTransform = AES.CreateDecryptor
            ' Empty input returns an empty string; any decoding or decryption exception is caught
            ' and the function returns Nothing.
            If input = "" Then
                Return ""
            Else
                Dim Buffer As Byte() = Convert.FromBase64String(input)
                Result = System.Text.Encoding.UTF8.GetString(DESDecrypter.TransformFinalBlock(Buffer, 0, Buffer.Length))
                Return Result
            End If
        Catch ex As Exception
        End Try
    End Function
    Private Sub XrPictureBox2_BeforePrint(sender As Object, e As PrintEventArgs) Handles XrPictureBox2.BeforePrint
        Try
            ' A DBNull value gives an empty string here, so the image is cleared.
            Dim url As String = Report.GetCurrentColumnValue("ImageAnhThe").ToString()
            If url <> "" Then
                Using wc As New WebClient

                    Dim username As String = "ENCRYPTED_USERNAME_PLACEHOLDER"
                    Dim password As String = "ENCRYPTED_PASSWORD_PLACEHOLDER"

                    wc.Credentials = New NetworkCredential(AES_Decrypt(username), AES_Decrypt(password))

                    Dim myImageBinay As Byte() = wc.DownloadData(url)

                    Dim ms As New IO.MemoryStream(myImageBinay)

                    XrPictureBox2.Image = Image.FromStream(ms)
                End Using
            Else
                XrPictureBox2.Image = Nothing
            End If
        Catch ex As Exception
            XrPictureBox2.Image = Nothing
        End Try
    End Sub
    Private Sub Ten_lop_BeforePrint(sender As Object, e As PrintEventArgs) Handles Ten_lop.BeforePrint

    End Sub
    Private Sub Ten_nganh_BeforePrint(sender As Object, e As PrintEventArgs) Handles Ten_nganh.BeforePrint

    End Sub
End Class
