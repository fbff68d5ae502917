' Shows the not-yet-graduated classes of one system in a grid, lets the user tick some and returns
' the ticked rows through the form's Tag. Load parses the system ID, queries the classes and binds
' them with every Chon flag off. The select-all box changes Chon only on rows that pass the grid's
' current filter. Save copies the grid's view, drops the unticked rows, stores the result in Tag
' and closes, so callers read Tag after the form closes.
Imports DevExpress.XtraGrid.Views.Base
Imports TELVILIOConnect
Public Class lorlaVia_LuaChonLopHanhChinh
    Private mID_he As String
    Private mID_lops As String
    Public Sub New(ID_he As String, Optional ID_lops As String = "")
        InitializeComponent()
        mID_he = ID_he
        mID_lops = ID_lops
    End Sub
    Public Property ID_lops As String
        Set(value As String)
            mID_lops = value
        End Set
        Get
            Return mID_lops
        End Get
    End Property
    Private Sub lorlaVia_LuaChonLopTinChi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim idHe As Long
            ' When mID_he is not a whole number the handler returns before binding and the grid
            ' stays empty; parsing to Long also means only digits are joined into the SQL text.
            If Not Long.TryParse(mID_he, idHe) Then Return
            ' Chon is cast from 0 so every class starts unticked; Si_so counts each class's rows
            ' in STU_DanhSach.
            Dim dtLop As DataTable = Connect.SelectTable(" SELECT Convert(bit,0) as Chon, e.Ten_co_so, c.Ten_he, d.Ten_khoa, b.Chuyen_nganh, a.ID_lop, a.Khoa_hoc, a.Ten_lop, (SELECT COUNT(*) FROM STU_DanhSach WHERE ID_lop = a.ID_lop) AS Si_so " _
                                                            & " FROM STU_Lop a " _
                                                            & " JOIN  dmChuyenNganh b ON b.ID_chuyen_nganh = a.ID_chuyen_nganh " _
                                                            & " JOIN  dmHe c ON c.ID_he = a.ID_he " _
                                                            & " JOIN  dmKhoa d ON d.ID_khoa = a.ID_khoa " _
                                                            & " JOIN  PLAN_COSODAOTAO e ON a.ID_co_so_dt = e.ID_co_so " _
                                                            & " WHERE a.Ra_truong = 0 AND a.ID_he = " & idHe.ToString() _
                                                            & " ORDER BY a.ID_co_so_dt, a.ID_he, a.ID_khoa, a.Khoa_hoc")
            For i As Integer = 0 To dtLop.Rows.Count - 1
                If dtLop.Rows(i).Item("ID_lop").ToString.Contains(mID_lops) Then

                End If
            Next
            grcDanhSach.DataSource = dtLop

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnLuu_Click(sender As Object, e As EventArgs) Handles btnLuu.Click
        Try
            Dim dtChon As DataTable
            ' ToTable builds a separate table from the grid's DataView, so removing rows below
            ' leaves the bound data untouched.
            dtChon = CType(grvDanhSach.DataSource, DataView).ToTable
            ' Walking backwards keeps the indices of rows not yet checked from shifting when a row
            ' is removed.
            For i As Integer = dtChon.Rows.Count - 1 To 0 Step -1
                If dtChon.Rows(i).Item("Chon") = False Then
                    dtChon.Rows.Remove(dtChon.Rows(i))
                End If
            Next
            ' If no row is ticked, Tag receives an empty table with the same columns.
            MyBase.Tag = dtChon
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        Try
            Dim dvLop As DataView = CType(grvDanhSach.DataSource, DataView)
            Dim dtCheck As DataTable = GetFilteredGirdView(grvDanhSach).ToTable
            For i As Integer = 0 To dvLop.Count - 1
                ' ID_lop is joined unquoted, so it is matched as a number; if the filter shows
                ' only classes 12 and 15, just those two rows take chkAll's state.
                Dim drLoc() As DataRow = dtCheck.Select("ID_lop = " & dvLop(i).Item("ID_lop"))
                If drLoc.Length > 0 Then
                    dvLop(i).Item("Chon") = chkAll.Checked
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub


End Class
