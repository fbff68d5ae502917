Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports C1.Win.C1Report
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Web
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports Spire
Imports Spire.Xls
Imports ESSConnect
Imports System
Imports System.Diagnostics

Partial Public Class lorlaVia_XetHocBongBanMoi
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbID_he As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The selected year is read as text and placed inside quoted SQL literals, with each single
    ''' quote doubled by Replace.
    ''' </summary>
    Friend WithEvents cmbNam_hoc As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The selected term is converted to an Integer and concatenated into both the SQL text and the
    ''' report titles.
    ''' </summary>
    Friend WithEvents cmbHoc_ky As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Both exports share this dialog. Each one resets Filter before showing it, and the chosen
    ''' FileName is both the save target and the file opened afterwards.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Builds one workbook for the chosen level. For every fund type it exports a student list
    ''' report and a per-class summary report, copies their sheets into the workbook, then saves the
    ''' workbook to the chosen path and opens it.
    ''' </summary>
    Private Sub btnThongKeHocBong_MauKhoa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnThongKeHocBong_MauKhoa.ItemClick
        Try
            ' A value of 0 or less means no level is selected.
            If cmbID_he.SelectedValue <= 0 Then
                Thongbao("Vui lòng chọn Hệ", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            ' The term and year are read before the dialog opens, so the values used are the
            ' selections at the moment of the click.
            Dim Hoc_ky As Integer = cmbHoc_ky.SelectedValue
            Dim Nam_hoc As String = cmbNam_hoc.SelectedValue
            Dim workbook As New Workbook
            workbook.Version = ExcelVersion.Version2013
            ' Removes the default sheets of a new workbook, so the saved file holds only the
            ' sheets copied in below.
            workbook.Worksheets.Clear()
            ' Holds each report's exported workbook only until its sheets are copied; every call
            ' to ExportToStream replaces it.
            Dim tmp As New Workbook
            SaveFileDialog1.Filter = "Excel Files (*.xlsx*)|*.xlsx"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' The wait form appears only after the user confirms a path. It stays up while
                ' every fund type is queried and exported.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Đang khởi tạo dữ liệu...")

                ' Every row of the fund-type table is processed, with no filter, so the workbook
                ' gains sheets for each fund type in the order the rows come back.
                Dim sqlQuy = "Select * from dmLoaiQuyHocBong"
                Dim tblQuy = Connect.SelectTable(sqlQuy)
                ' Each fund type adds a list sheet and then a summary sheet, in this order.
                For idxQuy = 0 To tblQuy.Rows.Count - 1
                    Dim Title1 = "DANH SÁCH SINH VIÊN"

                    ' For example, with term 2 the title ends with "HỌC KỲ 2 NĂM HỌC " followed by
                    ' the selected year text.
                    Dim Title2 = "ĐỀ NGHỊ CẤP HỌC BỔNG " & tblQuy.Rows(idxQuy)("Loai_quy").ToString.ToUpper & " HỌC KỲ " & Hoc_ky & " NĂM HỌC " & Nam_hoc
                    ' Lists each class allocated to this fund in the term, with its active student
                    ' count (Trang_thai=0) and the allocation's So_xuat. Classes are not limited
                    ' to the chosen level here; classes of other levels get zero counts later
                    ' because the student list is level-filtered.
                    Dim Sql = "Select a.ID_lop,Ten_lop,Count(e.ID_sv) As Si_so,c.So_xuat from STU_Lop a INNER Join STU_QuyHocBongPhanBoLop b On a.ID_lop=b.ID_Lop INNER Join STU_QuyHocBongPhanBo c On c.ID_phan_bo=b.ID_phan_bo INNER Join STU_DanhSach e On e.ID_lop=a.ID_lop And Trang_thai=0 INNER Join dmQuyHocBong d On d.ID_hb=c.ID_hb " &
                        " where ID_quy=" & tblQuy.Rows(idxQuy)("ID_quy") & " And Hoc_ky =" & Hoc_ky & " And Nam_hoc ='" & Replace(Nam_hoc, "'", "''") & "' "
                    ' Because Ten_phan_bo is grouped, a class with two allocations of this fund
                    ' gives two rows, and both rows get the same award counts below.
                    Sql &= " Group By a.ID_lop,Ten_lop,c.So_xuat,Ten_phan_bo"
                    Dim dtLop = Connect.SelectTable(Sql)
                    ' Added to the query result and filled by the counting loop below.
                    dtLop.Columns.Add("So_suat_dat")
                    Dim sqlPhanLoai = "Select * from HB_PhanLoaiHocBong Where ID_quy=" & tblQuy.Rows(idxQuy)("ID_quy") & " And Hoc_ky =" & Hoc_ky & " And Nam_hoc ='" & Replace(Nam_hoc, "'", "''") & "' AND ID_he=" & cmbID_he.SelectedValue
                    Dim dtPhanLoai = Connect.SelectTable(sqlPhanLoai)
                    ' Adds one count column per classification of this fund, term and level, named
                    ' "T" plus its ID. For example, ID 5 gives "T5". The summary report receives
                    ' dtPhanLoai along with the rows, so it can match these columns.
                    For idxPL = 0 To dtPhanLoai.Rows.Count - 1
                        dtLop.Columns.Add("T" & dtPhanLoai.Rows(idxPL)("ID_xep_loai_HB"))
                    Next
                    ' Lists awarded students from decision details for this fund and term, limited
                    ' to classes of the chosen level. The WHERE test on E.ID_quy drops any detail
                    ' row whose allocation or fund finds no match, even though those joins are
                    ' LEFT joins.
                    Dim sqlDanhSach = "Select F.ID_lop,F.Ten_lop,Ma_sv,Ho_ten,Ngay_sinh,A.TBCHT,TBCRL,A.ID_xep_loai_hb,G.Ten_xep_loai,A.HB_HT from HB_DanhSachQuyetDinhChiTiet A " &
                        "INNER JOIN STU_DanhSach B ON B.ID_sv=A.ID_sv " &
                        "INNER JOIN STU_Lop F ON F.ID_lop=B.ID_lop " &
                        "INNER JOIN STU_HoSoSinhVien hs on hs.ID_sv=B.ID_sv " &
                        "INNER JOIN HB_DanhSachQuyetDinh C On C.ID_qd_hb=A.ID_qd_hb " &
                        "LEFT JOIN STU_QuyHocBongPhanBo D on D.ID_phan_bo = A.ID_phan_bo " &
                        "Left Join dmQuyHocBong E on E.ID_hb=D.ID_hb Left JOIN HB_PhanLoaiHocBong G On G.ID_xep_loai_hb=A.ID_xep_loai_hb " &
                        "where E.ID_quy=" & tblQuy.Rows(idxQuy)("ID_quy") & " And c.Hoc_ky =" & Hoc_ky & " And c.Nam_hoc ='" & Replace(Nam_hoc, "'", "''") & "' AND F.ID_he = @ID_he"
                    ' The level is sent as a SQL parameter, while the fund, term and year are
                    ' concatenated into the text.
                    Dim tblDanhSach = Connect.SelectTable(sqlDanhSach, New SqlClient.SqlParameter("@ID_he", cmbID_he.SelectedValue))
                    Dim rpt As New ESSReports.rptThongKeHocBong_DanhSach_MauKhoa(tblDanhSach, Title1, Title2)
                    ' The previous exported workbook is replaced here, and only its sheets copied
                    ' into workbook survive.
                    tmp = ExportToStream(rpt)

                    For Each worksheet As Spire.Xls.Worksheet In tmp.Worksheets
                        ' Excel requires sheet names of at most 31 characters, unique within the
                        ' workbook. Every sheet from one export gets this same name.
                        worksheet.Name = "DANH SÁCH (" & tblQuy.Rows(idxQuy)("Loai_quy") & ")"
                        ' AddCopy appends to the end, so sheets appear in the order the loops
                        ' produce them.
                        workbook.Worksheets.AddCopy(worksheet)
                    Next

                    ' Fills the count columns for each class from the in-memory student list,
                    ' without further queries. For example, if class 12 has three students with
                    ' classification 4 and one with classification 7, then T4=3, T7=1 and
                    ' So_suat_dat=4.
                    For idx = 0 To dtLop.Rows.Count - 1
                        Dim count = 0
                        For idx1 = 0 To dtPhanLoai.Rows.Count - 1
                            ' Students whose ID_xep_loai_hb matches none of the classifications
                            ' for this level are counted in no column and not in So_suat_dat.
                            Dim dr1() As DataRow = tblDanhSach.Select("ID_xep_loai_hb=" & dtPhanLoai.Rows(idx1)("ID_xep_loai_HB") & " AND ID_lop = " & dtLop.Rows(idx)("ID_lop"))
                            count += dr1.Length
                            dtLop.Rows(idx)("T" & dtPhanLoai.Rows(idx1)("ID_xep_loai_HB")) = dr1.Length
                        Next
                        ' The total counts only matched classifications, so it can be lower than
                        ' the number of list rows for the class.
                        dtLop.Rows(idx)("So_suat_dat") = count
                    Next
                    ' The summary report receives DefaultView, so classes with no awarded students
                    ' of the chosen level are left out of it.
                    dtLop.DefaultView.RowFilter = "So_suat_dat > 0"

                    ' The summary gets the fund name in upper case in its main title, and the term
                    ' and year in its subtitle.
                    Dim rptTHTruong As New ESSReports.rptThongKeHocBong_TongHop_MauKhoa(dtLop.DefaultView, dtPhanLoai, "TỔNG HỢP KẾT QUẢ XÉT HỌC BỔNG " & tblQuy.Rows(idxQuy)("Loai_quy").ToString.ToUpper, "HỌC KỲ " & Hoc_ky & " NĂM HỌC " & Nam_hoc)

                    ' Only the summary's sheets are added after the list sheets of the same fund
                    ' type.
                    tmp = ExportToStream(rptTHTruong)
                    For Each worksheet As Spire.Xls.Worksheet In tmp.Worksheets
                        worksheet.Name = "Tổng hợp (" & tblQuy.Rows(idxQuy)("Loai_quy") & ")"
                        workbook.Worksheets.AddCopy(worksheet)
                    Next
                Next
                ' The file is written only after every fund type is processed. An exception in any
                ' pass leaves no file.
                workbook.SaveToFile(SaveFileDialog1.FileName, ExcelVersion.Version2013)
                ' Opens the saved file with the program Windows associates with .xlsx.
                System.Diagnostics.Process.Start(SaveFileDialog1.FileName)

                ' Shown only after the save and the call that opens the file have both returned.
                Thongbao("Trích xuất thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Else
                ' This is reached when the save dialog is cancelled, not when the queries return
                ' no rows.
                Thongbao("Không có dữ liệu", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
        Finally
            ' Runs on every exit path, including the early Exit Sub for a missing level and the
            ' cancelled dialog, where no wait form was shown.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a school-wide workbook, with no level check or filter. For each fund type it exports
    ''' a student list with money totals and a summary. Talent funds (isHBTN) are summarised per
    ''' class by levels 1 to 3; other funds are summarised per faculty and level by grade, with an
    ''' award rate when isKKHT is set.
    ''' </summary>
    Private Sub btnThongKeHocBong_MauTruong_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnThongKeHocBong_MauTruong.ItemClick
        Try

            Dim Hoc_ky As Integer = cmbHoc_ky.SelectedValue
            Dim Nam_hoc As String = cmbNam_hoc.SelectedValue
            Dim workbook As New Workbook
            workbook.Version = ExcelVersion.Version2013
            workbook.Worksheets.Clear()
            Dim tmp As New Workbook
            SaveFileDialog1.Filter = "Excel Files (*.xlsx*)|*.xlsx"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Đang khởi tạo dữ liệu...")

                Dim sqlQuy = "Select * from dmLoaiQuyHocBong"
                Dim tblQuy = Connect.SelectTable(sqlQuy)
                For idxQuy = 0 To tblQuy.Rows.Count - 1
                    ' Here the fund name goes in the list's main title, and the term and year go
                    ' in its subtitle.
                    Dim Title1 = "DANH SÁCH SINH VIÊN NHẬN HỌC BỔNG " & tblQuy.Rows(idxQuy)("Loai_quy").ToString.ToUpper

                    Dim Title2 = "HỌC KỲ " & Hoc_ky & " NĂM HỌC " & Nam_hoc

                    Dim Sql As String
                    ' The talent fund is summarised per class with levels 1 to 3. Other funds are
                    ' summarised per faculty and level with grade counts.
                    If tblQuy.Rows(idxQuy)("isHBTN") Then
                        ' Same per-class allocation query as the faculty-form export, not limited
                        ' to any level.
                        Sql = "Select a.ID_lop,Ten_lop,Count(e.ID_sv) As Si_so,c.So_xuat from STU_Lop a INNER Join STU_QuyHocBongPhanBoLop b On a.ID_lop=b.ID_Lop INNER Join STU_QuyHocBongPhanBo c On c.ID_phan_bo=b.ID_phan_bo INNER Join STU_DanhSach e On e.ID_lop=a.ID_lop And Trang_thai=0 INNER Join dmQuyHocBong d On d.ID_hb=c.ID_hb " &
                        " where ID_quy=" & tblQuy.Rows(idxQuy)("ID_quy") & " And Hoc_ky =" & Hoc_ky & " And Nam_hoc ='" & Replace(Nam_hoc, "'", "''") & "' "
                    Else
                        ' The faculty branch sums So_xuat over this fund's allocations of the term.
                        ' Students are counted once per class in subquery b.
                        Sql = "select e.ID_khoa,e.Ten_khoa,f.ID_he,f.Ten_he,Sum(d.So_xuat) as So_xuat,Sum(b.Si_so) AS Si_so from STU_Lop a " &
                                    "INNER JOIN (Select ID_lop,Count(ID_sv) As Si_so FROM STU_DanhSach where Trang_thai=0 GROUP BY ID_lop) b On a.ID_lop=b.ID_lop " &
                                    "LEFT JOIN (Select a.ID_lop,sum(So_xuat) As So_xuat FROM STU_QuyHocBongPhanBoLop a INNER JOIN STU_QuyHocBongPhanBo b On a.ID_phan_bo=b.ID_phan_bo INNER JOIN dmQuyHocBong c on c.ID_hb=b.ID_hb WHERE c.ID_quy=" & tblQuy.Rows(idxQuy)("ID_quy") & " And c.Hoc_ky = " & Hoc_ky & " And c.Nam_hoc='" & Replace(Nam_hoc, "'", "''") & "' GROUP BY ID_lop) d on d.ID_lop = a.ID_lop " &
                                    "INNER JOIN dmKhoa e on e.ID_khoa=a.ID_khoa INNER JOIN dmHe f on f.ID_he=a.ID_he " &
                                    "where 1=1 "
                    End If
                    If tblQuy.Rows(idxQuy)("isHBTN") Then
                        ' Ten_phan_bo is in the grouping, so a class with several allocations
                        ' appears once per allocation.
                        Sql &= " Group By a.ID_lop,Ten_lop,c.So_xuat,Ten_phan_bo"
                    Else
                        ' The faculty query ends with "1=1 " and a trailing space, which this
                        ' GROUP BY needs because it has no leading space.
                        Sql &= "GROUP BY Ten_khoa,Ten_he,e.ID_khoa,f.ID_he ORDER BY e.ID_khoa,f.ID_he"
                    End If
                    ' The columns of dtLop depend on the branch. Talent rows carry ID_lop, while
                    ' faculty rows carry ID_khoa and ID_he; the counting loop below relies on
                    ' these columns.
                    Dim dtLop = Connect.SelectTable(Sql)
                    dtLop.Columns.Add("So_suat_dat")
                    ' The count columns match the three classification names tested in the loop
                    ' below. Ty_le_dat exists only in the faculty branch.
                    If tblQuy.Rows(idxQuy)("isHBTN") Then
                        dtLop.Columns.Add("Muc1")
                        dtLop.Columns.Add("Muc2")
                        dtLop.Columns.Add("Muc3")
                    Else
                        dtLop.Columns.Add("Xuatsac")
                        dtLop.Columns.Add("Gioi")
                        dtLop.Columns.Add("Kha")
                        dtLop.Columns.Add("Ty_le_dat")
                    End If
                    ' Same student list as the faculty-form export, with no level filter, plus
                    ' level, faculty, bank account, branch, decision number and decision date
                    ' columns.
                    Dim sqlDanhSach = "Select F.ID_he,F.ID_khoa,F.ID_lop,F.Ten_lop,Ma_sv,Ho_ten,Ngay_sinh,A.TBCHT,TBCRL,A.ID_xep_loai_hb,G.Ten_xep_loai,A.HB_HT,hs.So_tai_khoan,hs.Chi_nhanh,c.So_qd,c.Ngay_qd from HB_DanhSachQuyetDinhChiTiet A INNER JOIN STU_DanhSach B ON B.ID_sv=A.ID_sv " &
                        "INNER JOIN STU_Lop F ON F.ID_lop=B.ID_lop " &
                        "INNER JOIN STU_HoSoSinhVien hs on hs.ID_sv=B.ID_sv " &
                        "INNER JOIN HB_DanhSachQuyetDinh C On C.ID_qd_hb=A.ID_qd_hb " &
                        "LEFT JOIN STU_QuyHocBongPhanBo D on D.ID_phan_bo = A.ID_phan_bo " &
                        "Left Join dmQuyHocBong E on E.ID_hb=D.ID_hb Left JOIN HB_PhanLoaiHocBong G On G.ID_xep_loai_hb=A.ID_xep_loai_hb " &
                        "where E.ID_quy=" & tblQuy.Rows(idxQuy)("ID_quy") & " And c.Hoc_ky =" & Hoc_ky & " And c.Nam_hoc ='" & Replace(Nam_hoc, "'", "''") & "'"
                    Dim tblDanhSach = Connect.SelectTable(sqlDanhSach)
                    ' Blank HB_HT values count as 0.
                    Dim tongtien As Long = 0
                    For idx = 0 To tblDanhSach.Rows.Count - 1
                        ' For example, HB_HT values of 1500000, blank and 2000000 give a total of
                        ' 3500000. The sum is a Long, so large totals do not overflow an Integer.
                        tongtien += IIf(tblDanhSach.Rows(idx)("HB_HT").ToString = "", 0, tblDanhSach.Rows(idx)("HB_HT"))
                    Next
                    Dim dtcoloTong = New DataColumn
                    With dtcoloTong
                        .ColumnName = "Sotien_chu"
                        ' The spoken-words line is built once from the fund total's digits, by
                        ' ChuyenChu.
                        .DefaultValue = "Số tiền bằng chữ: " & ChuyenChu((tongtien).ToString)
                    End With
                    Dim dtcoloTong2 = New DataColumn
                    With dtcoloTong2
                        .DataType = GetType(Long)
                        .ColumnName = "Tong_tien"
                        .DefaultValue = tongtien
                    End With

                    Dim dtcoloTong3 = New DataColumn
                    With dtcoloTong3
                        .ColumnName = "Tong_SV"
                        ' For example, 25 list rows give "(Danh sách trên có 25 người)".
                        .DefaultValue = "(Danh sách trên có " & tblDanhSach.Rows.Count & " người)"
                    End With

                    ' These columns are added after the rows are loaded, so every existing row
                    ' takes the DefaultValue. Each row then carries the same fund totals for the
                    ' report to show.
                    tblDanhSach.Columns.Add(dtcoloTong)
                    tblDanhSach.Columns.Add(dtcoloTong2)
                    tblDanhSach.Columns.Add(dtcoloTong3)

                    Dim rpt As New ESSReports.rptThongKeHocBong_DanhSach_MauTruong(tblDanhSach, Title1, Title2)
                    tmp = ExportToStream(rpt)
                    For Each worksheet As Spire.Xls.Worksheet In tmp.Worksheets
                        worksheet.Name = "DANH SÁCH (" & tblQuy.Rows(idxQuy)("Loai_quy") & ")"
                        workbook.Worksheets.AddCopy(worksheet)
                    Next

                    ' Counts are taken from the in-memory list. Talent funds are counted by class;
                    ' other funds by the row's level and faculty pair.
                    For idx = 0 To dtLop.Rows.Count - 1
                        Dim count = 0
                        If tblQuy.Rows(idxQuy)("isHBTN") Then
                            ' Counts match on the classification name text. Names other than these
                            ' three exact strings fall into no column and are left out of
                            ' So_suat_dat.
                            Dim dr1() As DataRow = tblDanhSach.Select("Ten_xep_loai='Mức 1' AND ID_lop = " & dtLop.Rows(idx)("ID_lop"))
                            count += dr1.Length
                            dtLop.Rows(idx)("Muc1") = dr1.Length

                            dr1 = tblDanhSach.Select("Ten_xep_loai='Mức 2' AND ID_lop = " & dtLop.Rows(idx)("ID_lop"))
                            count += dr1.Length
                            dtLop.Rows(idx)("Muc2") = dr1.Length

                            dr1 = tblDanhSach.Select("Ten_xep_loai='Mức 3' AND ID_lop = " & dtLop.Rows(idx)("ID_lop"))
                            count += dr1.Length
                            dtLop.Rows(idx)("Muc3") = dr1.Length
                        Else
                            ' Each faculty and level row sums students of this fund across all its
                            ' classes that carry these exact classification names.
                            Dim dr1() As DataRow = tblDanhSach.Select("Ten_xep_loai='Xuất sắc' AND ID_he = " & dtLop.Rows(idx)("ID_he") & " AND ID_khoa = " & dtLop.Rows(idx)("ID_khoa"))
                            count += dr1.Length
                            dtLop.Rows(idx)("Xuatsac") = dr1.Length

                            dr1 = tblDanhSach.Select("Ten_xep_loai='Giỏi' AND ID_he = " & dtLop.Rows(idx)("ID_he") & " AND ID_khoa = " & dtLop.Rows(idx)("ID_khoa"))
                            count += dr1.Length
                            dtLop.Rows(idx)("Gioi") = dr1.Length

                            dr1 = tblDanhSach.Select("Ten_xep_loai='Khá' AND ID_he = " & dtLop.Rows(idx)("ID_he") & " AND ID_khoa = " & dtLop.Rows(idx)("ID_khoa"))
                            count += dr1.Length
                            dtLop.Rows(idx)("Kha") = dr1.Length
                        End If
                        Dim tyLe As Double
                        ' So_suat_dat is set for every row, even when the rate below is skipped.
                        dtLop.Rows(idx)("So_suat_dat") = count

                        ' The rate is computed only for funds flagged isKKHT. Rows of other funds
                        ' keep Ty_le_dat empty.
                        If tblQuy.Rows(idxQuy)("isKKHT") Then
                            ' A blank So_xuat comes from the LEFT JOIN finding no allocation;
                            ' those rows keep an empty rate.
                            If dtLop.Rows(idx)("So_xuat").ToString <> "" Then
                                ' Converts the allocation total summed by the faculty query. This
                                ' is the sum of So_xuat over the faculty and level's classes.
                                Dim So_xuat As Integer = dtLop.Rows(idx)("So_xuat")
                                ' "/" is floating-point division. For example, 3 awards out of 8
                                ' places gives 37.5 and the text "37.5 %". A So_xuat of 0 gives
                                ' Infinity, or NaN when count is also 0, rather than an exception.
                                tyLe = Math.Round((count * 100) / So_xuat, 1)
                                dtLop.Rows(idx)("Ty_le_dat") = tyLe & " %"
                            End If

                        End If

                    Next
                    Dim rptTongHop As XtraReport
                    ' Applied after all counts are written, so the filter sees the final
                    ' So_suat_dat values. Rows with no awards are hidden from the summary.
                    dtLop.DefaultView.RowFilter = "So_suat_dat > 0"

                    ' The summary report type follows the same isHBTN flag that chose the query
                    ' and columns, so each report gets the columns it was built with.
                    If tblQuy.Rows(idxQuy)("isHBTN") Then
                        rptTongHop = New ESSReports.rptThongKeHocBong_TongHop_TaiNang_MauTruong(dtLop.DefaultView, "TỔNG HỢP KẾT QUẢ XÉT HỌC BỔNG " & tblQuy.Rows(idxQuy)("Loai_quy").ToString.ToUpper & " TOÀN TRƯỜNG", "HỌC KỲ " & Hoc_ky & " NĂM HỌC " & Nam_hoc)
                    Else
                        rptTongHop = New ESSReports.rptThongKeHocBong_TongHop_KKHT_MauTruong(dtLop.DefaultView, "TỔNG HỢP KẾT QUẢ XÉT HỌC BỔNG " & tblQuy.Rows(idxQuy)("Loai_quy").ToString.ToUpper & " TOÀN TRƯỜNG", "HỌC KỲ " & Hoc_ky & " NĂM HỌC " & Nam_hoc)

                    End If

                    ' Replaces tmp again, so its sheets are appended after this fund's list
                    ' sheets.
                    tmp = ExportToStream(rptTongHop)
                    For Each worksheet As Spire.Xls.Worksheet In tmp.Worksheets
                        worksheet.Name = "Tổng hợp (" & tblQuy.Rows(idxQuy)("Loai_quy") & ")"
                        workbook.Worksheets.AddCopy(worksheet)
                    Next
                Next
                ' As in the faculty-form export, the file is written only after every fund type is
                ' processed.
                workbook.SaveToFile(SaveFileDialog1.FileName, ExcelVersion.Version2013)
                System.Diagnostics.Process.Start(SaveFileDialog1.FileName)

                Thongbao("Trích xuất thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Else
                Thongbao("Không có dữ liệu", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If

        Catch ex As Exception

        Finally
            ' Runs whether the dialog was cancelled, the export finished, or an exception ended
            ' it.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
