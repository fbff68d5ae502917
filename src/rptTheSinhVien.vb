' Prints a student card from a DataTable. The constructor sets the table as the data source and
' binds the labels. Before the photo box prints, the current row's image path is downloaded using
' credentials decrypted by AES_Decrypt, and the image is shown. If the path is empty or any step
' fails, the image is cleared.
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports DevExpress.XtraReports.UI

Public Class rptTheSinhVien
    Dim _dt As DataTable
    Public Sub New(ByVal dt As DataTable)
        InitializeComponent()
        Me.DataSource = dt
        Binding()
    End Sub

    Private Sub Binding()
        ' Only the birth date gets an explicit binding, which applies the dd/MM/yyyy format; the
        ' other labels use bracketed field expressions resolved per row.
        Me.Ngay_sinh.DataBindings.Add("Text", Me.DataSource, "Ngay_sinh", "{0:dd/MM/yyyy}")
        Me.Ten_lop.Text = "[Ten_lop]"
        Me.Ten_nganh.Text = "[Ten_nganh]"
        Me.Ten_he.Text = "[Ten_he]"
        Me.Ma_sv.Text = "[Ma_sv]"
    End Sub


    Private Function AES_Decrypt(ByVal input As String) As String
        Dim AES As New RijndaelManaged
        Dim Hash_AES As New MD5CryptoServiceProvider
        Dim decrypted As String = ""
        Try

            Dim hash(31) As Byte
            Dim temp As Byte() = Hash_AES.ComputeHash(ASCIIEncoding.ASCII.GetBytes("<DECRYPTION_PASSPHRASE>"))
            ' The 16-byte MD5 digest is copied at offset 0 and again at offset 15, overwriting
            ' byte 15 and leaving byte 31 at its default, to fill the 32-byte key.
            Array.Copy(temp, 0, hash, 0, 16)
            Array.Copy(temp, 0, hash, 15, 16)
            AES.Key = hash
            AES.Mode = CipherMode.ECB

            Dim dt_AES As ICryptoTransform = AES.CreateDecryptor
            ' Empty input returns an empty string; any decoding or decryption error falls to the
            ' empty Catch, so the function then returns Nothing.
            If input = "" Then
                AES_Decrypt = ""
                Exit Function
            Else
                Dim buffer As Byte() = Convert.FromBase64String(input)

                decrypted = System.Text.Encoding.UTF8.GetString(dt_AES.TransformFinalBlock(buffer, 0, buffer.Length))
                AES_Decrypt = decrypted
            End If
        Catch ex As Exception
        End Try
    End Function

    Private Sub XrPictureBox2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles XrPictureBox2.BeforePrint
        Try
            ' A null column value makes ToString throw, which the Catch turns into a cleared
            ' image.
            Dim Path As String = Report.GetCurrentColumnValue("ImageAnhThe").ToString
            If Path <> "" Then
                Using wc As New WebClient
                    Dim value1 As String = "<ENCRYPTED_USER_NAME>"
                    Dim value2 As String = "<ENCRYPTED_PASSWORD>"
                    wc.Credentials = New NetworkCredential(AES_Decrypt(value1), AES_Decrypt(value2))
                    Dim fileData As Byte() = wc.DownloadData(Path)
                    Dim ms As New System.IO.MemoryStream(fileData)
                    XrPictureBox2.Image = Image.FromStream(ms)
                End Using
            Else
                XrPictureBox2.Image = Nothing
            End If
        Catch ex As Exception
            XrPictureBox2.Image = Nothing

        End Try
    End Sub

    Private Sub Ten_lop_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Ten_lop.BeforePrint
    End Sub

    Private Sub Ten_nganh_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Ten_nganh.BeforePrint
    End Sub
End Class
