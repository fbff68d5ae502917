' Builds enrollment statistics reports for a chosen reporting date and prints them as DevExpress
' reports. Load fills four filter combos, each with an extra "<Tất cả>" row keyed -1. The print
' button calls checkValidate to find the first filled combo, filters the stored-procedure rows by
' the Ra_truong radio buttons, and collapses them to one row per class (or per Chuyen_nganh
' value). It then filters and sorts that table to match the chosen combo. The summary button
' aggregates per Ten_khoa and per Khoa_hoc with four count columns for each ID_he. The aggregating
' functions share the dtOutPut field, which each call replaces.
Imports TELVILIO.Objects.STU
Imports TELVILIOConnect
Imports System.Data
Imports System.Object
Imports DevExpress.XtraReports.UI
Public Class lorlaVia_ThongKeSiSo_New

    ''' <summary>
    ''' Each codeDT* call assigns a fresh table here and returns that same object, so a table
    ''' returned earlier keeps its rows after a later call.
    ''' </summary>
    Dim dtOutPut As New DataTable
    Private Sub lorlaVia_ThongKeSiSo_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillComboboxs()
    End Sub
    ''' <summary>
    ''' Each lookup gets an extra row with key -1 and "&lt;Tất cả&gt;" text; when that text is
    ''' selected, the print handler applies no filter for that combo.
    ''' </summary>
    Public Sub FillComboboxs()
        'Khóa học
        Dim dt As DataTable = New DataTable
        dt = TELVILIOConnect.Connect.SelectTable("SELECT DISTINCT Khoa_hoc , CAST(Khoa_hoc AS Nvarchar) As Khoa_hoc_text FROM STU_Lop")
        Dim row As DataRow = dt.NewRow
        row(0) = -1
        row(1) = "<Tất cả>"
        dt.Rows.Add(row)
        Call mdlCommon.FillCombo(cbxKhoa_hoc, dt.DefaultView)
        'Khoa
        dt = TELVILIOConnect.Connect.SelectTable("SELECT ID_khoa , Ten_khoa FROM STU_Khoa ORDER BY Ten_khoa")
        Call mdlCommon.FillCombo(cbxKhoa, dt.DefaultView)
        row = dt.NewRow
        row(0) = -1
        row(1) = "<Tất cả>"
        dt.Rows.Add(row)
        'He
        dt = TELVILIOConnect.Connect.SelectTable("SELECT ID_he, Ten_he FROM STU_he ORDER BY Ten_he")
        Call mdlCommon.FillCombo(cbxHe, dt.DefaultView)
        row = dt.NewRow
        row(0) = -1
        row(1) = "<Tất cả>"
        dt.Rows.Add(row)
        '
        'Nghe
        dt = TELVILIOConnect.Connect.SelectTable("SELECT DISTINCT l.ID_chuyen_nganh  , cn.Chuyen_nganh,cn.Ma_chuyen_nganh FROM STU_Lop l JOIN STU_ChuyenNganh cn ON l.ID_chuyen_nganh = cn.ID_chuyen_nganh ORDER BY cn.Chuyen_nganh ")
        ' Appends the code to each name, e.g. "X" with code "M1" shows as "X (M1) ".
        For i = 0 To dt.Rows.Count - 1
            dt.Rows(i).Item("Chuyen_nganh") += " (" & dt.Rows(i).Item("Ma_chuyen_nganh") & ") "
        Next
        row = dt.NewRow
        row(0) = -1
        row(1) = "<Tất cả>"
        dt.Rows.Add(row)
        Call mdlCommon.FillCombo(cbxNghe, dt.DefaultView)

        ' Leaves every combo blank after loading, so checkValidate reports no grouping until the
        ' user picks one.
        cbxHe.SelectedIndex = -1
        cbxKhoa.SelectedIndex = -1
        cbxKhoa_hoc.SelectedIndex = -1
        cbxNghe.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Returns the Name of the chosen grouping combo, or "" after showing a message. That happens
    ''' when the date is unchecked or no combo has text.
    ''' </summary>
    Public Function checkValidate() As String
        Dim result As String = ""
        If dtpNgay.Checked = False Then
            Call mdlMsg.Thongbao("Bạn phải chọn thời gian tổng hợp đến", MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
            Return ""
        End If
        Dim flag As Boolean = False
        ' Only direct children of the form whose runtime type is exactly ComboBox are checked. The
        ' first one in Controls order with text wins, so if several are filled, that order decides
        ' the grouping.
        For Each ctl As Control In Me.Controls
            If ctl.GetType().Name = "ComboBox" Then
                Dim combo As ComboBox = CType(ctl, ComboBox)
                If combo.Text <> "" Then
                    flag = True
                    result = ctl.Name
                    Exit For
                End If
            End If
        Next
        If flag = False Then
            Call mdlMsg.Thongbao("Bạn phải chọn 1 trong các hình thức tổng hợp", MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
            Return ""
        End If

        Return result
    End Function
    ''' <summary>
    ''' Any exception ends the handler without a message or a report.
    ''' </summary>
    Private Sub btnInDanhSach_Click(sender As Object, e As EventArgs) Handles btnInDanhSach.Click
        Try

            Dim Validate As String = checkValidate()
            If Validate = "" Then Exit Sub

            Dim Ngay As Date = dtpNgay.Value.Date
            ' Month and year are not zero-padded, e.g. month 3 gives "THÁNG 3 NĂM " followed by
            ' the year.
            Dim Header As String = "THÁNG " + Ngay.Month.ToString + " NĂM " + Ngay.Year.ToString
            Dim OName As String = ""
            Dim DetailTName As String = ""
            Dim OHeaderLabel As String = ""
            Dim DetailHeaderLabel As String = ""

            Dim dt As DataTable = TELVILIOConnect.Connect.SelectTableSP("STU_ThongKeDSSV_QN", New SqlClient.SqlParameter("@Ngay_tong_hop", Ngay))
            Dim dv As DataView

            ' Ra_truong 0 keeps only current students and 1 keeps only those who left. With
            ' neither radio checked, every row from the procedure is kept.
            If rdDangHoc.Checked Then
                dv = dt.DefaultView
                dv.RowFilter = "Ra_truong = 0"
                dt = dv.ToTable
            End If
            If rdRaTruong.Checked Then
                dv = dt.DefaultView
                dv.RowFilter = "Ra_truong = 1"
                dt = dv.ToTable
            End If

            dv = New DataView

            ' Every branch first aggregates to one row per class, then filters that aggregate by
            ' the combo text. It also sets the two grouping columns and their header labels passed
            ' to the report.
            Select Case Validate
                Case "cbxHe"

                    Dim dtThongKe_SiSo As DataTable = codeDTOutPut(dt.DefaultView)
                    dv = dtThongKe_SiSo.DefaultView
                    If cbxHe.Text <> "<Tất cả>" Then dv.RowFilter = "Ten_he = '" + cbxHe.Text + "'"

                    OName = "Ten_he"
                    DetailTName = "Khoa_hoc"
                    dv.Sort = "Ten_he, Khoa_hoc, Ten_lop"
                    OHeaderLabel = "HỆ ĐÀO TẠO: "
                    DetailHeaderLabel = "KHÓA: "

                Case "cbxKhoa"

                    Dim dtThongKe_SiSo As DataTable = codeDTOutPut(dt.DefaultView)
                    dv = dtThongKe_SiSo.DefaultView
                    If cbxKhoa.Text <> "<Tất cả>" Then dv.RowFilter = "Ten_khoa = '" + cbxKhoa.Text + "'"

                    OName = "Ten_khoa"
                    DetailTName = "Ten_he"
                    dv.Sort = "Ten_khoa , Ten_he , Ten_lop"
                    OHeaderLabel = "KHOA: "
                    DetailHeaderLabel = "TÊN HỆ: "

                Case "cbxKhoa_hoc"

                    Dim dtThongKe_SiSo As DataTable = codeDTOutPut(dt.DefaultView)
                    dv = dtThongKe_SiSo.DefaultView
                    ' Khoa_hoc is compared as a number, so the combo text goes into the filter
                    ' unquoted.
                    If cbxKhoa_hoc.Text <> "<Tất cả>" Then dv.RowFilter = "Khoa_hoc = " + cbxKhoa_hoc.Text

                    OName = "Khoa_hoc"
                    DetailTName = "Ten_he"
                    dv.Sort = "Khoa_hoc , Ten_he , Ten_lop"
                    OHeaderLabel = "KHÓA: "
                    DetailHeaderLabel = "TÊN HỆ: "

                Case "cbxNghe"

                    Dim dtThongKe_SiSo As DataTable = codeDTNghe(dt.DefaultView, "Chuyen_nganh")
                    dv = dtThongKe_SiSo.DefaultView
                    If cbxNghe.Text <> "<Tất cả>" Then dv.RowFilter = "Chuyen_nganh = '" + cbxNghe.Text + "'"

                    ' Empty group names and setGroupVisable(False) below make this report a flat
                    ' list sorted by Ten_lop.
                    OName = ""
                    DetailTName = ""
                    dv.Sort = "Ten_lop"

            End Select

            Dim report As New STU_ThongKe_SiSo_New(dv, Header, OName, DetailTName, OHeaderLabel, DetailHeaderLabel)
            If Validate = "cbxNghe" Then report.setGroupVisable(False)
            Call ESSReports.ReportModel.PrintXtraReport(report, False, 1)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns two tables with the same schema. Index 0 has one row per Ten_khoa and index 1 has
    ''' one row per Khoa_hoc, and each row is filled by SetKhoa.
    ''' </summary>
    Private Function codeDTTomTat(ByVal dv As DataView, Optional ByVal Chuyen_nganh_OR_Khoa_hoc As String = "Chuyen_nganh") As List(Of DataTable)
        Dim dt As New List(Of DataTable)
        dtOutPut = New DataTable
        dtOutPut.Columns.Add("Ten_lop")
        dtOutPut.Columns.Add("Lop_tong")
        dtOutPut.Columns.Add("Lop_CD")
        dtOutPut.Columns.Add("Lop_TC")
        dtOutPut.Columns.Add("HSSV_TS")
        dtOutPut.Columns.Add("HSS_Nam")
        dtOutPut.Columns.Add("HSSV_Nu")

        ' The ID_he set comes from classes with Ra_truong = 0, regardless of the radio filter.
        ' ID_he 9, for example, adds 9_SoLop, 9_SoHSSV, 9_Nam and 9_Nu.
        Dim dtHe As DataTable = TELVILIOConnect.Connect.SelectTable("Select DISTINCT ID_he FROM STU_lop WHERE Ra_truong = 0")
        For Each row As DataRow In dtHe.Rows
            Dim heName As Integer = row.Item("ID_he")
            dtOutPut.Columns.Add(heName & "_SoLop")
            dtOutPut.Columns.Add(heName & "_SoHSSV")
            dtOutPut.Columns.Add(heName & "_Nam")
            dtOutPut.Columns.Add(heName & "_Nu")
        Next

        'Khoa
        Dim dtTotal As DataTable = dv.ToTable

        ' dv is the caller's DefaultView, so the Sort and RowFilter set here change that view.
        dv.Sort = "Ten_Khoa"
        Dim dtKhoa As DataTable = dv.ToTable(True, "Ten_khoa")
        For Each row As DataRow In dtKhoa.Rows
            Dim TenKhoa As String = row.Item("Ten_Khoa")
            dv.RowFilter = "Ten_Khoa = '" & TenKhoa & "'"
            Dim dt1 As New DataTable
            dt1 = dv.ToTable()
            Dim dv1 As New DataView
            dv1 = dt1.DefaultView

            Dim drNew As DataRow = dtOutPut.NewRow
            SetKhoa(drNew, dv1, TenKhoa, dtHe)
            dtOutPut.Rows.Add(drNew)
            ' Restores all rows before the next group is filtered.
            dv.RowFilter = "1=1"
        Next
        dt.Add(dtOutPut)

        'Khóa
        Dim dt2 As DataTable = dtOutPut.Clone

        ' dt2 is a Clone, so it has the per-ID_he columns but no rows. The label "Khóa n" goes
        ' into its Ten_lop column.
        Dim dtKhoaHoc As DataTable = TELVILIOConnect.Connect.SelectTable("SELECT DISTINCT Khoa_hoc FROM STU_lop l WHERE l.Ra_truong = 0")
        For Each row As DataRow In dtKhoaHoc.Rows
            Dim khoaHoc As Integer = row.Item("Khoa_hoc")
            dv.RowFilter = "Khoa_hoc = " & khoaHoc
            Dim dt1 As DataTable = dv.ToTable
            Dim dv1 As DataView = dt1.DefaultView
            Dim drNew As DataRow = dt2.NewRow
            SetKhoa(drNew, dv1, "Khóa " & khoaHoc, dtHe)
            dt2.Rows.Add(drNew)
            dv.RowFilter = "1=1"
        Next
        dt.Add(dt2)

        Return dt
    End Function

    ''' <summary>
    ''' Fills one summary row from the rows in dvKhoa and leaves dvKhoa with the last ID_he filter
    ''' applied.
    ''' </summary>
    Public Sub SetKhoa(ByVal dr As DataRow, ByVal dvKhoa As DataView, ByVal tenKhoa As String, ByVal dtHe As DataTable)
        dr.Item("Ten_lop") = tenKhoa
        Dim soNguoi_Tong As Integer = dvKhoa.Count
        dr.Item("HSSV_TS") = soNguoi_Tong

        dvKhoa.RowFilter = "ID_gioi_tinh = 0"
        dr.Item("HSS_Nam") = dvKhoa.Count
        ' Nu is the total minus rows with ID_gioi_tinh = 0, so any other value, or a null, counts
        ' here. The per-ID_he Nu below counts only ID_gioi_tinh = 1.
        dr.Item("HSSV_Nu") = soNguoi_Tong - dvKhoa.Count
        dvKhoa.RowFilter = ""

        'Đếm lớp
        dvKhoa.Sort = "Ten_lop"
        Dim lopTong, lopCD, lopTC As Integer
        lopTong = 0
        lopCD = 0
        lopTC = 0

        Dim tenLopTMP As String = ""
        ' Rows are sorted by Ten_lop, so each change of name is a new class, classified by the
        ' ID_he of its first row. For example, classes A, A, B with ID_he 9, 9, 12 give Lop_tong
        ' 2, Lop_TC 1 and Lop_CD 1.
        For i = 0 To dvKhoa.Count - 1
            If dvKhoa(i).Item("Ten_lop") <> tenLopTMP Then
                tenLopTMP = dvKhoa(i).Item("Ten_lop")
                lopTong += 1
                If dvKhoa(i).Item("ID_he") >= 10 And dvKhoa(i).Item("ID_he") <= 16 Then lopCD += 1
                If dvKhoa(i).Item("ID_he") = 9 Then lopTC += 1
            End If
        Next
        dr.Item("Lop_tong") = lopTong
        dr.Item("Lop_CD") = lopCD
        dr.Item("Lop_TC") = lopTC


        'Số liệu theo hệ
        For Each row As DataRow In dtHe.Rows
            Dim heName As Integer = row.Item("ID_he")
            dvKhoa.RowFilter = "ID_he = " & heName & " AND ID_gioi_tinh = 0"
            dr.Item(heName & "_Nam") = dvKhoa.Count

            dvKhoa.RowFilter = "ID_he = " & heName & " AND ID_gioi_tinh = 1"
            dr.Item(heName & "_Nu") = dvKhoa.Count

            dvKhoa.RowFilter = "ID_he = " & heName
            dr.Item(heName & "_SoHSSV") = dvKhoa.Count

            ' Distinct Ten_lop under the current ID_he filter gives that ID_he's class count.
            dr.Item(heName & "_SoLop") = dvKhoa.ToTable(True, "Ten_lop").Rows.Count
        Next
    End Sub

    ''' <summary>
    ''' Groups rows by the value of the named column, and that value is written into Ten_lop. The
    ''' remaining attributes come from the group's first row. Columns from Cham to Khac_TG are left
    ''' empty.
    ''' </summary>
    Private Function codeDTNghe(ByVal dv As DataView, Optional ByVal Chuyen_nganh_OR_Khoa_hoc As String = "Chuyen_nganh") As DataTable
        dtOutPut = New DataTable
        dtOutPut.Columns.Add("Khoa_hoc")
        dtOutPut.Columns.Add("Ten_he")
        dtOutPut.Columns.Add("Ten_khoa")
        dtOutPut.Columns.Add("Ten_lop")
        dtOutPut.Columns.Add("Chuyen_nganh")
        dtOutPut.Columns.Add("Si_so")
        dtOutPut.Columns.Add("Nam")
        dtOutPut.Columns.Add("Nu")
        dtOutPut.Columns.Add("Cham")
        dtOutPut.Columns.Add("Hoa")
        dtOutPut.Columns.Add("Kho_me")
        dtOutPut.Columns.Add("Khac")
        dtOutPut.Columns.Add("Dang_vien")
        dtOutPut.Columns.Add("Doan_vien")
        dtOutPut.Columns.Add("Phat")
        dtOutPut.Columns.Add("Thien_chua")
        dtOutPut.Columns.Add("Tinh_lanh")
        dtOutPut.Columns.Add("Cao_dai")
        dtOutPut.Columns.Add("Hoa_hao")
        dtOutPut.Columns.Add("Khac_TG")

        Dim dtTotal As DataTable = dv.ToTable


        dv.Sort = Chuyen_nganh_OR_Khoa_hoc
        Dim listLop As New List(Of String)
        ' This works because RowFilter is reset to "1=1" after each new group, so dv again holds
        ' every row in sorted order. listLop skips values that have already been grouped.
        For i As Integer = 0 To dtTotal.Rows.Count - 1
            Dim lopName As String = dv.Item(i).Item(Chuyen_nganh_OR_Khoa_hoc)
            If Not listLop.Contains(lopName) Then
                listLop.Add(lopName)
                dv.RowFilter = Chuyen_nganh_OR_Khoa_hoc & " = '" & lopName & "'"
                Dim dt As New DataTable
                dt = dv.ToTable()

                Dim dv1 As New DataView
                dv1 = dt.DefaultView

                Dim drNew As DataRow = dtOutPut.NewRow
                drNew.Item("Ten_lop") = lopName
                drNew.Item("Khoa_hoc") = dv1.Item(0).Item("Khoa_hoc")
                drNew.Item("Ten_he") = dv1.Item(0).Item("Ten_he")
                drNew.Item("Ten_khoa") = dv1.Item(0).Item("Ten_khoa")
                drNew.Item("Chuyen_nganh") = dv1.Item(0).Item("Chuyen_nganh")
                drNew.Item("Si_so") = dv1.Count

                dv1.RowFilter = "ID_gioi_tinh = 0"
                drNew.Item("Nam") = dv1.Count

                ' Nu is the group size minus the ID_gioi_tinh = 0 count, as in SetKhoa.
                drNew.Item("Nu") = dt.Rows.Count - dv1.Count
                dtOutPut.Rows.Add(drNew)
                dv.RowFilter = "1=1"
            End If
        Next

        Return dtOutPut
    End Function

    ''' <summary>
    ''' Produces one row per distinct Ten_lop with that class's Si_so, Nam and Nu counts. All
    ''' columns are added without a type, so the counts are stored as strings.
    ''' </summary>
    Private Function codeDTOutPut(ByVal dv As DataView) As DataTable

        dtOutPut = New DataTable
        dtOutPut.Columns.Add("Khoa_hoc")
        dtOutPut.Columns.Add("Ten_he")
        dtOutPut.Columns.Add("Ten_khoa")
        dtOutPut.Columns.Add("Ten_lop")
        dtOutPut.Columns.Add("Chuyen_nganh")
        dtOutPut.Columns.Add("Si_so")
        dtOutPut.Columns.Add("Nam")
        dtOutPut.Columns.Add("Nu")
        dtOutPut.Columns.Add("Cham")
        dtOutPut.Columns.Add("Hoa")
        dtOutPut.Columns.Add("Kho_me")
        dtOutPut.Columns.Add("Khac")
        dtOutPut.Columns.Add("Dang_vien")
        dtOutPut.Columns.Add("Doan_vien")
        dtOutPut.Columns.Add("Phat")
        dtOutPut.Columns.Add("Thien_chua")
        dtOutPut.Columns.Add("Tinh_lanh")
        dtOutPut.Columns.Add("Cao_dai")
        dtOutPut.Columns.Add("Hoa_hao")
        dtOutPut.Columns.Add("Khac_TG")

        Dim dtTotal As DataTable = dv.ToTable
        dv.Sort = "Ten_lop"
        Dim dtLop As DataTable = dv.ToTable(True, "Ten_lop")


        For Each row As DataRow In dtLop.Rows
            Dim lopName As String = row.Item("Ten_lop")
            ' The filtered copy always has at least one row, because lopName came from dv, so
            ' reading Item(0) is safe.
            dv.RowFilter = "Ten_lop = '" & lopName & "'"
            Dim dt As New DataTable
            dt = dv.ToTable()

            Dim dv1 As New DataView
            dv1 = dt.DefaultView

            Dim drNew As DataRow = dtOutPut.NewRow
            drNew.Item("Ten_lop") = lopName
            drNew.Item("Khoa_hoc") = dv1.Item(0).Item("Khoa_hoc")
            drNew.Item("Ten_he") = dv1.Item(0).Item("Ten_he")
            drNew.Item("Ten_khoa") = dv1.Item(0).Item("Ten_khoa")
            drNew.Item("Chuyen_nganh") = dv1.Item(0).Item("Chuyen_nganh")
            drNew.Item("Si_so") = dv1.Count

            dv1.RowFilter = "ID_gioi_tinh = 0"
            drNew.Item("Nam") = dv1.Count
            drNew.Item("Nu") = dt.Rows.Count - dv1.Count
            dtOutPut.Rows.Add(drNew)
            dv.RowFilter = "1=1"
        Next

        Return dtOutPut
    End Function

    ''' <summary>
    ''' Works on a Copy, so the caller's table is unchanged. The added integer Tong_so column is
    ''' never filled.
    ''' </summary>
    Public Function getOutputKhoa_hoc(ByVal _dt As DataTable) As DataTable
        Dim dt As DataTable = _dt.Copy
        dt.Columns.Add("Tong_so", GetType(Integer))
        Dim dv As DataView = dt.DefaultView
        dv.Sort = "Khoa_hoc , Ten_he , Ten_lop"
        Dim listLop As New List(Of String)
        For i As Integer = 0 To dv.Count - 1
            If Not listLop.Contains(dv.Item(i).Item("Ten_lop")) Then
                listLop.Add(dv.Item(i).Item("Ten_lop"))
                dv.RowFilter = "Ten_lop = " & dv.Item(i).Item("Ten_lop")
            End If
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Delete in any of the four combos passes all four to ClearCombo together, not just the
    ''' focused one.
    ''' </summary>
    Private Sub cbxKhoa_hoc_KeyDown(sender As Object, e As KeyEventArgs) Handles cbxNghe.KeyDown, cbxKhoa_hoc.KeyDown, cbxKhoa.KeyDown, cbxHe.KeyDown

        Try

            If e.KeyCode = Keys.Delete Then
                ClearCombo(cbxNghe)
                ClearCombo(cbxKhoa_hoc)
                ClearCombo(cbxKhoa)
                ClearCombo(cbxHe)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs without checkValidate: the combos do not affect it. It calls a different procedure from
    ''' the print button, and only the Ra_truong radios filter its input.
    ''' </summary>
    Private Sub btnTomTat_Click(sender As Object, e As EventArgs) Handles btnTomTat.Click
        Try

            Dim Ngay As Date = dtpNgay.Value.Date
            Dim Header As String = "THÁNG " + Ngay.Month.ToString + " NĂM " + Ngay.Year.ToString
            Dim OName As String = ""
            Dim DetailTName As String = ""
            Dim OHeaderLabel As String = ""
            Dim DetailHeaderLabel As String = ""

            Dim dt As DataTable = TELVILIOConnect.Connect.SelectTableSP(
                "STU_ThongKeDSSV",
                New SqlClient.SqlParameter("@Ngay_tong_hop", Ngay))

            If rdDangHoc.Checked Then
                Dim dv_DangHoc As DataView = dt.DefaultView
                dv_DangHoc.RowFilter = "Ra_truong = 0"
                dt = dv_DangHoc.ToTable
            End If
            If rdRaTruong.Checked Then
                Dim dv_RaTruong As DataView = dt.DefaultView
                dv_RaTruong.RowFilter = "Ra_truong = 1"
                dt = dv_RaTruong.ToTable
            End If

            Dim dv As New DataView
            Dim dtResult As New List(Of DataTable)
            dtResult = codeDTTomTat(dt.DefaultView, "Chuyen_nganh")
            ' Index 0 is the per-Ten_khoa table and index 1 the per-Khoa_hoc table, matching the
            ' order codeDTTomTat adds them.
            Dim dtSource As DataTable = dtResult(0)
            Dim dtResource As DataTable = dtResult(1)

            dv = dtSource.DefaultView
            OName = ""
            DetailTName = ""
            dv.Sort = "Ten_lop"
            Dim report As New STU_ThongKe_SiSo_New_TomTat(dv, dtResource.DefaultView, Header, OName, DetailTName, OHeaderLabel, DetailHeaderLabel)
            Call ESSReports.ReportModel.PrintXtraReport(report, False, 1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnThoat_Click(sender As Object, e As EventArgs) Handles btnThoat.Click
        Me.Close()
    End Sub
End Class
