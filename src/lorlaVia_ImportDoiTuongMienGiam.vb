Imports ESS.Bussines

''' <summary>Gives the students listed in an Excel sheet (a Ma_sv column) the exemption category chosen.</summary>
Public Class lorlaVia_ImportDoiTuongMienGiam
    Inherits frmImportExcel

    ''' <summary>
    ''' Its SelectedValue is the exemption category given to every student found; Nhập refuses to
    ''' run while nothing is selected.
    ''' </summary>
    Friend ReadOnly cmbID_doi_tuong As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(12, 44), .Width = 296}

    Public Sub New()
        Text = "Nhập khẩu đối tượng miễn giảm"
        Controls.Add(cmbID_doi_tuong)
    End Sub

    Private Sub lorlaVia_ImportDoiTuongMienGiam_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        FillCombo(cmbID_doi_tuong, New DanhMuc_Bussines().DanhMuc_Load("STU_DoiTuongMienGiam", "ID_doi_tuong_mien_giam", "Doi_tuong_mien_giam"))
    End Sub

    Private Sub btnNhap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNhap.Click
        If dtSheet Is Nothing OrElse Not dtSheet.Columns.Contains("Ma_sv") OrElse cmbID_doi_tuong.SelectedValue Is Nothing Then
            Thongbao("Hãy chọn đối tượng và trang tính có cột Ma_sv", MsgBoxStyle.Information, "Thông báo")
            Return
        End If
        Dim clsDS As New DanhSach_Bussines
        Dim objHoSoBus As New HoSo_Bussines
        Dim khongCo As New List(Of String)
        ' Each sheet row is handled on its own: a known code is updated at once and an unknown one
        ' is only collected, so nothing here undoes earlier updates if a later row fails.
        For Each r As DataRow In dtSheet.Rows
            Dim ID_sv As String = clsDS.getID_sv(r("Ma_sv").ToString().Trim())
            ' An empty ID means getID_sv matched no student; the code is kept as written in the
            ' sheet for the message.
            If ID_sv = "" Then
                khongCo.Add(r("Ma_sv").ToString())
            Else
                objHoSoBus.CapNhat_ESSHoSoDTMienGiam(CInt(cmbID_doi_tuong.SelectedValue), CInt(ID_sv))
            End If
        Next
        ' The count is the sheet's rows minus the unknown codes, e.g. 10 rows with 2 unknown codes
        ' reports 8 students.
        Thongbao("Đã nhập đối tượng cho " & (dtSheet.Rows.Count - khongCo.Count) & " sinh viên." &
                 If(khongCo.Count > 0, vbNewLine & "Không có mã sinh viên: " & String.Join(", ", khongCo), ""), MsgBoxStyle.Information, "Thông báo")
    End Sub
End Class
