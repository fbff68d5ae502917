' Lets the user pair subjects from an old training program with subjects of a new one so their
' marks can be carried over, collecting the pairs in dtChon. The load handler creates and binds
' dtChon before filling both candidate grids, because both queries read it through
' getlistMonDaChon. Every add or removal changes dtChon and then requeries both grids, so subjects
' in a chosen pair drop out of both lists.
Imports ESS.Mark
Imports ESSUtility
Imports ESSConnect
Public Class lorlaVia_XetHocTiep_ChonMonChuyenDiem
    Private mID_dt_cu, mID_dt_moi As Integer
    Public dtChon As DataTable
    Public Sub New(ByVal ID_dt_cu As Integer, ByVal ID_dt_moi As Integer)
        MyBase.New
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        mID_dt_cu = ID_dt_cu
        mID_dt_moi = ID_dt_moi
    End Sub
    Private Sub LoadMonCTDTCu()
        ' Old-side candidates are subjects of the old program that the new program lacks, that are
        ' in no chosen pair, and that have an exam mark recorded under the old program ID.
        Dim SQL As String = "SELECT * FROM dbo.PLAN_ChuongTrinhDaoTaoChiTiet a JOIN dbo.dmMonHoc b ON b.ID_mon = a.ID_mon " & String.Format("WHERE a.ID_mon NOT IN ({0}) AND a.ID_dt = {1} AND a.ID_mon NOT IN (SELECT ID_mon FROM PLAN_ChuongTrinhDaoTaoChiTiet WHERE ID_dt = {2}) ", getlistMonDaChon, mID_dt_cu, mID_dt_moi) & String.Format("AND a.ID_mon IN (SELECT ID_mon FROM MARK_Diem_TC diem JOIN MARK_DiemThi_TC DiemThi ON diem.ID_diem = DiemThi.ID_diem WHERE ID_dt = {0})", mID_dt_cu)
        Dim dtMonCu As DataTable = Connect.SelectTable(SQL)
        grcHocPhanCu.DataSource = dtMonCu
    End Sub
    Private Sub LoadMonCTDTMoi()
        ' Mirrors the old-side query with the two program IDs swapped and without the
        ' recorded-mark condition.
        Dim SQL As String = "SELECT * FROM dbo.PLAN_ChuongTrinhDaoTaoChiTiet a JOIN dbo.dmMonHoc b ON b.ID_mon = a.ID_mon " & String.Format("WHERE a.ID_mon NOT IN ({0}) AND a.ID_dt = {1} AND a.ID_mon NOT IN (SELECT ID_mon FROM PLAN_ChuongTrinhDaoTaoChiTiet WHERE ID_dt = {2})", getlistMonDaChon, mID_dt_moi, mID_dt_cu)
        Dim dtMonMoi As DataTable = Connect.SelectTable(SQL)
        grcHocPhanChuyen.DataSource = dtMonMoi
    End Sub
    Private Function getlistMonDaChon()
        ' Seeding with 0 keeps the NOT IN list non-empty when nothing is chosen; one pair with IDs
        ' 5 and 9 gives "0,5,9".
        Dim IDs As String = "0"
        For i = 0 To dtChon.Rows.Count - 1
            IDs = IDs & "," & dtChon.Rows(i)("ID_mon_cu") & "," & dtChon.Rows(i)("ID_mon_chuyen")
        Next
        Return IDs
    End Function
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Try
            ' A negative handle means no data row is focused, so both grids need a selection
            ' before a pair is built.
            If grvHocPhanCu.FocusedRowHandle < 0 Or grvHocPhanChuyen.FocusedRowHandle < 0 Then
                Thongbao("Vui lòng chọn học phần cũ và học phần chuyển điểm", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim row As DataRow = dtChon.NewRow
            row("ID_mon_cu") = grvHocPhanCu.GetFocusedRowCellValue("ID_mon")
            row("Ky_hieu_cu") = grvHocPhanCu.GetFocusedRowCellValue("Ky_hieu")
            row("Ten_mon_cu") = grvHocPhanCu.GetFocusedRowCellValue("Ten_mon")
            row("So_hoc_trinh_cu") = grvHocPhanCu.GetFocusedRowCellValue("So_hoc_trinh")

            row("ID_mon_chuyen") = grvHocPhanChuyen.GetFocusedRowCellValue("ID_mon")
            row("Ky_hieu_chuyen") = grvHocPhanChuyen.GetFocusedRowCellValue("Ky_hieu")
            row("Ten_mon_chuyen") = grvHocPhanChuyen.GetFocusedRowCellValue("Ten_mon")
            row("So_hoc_trinh_chuyen") = grvHocPhanChuyen.GetFocusedRowCellValue("So_hoc_trinh")
            dtChon.Rows.Add(row)
            LoadMonCTDTCu()
            LoadMonCTDTMoi()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)

        End Try
    End Sub

    Private Sub lorlaVia_XetHocTiep_ChonMonChuyenDiem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Columns added by name alone hold strings.
        dtChon = New DataTable
        dtChon.Columns.Add("ID_mon_cu")
        dtChon.Columns.Add("Ky_hieu_cu")
        dtChon.Columns.Add("Ten_mon_cu")
        dtChon.Columns.Add("So_hoc_trinh_cu")

        dtChon.Columns.Add("ID_mon_chuyen")
        dtChon.Columns.Add("Ky_hieu_chuyen")
        dtChon.Columns.Add("Ten_mon_chuyen")
        dtChon.Columns.Add("So_hoc_trinh_chuyen")

        grcDaChon.DataSource = dtChon
        LoadMonCTDTCu()
        LoadMonCTDTMoi()
    End Sub

    Private Sub cmdHuy_diem_chon_Click(sender As Object, e As EventArgs) Handles cmdHuy_diem_chon.Click
        ' Deleting through the view removes the pair from the bound dtChon, so the reloads return
        ' its subjects to the candidate lists.
        grvDaChon.DeleteRow(grvDaChon.FocusedRowHandle)
        LoadMonCTDTCu()
        LoadMonCTDTMoi()
    End Sub
End Class
