''' <summary>
''' Fills an admission-notice report from the first row of a student view and a table of
''' submitted-document records. The constructor sets header labels from global values and today's
''' date, copies each non-empty student field into its label with a Vietnamese prefix, ticks
''' checkboxes ch1 to ch12 by ID_giay_to, and writes the counted total along with ChuyenChu's
''' rendering of it.
''' </summary>
Public Class rpt_GiayGoiNhapHoc_CDSP
    Public Sub New(Optional ByVal dvSinhVien As DataView = Nothing, Optional ByVal dtGT As DataTable = Nothing, Optional ByVal Tieu_de As String = "")
        InitializeComponent()
        ' Only row 0 of dvSinhVien is ever read; an empty view leaves every student label at its
        ' designer value.
        If dvSinhVien.Count > 0 Then Me.Tieu_de_nguoi_ky2.Text = dvSinhVien(0)("Ho_ten").ToString
        Me.Tieu_de_nguoi_ky4.Text = gobjNguoiDung.FullName
        Me.Tieu_de_ten_bo.Text = gTieu_de_ten_bo
        Me.Tieu_de_ten_truong.Text = gTieu_de_ten_truong
        ' The day and month are not zero-padded, so day 5 of month 3 gives "ngày 5 tháng 3".
        Me.Tieu_de_noi_ky.Text = gTieu_de_noi_ki + ", ngày " + DateTime.Now.Day.ToString + " tháng " + DateTime.Now.Month.ToString + " năm " & DateTime.Now.Year
        Me.Tieu_de1.Text = Tieu_de
        If dvSinhVien.Count > 0 Then
            If dvSinhVien(0)("Ho_ten").ToString <> "" Then
                Me.Ho_ten.Text = "Họ và tên sinh viên: " + dvSinhVien(0)("Ho_ten").ToString
            End If
            ' Converting with CDate throws if the value is non-empty but not a date; an empty
            ' value prints a dotted blank to fill by hand.
            If dvSinhVien(0)("Ngay_sinh").ToString <> "" Then
                Me.Ngay_sinh.Text = "Sinh ngày " + CDate(dvSinhVien(0)("Ngay_sinh")).Day.ToString + " tháng " + CDate(dvSinhVien(0)("Ngay_sinh")).Month.ToString + " năm " + CDate(dvSinhVien(0)("Ngay_sinh")).Year.ToString
            Else
                Me.Ngay_sinh.Text = "Sinh ngày...............tháng..............năm.........."
            End If
            If dvSinhVien(0)("Ten_nganh").ToString <> "" Then
                Me.Nganh_tuyen_sinh.Text = "Trúng tuyển vào ngành: " + dvSinhVien(0)("Ten_nganh").ToString
            End If
            If dvSinhVien(0)("SBD").ToString <> "" Then
                Me.SBD.Text = dvSinhVien(0)("SBD").ToString
            End If
            If dvSinhVien(0)("Ten_lop").ToString <> "" Then
                Me.Ten_lop.Text = dvSinhVien(0)("Ten_lop").ToString
            End If
            If dvSinhVien(0)("Ten_tinh").ToString <> "" Then
                Me.Ho_khau_tt.Text = "Hộ khẩu thường trú: " + dvSinhVien(0)("Ten_tinh").ToString
            End If
        End If
        ' i counts only rows with IDs 4 to 12. IDs 1 to 3 tick their box but are not counted, and
        ' other IDs are ignored. Rows with IDs 1, 4 and 7 give i = 2, and a repeated ID is counted
        ' again.
        Dim i As Integer = 0
        For k As Integer = 0 To dtGT.Rows.Count - 1
            Select Case dtGT.Rows(k)("ID_giay_to")
                Case 1
                    Me.ch1.Checked = True
                Case 2
                    Me.ch2.Checked = True
                Case 3
                    Me.ch3.Checked = True
                Case 4
                    Me.ch4.Checked = True
                    i += 1
                Case 5
                    Me.ch5.Checked = True
                    i += 1
                Case 6
                    Me.ch6.Checked = True
                    i += 1
                Case 7
                    Me.ch7.Checked = True
                    i += 1
                Case 8
                    Me.ch8.Checked = True
                    i += 1
                Case 9
                    Me.ch9.Checked = True
                    i += 1
                Case 10
                    Me.ch10.Checked = True
                    i += 1
                Case 11
                    Me.ch11.Checked = True
                    i += 1
                Case 12
                    Me.ch12.Checked = True
                    i += 1
            End Select

        Next
        ' The count goes into the total label and, through ChuyenChu, into the "viết bằng chữ"
        ' label.
        Me.Tong_so_gt.Text = "Tổng số đã nộp: " & i
        Me.Tong_so_gt_chu.Text = "loại (viết bằng chữ: " + ChuyenChu(i) + ")"
    End Sub

End Class
