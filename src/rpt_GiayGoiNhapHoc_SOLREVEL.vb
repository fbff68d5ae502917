''' <summary>
''' Fills a DevExpress report from the first row of a student view and a table of documents. Header
''' labels come from global values, the signed-in user's name and the current date. The constructor
''' counts the chosen documents in one category and shows that count as a number and through
''' ChuyenChu. It then sets the report's data source to the table's default view and calls Binding,
''' so Binding must run after DataSource is set. While printing, a group field on Loai_giay_to is
''' added to GroupHeader1 once.
''' </summary>
Public Class rpt_GiayGoiNhapHoc_SOLREVEL
    Sub New(Optional ByVal dvSinhVien As DataView = Nothing, Optional ByVal dtGT As DataTable = Nothing, Optional ByVal Tieu_de As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If dvSinhVien.Count > 0 Then Me.Tieu_de_nguoi_ky2.Text = dvSinhVien.Item(0)("Ho_ten").ToString
        Me.Tieu_de_nguoi_ky4.Text = gobjNguoiDung.FullName
        Me.Tieu_de_ten_bo.Text = gTieu_de_ten_bo
        Me.Tieu_de_ten_truong.Text = gTieu_de_ten_truong

        ' The day and month are written without zero padding.
        Me.Tieu_de_noi_ky.Text = gTieu_de_noi_ki & ", ngày " & Date.Now.Day.ToString & " tháng " & Date.Now.Month.ToString & " năm " & Date.Now.Year
        Me.Tieu_de1.Text = Tieu_de


        'Bind dữ liệu sinh viên
        If dvSinhVien.Count > 0 Then
            If dvSinhVien.Item(0)("Ho_ten").ToString <> "" Then Me.Ho_ten.Text = "Họ và tên sinh viên: " & dvSinhVien.Item(0)("Ho_ten").ToString
            ' If the birth date is empty, a dotted placeholder is printed instead.
            If dvSinhVien.Item(0)("Ngay_sinh").ToString <> "" Then Me.Ngay_sinh.Text = "Sinh ngày " & CDate(dvSinhVien.Item(0)("Ngay_sinh")).Day.ToString & " tháng " & CDate(dvSinhVien.Item(0)("Ngay_sinh")).Month.ToString & " năm " & CDate(dvSinhVien.Item(0)("Ngay_sinh")).Year.ToString Else Me.Ngay_sinh.Text = "Sinh ngày...............tháng..............năm.........."
            If dvSinhVien.Item(0)("Ten_nganh").ToString <> "" Then Me.Nganh_tuyen_sinh.Text = "Trúng tuyển vào ngành: " & dvSinhVien.Item(0)("Ten_nganh").ToString
            If dvSinhVien.Item(0)("Ma_ho_so").ToString <> "" Then Me.Ma_ho_so.Text = dvSinhVien.Item(0)("Ma_ho_so").ToString
            If dvSinhVien.Item(0)("Ten_lop").ToString <> "" Then Me.Ten_lop.Text = dvSinhVien.Item(0)("Ten_lop").ToString
            If dvSinhVien.Item(0)("Ten_tinh").ToString <> "" Then Me.Ho_khau_tt.Text = "Hộ khẩu thường trú: " & dvSinhVien.Item(0)("Ten_tinh").ToString
            ' Uses the first four characters of the trimmed value, so "2021-2025" gives 2021. The
            ' value needs at least four characters, and an empty value falls back to the current
            ' year.
            If dvSinhVien.Item(0)("Nien_khoa").ToString <> "" Then Me.Nien_khoa.Text = "Năm nhập học: " & dvSinhVien.Item(0)("Nien_khoa").ToString.Trim.Substring(0, 4) Else Me.Nien_khoa.Text = "Năm nhập học: " & Date.Now.Year.ToString
        Else

        End If

        Dim Tong_Gt_Da_Nop As Integer = 0
        ' Chon is compared as the text 'True' within the filter expression.
        dtGT.DefaultView.RowFilter = "Loai_giay_to = 'Các giấy tờ đã nộp cho Trường:' and Chon = 'True'"
        Tong_Gt_Da_Nop = dtGT.DefaultView.Count
        ' Clears the filter so the bound view shows every row again.
        dtGT.DefaultView.RowFilter = "1=1"
        Me.Tong_so_gt.Text = "Tổng số đã nộp: " & Tong_Gt_Da_Nop
        Me.Tong_so_gt_chu.Text = "loại (viết bằng chữ: " & ChuyenChu(Tong_Gt_Da_Nop) & ")"

        Me.DataSource = dtGT.DefaultView
        Binding()
    End Sub

    Sub Binding()

        Me.Loai_giay_to.DataBindings.Add("Text", Me.DataSource, "Loai_giay_to")
        Me.Ten_giay_to.DataBindings.Add("Text", Me.DataSource, "Ten_giay_to")
        Me.cbDa_nop.DataBindings.Add("Checked", Me.DataSource, "Chon")
    End Sub

    Private Sub Loai_giay_to_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Loai_giay_to.BeforePrint
        Dim Group1 As New DevExpress.XtraReports.UI.GroupField("Loai_giay_to")
        ' BeforePrint fires for each printed row, so the count check keeps the group field from
        ' being added twice.
        If Me.GroupHeader1.GroupFields.Count = 0 Then Me.GroupHeader1.GroupFields.Add(Group1)
    End Sub
End Class
