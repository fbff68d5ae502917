Imports MeldaDex

''' <summary>
''' The dormitory: the room catalogue and tree, the residents (move in, move, move out, prints),
''' the term's move-in management, the meter readings, the stays in the dormitory or off campus.
''' </summary>
Public Class DormitoryTests

    ''' <summary>Two campuses, buildings KTX A (rooms 101, 102 on floor 1) and KTX B (room 201 on floor 2).</summary>
    Private Shared Sub Rooms()
        TestDb.Reset("STU_PhongKyTucXa", "STU_LoaiPhongKTX", "STU_ToaNhaKyTucXa", "PLAN_COSODAOTAO", "STU_DanhSachSinhVienKTX",
                     "STU_NoiNgoaiTru", "STU_DanhSach", "STU_HoSoSinhVien", "STU_Lop", "STU_XacNhan_InVB")
        Connect.Execute("INSERT INTO PLAN_COSODAOTAO (Ten_co_so) VALUES ('Cơ sở 1'), ('Cơ sở 2')")
        Connect.Execute("INSERT INTO STU_ToaNhaKyTucXa (Ten_nha) VALUES ('KTX A'), ('KTX B')")
        Connect.Execute("INSERT INTO STU_LoaiPhongKTX (Loai_phong) VALUES ('Phòng 4 người'), ('Phòng 8 người')")
        Connect.Execute("INSERT INTO STU_PhongKyTucXa (ID_co_so, ID_nha_ktx, ID_tang, ID_loai_phong, So_phong_ktx, Suc_chua, So_tien_mot_nguoi, Thiet_bi) VALUES " &
                        "(1, 1, 1, 1, '101', 4, 300000, 'Quạt'), (1, 1, 1, 1, '102', 2, 300000, 'Quạt'), (1, 2, 2, 2, '201', 8, 200000, 'Quạt')")
    End Sub

    ''' <summary>Rooms, and three students of class K60A: An and Cường (men), Bình (a woman).</summary>
    Private Shared Sub Students()
        Rooms()
        Connect.Execute("INSERT INTO STU_Lop (Ten_lop, ID_he) VALUES ('K60A', 1)")
        Connect.Execute("INSERT INTO STU_HoSoSinhVien (Ma_sv, Ho_ten, ID_gioi_tinh, Ngay_sinh) VALUES ('SV01', 'Nguyễn Văn An', 0, '2004-03-02'), " &
                        "('SV02', 'Trần Thị Bình', 1, '2004-05-06'), ('SV03', 'Lê Văn Cường', 0, '2004-07-08')")
        Connect.Execute("INSERT INTO STU_DanhSach (ID_sv, ID_lop) VALUES (1, 1), (2, 1), (3, 1)")
    End Sub

    ''' <summary>An lives in room 101 in term 1 of 2024-2025 since 1 September 2024.</summary>
    Private Shared Sub AnInRoom101()
        Students()
        Connect.Execute("INSERT INTO STU_DanhSachSinhVienKTX (ID_sv, Ho_ten, Ten_lop, ID_phong_ktx, Nam_hoc, Hoc_ky, Ngay_nhap_phong, So_thang_da_o) " &
                        "VALUES (1, 'Nguyễn Văn An', 'K60A', 1, '2024-2025', 1, '2024-09-01', 5)")
    End Sub

    ''' <summary>While the action runs, fills each dialog of type T that opens (the fill closes it).</summary>
    Private Shared Sub AtDialog(Of T As Form)(ByVal fill As Action(Of T), ByVal action As Action)
        Using tm As New Timer With {.Interval = 150}
            AddHandler tm.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of T)().Where(Function(x) x.Visible).ToList()
                                        tm.Stop()
                                        fill(f)
                                        tm.Start()
                                    Next
                                End Sub
            tm.Start()
            action()
        End Using
    End Sub

    ''' <summary>Clicks the row of the grid, as a user does.</summary>
    Private Shared Sub ClickRow(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal row As Integer)
        Dim g As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        g.CurrentCell = g.Rows(row).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    Private Shared Function Rows(ByVal sql As String) As String()
        Return Connect.SelectTable(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
    End Function

    ' ---- lorlaVia_DMPhongKTX: the room catalogue ---------------------------------------------

    <Fact>
    Public Sub DMPhongKTX_AddsARoomAndShowsItUnderItsBuilding()
        Rooms()
        Using f As New lorlaVia_DMPhongKTX
            f.Show()
            f.cmdAdd.PerformClick()
            f.cmbCo_so.SelectedValue = 1
            f.cmbToa_nha.SelectedValue = 2
            f.cmbTang_nha.SelectedValue = 3
            f.cmbLoai_phong.SelectedValue = 2
            f.txtSo_phong_ktx.Text = "301"
            f.txtSuc_chua.Text = "6"
            f.txtSo_tien.Text = "250000"
            f.txtThiet_bi.Text = "Tủ"
            f.cmdAdd.PerformClick()
            Assert.Equal({"1 2 3 2 301 6 250000 Tủ"}, Rows("SELECT ID_co_so, ID_nha_ktx, ID_tang, ID_loai_phong, So_phong_ktx, Suc_chua, So_tien_mot_nguoi, Thiet_bi FROM STU_PhongKyTucXa WHERE ID_phong_ktx = 4"))
            Assert.Equal(1, f.grvDanhSach.RowCount)
            Assert.Equal("301", f.grvDanhSach.GetDataRow(0)("So_phong_ktx"))
            Assert.Equal(6, f.grvDanhSach.GetDataRow(0)("Con_trong"))
        End Using
    End Sub

    <Fact>
    Public Sub DMPhongKTX_AnEmptyFieldIsMarkedAndNothingIsAdded()
        Rooms()
        Using f As New lorlaVia_DMPhongKTX
            f.Show()
            f.cmdAdd.PerformClick()
            f.cmbCo_so.SelectedValue = 1
            f.cmbToa_nha.SelectedValue = 1
            f.cmbTang_nha.SelectedValue = 1
            f.cmbLoai_phong.SelectedValue = 1
            f.txtSo_phong_ktx.Text = "103"
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdAdd.PerformClick())
            Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh"}, user.Messages)
            Assert.Equal(3L, TestDb.Scalar("SELECT count(*) FROM STU_PhongKyTucXa"))
        End Using
    End Sub

    <Fact>
    Public Sub DMPhongKTX_EditsTheFocusedRoom()
        Rooms()
        Using f As New lorlaVia_DMPhongKTX
            f.Show()
            f.cmbToa_nha.SelectedValue = 1
            ClickRow(f.grcDanhSach, 1)
            f.cmdEdit.PerformClick()
            Assert.Equal("102", f.txtSo_phong_ktx.Text)
            f.txtSuc_chua.Text = "3"
            f.cmdEdit.PerformClick()
            Assert.Equal(3, TestDb.Scalar("SELECT Suc_chua FROM STU_PhongKyTucXa WHERE So_phong_ktx = '102'"))
            Assert.Equal(3, f.grvDanhSach.GetDataRow(1)("Suc_chua"))
        End Using
    End Sub

    <Fact>
    Public Sub DMPhongKTX_DeletesTheFocusedRoomOnYesOnly()
        Rooms()
        Using f As New lorlaVia_DMPhongKTX
            f.Show()
            f.cmbToa_nha.SelectedValue = 1
            ClickRow(f.grcDanhSach, 1)
            Dim user As New UserAtScreen With {.Answer = DialogResult.No}
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Equal(3L, TestDb.Scalar("SELECT count(*) FROM STU_PhongKyTucXa"))
            user.Answer = DialogResult.Yes
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Equal({"101", "201"}, Rows("SELECT So_phong_ktx FROM STU_PhongKyTucXa ORDER BY 1"))
            Assert.Equal(1, f.grvDanhSach.RowCount)
        End Using
    End Sub

    ' ---- lorlaVia_DanhSach_PhongHoc: the room tree and its dialog ------------------------------

    <Fact>
    Public Sub DanhSachPhongHoc_ShowsTheRoomsOfTheNodeChosen()
        Rooms()
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_DanhSach_PhongHoc))
        Using f As New lorlaVia_DanhSach_PhongHoc
            f.Show()
            Assert.Equal({"Cơ sở đào tạo: Cơ sở 1"}, f.trvPhongHoc.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            Assert.Equal({"Nhà: KTX A", "Nhà: KTX B"}, f.trvPhongHoc.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            Assert.Equal(3, f.grvDanhSach.RowCount)
            f.trvPhongHoc.SelectedNode = f.trvPhongHoc.Nodes(0).Nodes(0).Nodes(0)
            Assert.Equal(2, f.grvDanhSach.RowCount)
            Assert.Equal(" DANH SÁCH PHÒNG KTX, TỔNG SỐ PHÒNG - TỔNG SỨC CHỨA: 2 - 6", f.grvDanhSach.ViewCaption)
        End Using
    End Sub

    <Fact>
    Public Sub DanhSachPhongHoc_AddsARoomOnTheFloorChosenAndRefusesATakenNumber()
        Rooms()
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_DanhSach_PhongHoc))
        Using f As New lorlaVia_DanhSach_PhongHoc
            f.Show()
            f.trvPhongHoc.SelectedNode = f.trvPhongHoc.Nodes(0).Nodes(0).Nodes(0)
            Dim numbers As New Queue(Of String)({"101", "103"})
            Dim user As New UserAtScreen
            AtDialog(Of lorlaVia_PhongHoc)(Sub(d)
                                               d.txtSo_phong_ktx.Text = numbers.Dequeue()
                                               d.txtSuc_chua.Text = "4"
                                               d.cmdSave.PerformClick()
                                           End Sub, Sub() user.Run(Sub() f.cmdAdd.PerformClick()))
            Assert.Equal({"Số phòng này đã tồn tại !", "Đã cập nhật thành công !"}, user.Messages)
            Assert.Equal({"1 1 1 103 4"}, Rows("SELECT ID_co_so, ID_nha_ktx, ID_tang, So_phong_ktx, Suc_chua FROM STU_PhongKyTucXa WHERE ID_phong_ktx > 3"))
            Assert.Equal(3, f.grvDanhSach.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub DanhSachPhongHoc_EditsTheSelectedRoomAndKeepsWhatTheDialogDoesNotShow()
        Rooms()
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_DanhSach_PhongHoc))
        Using f As New lorlaVia_DanhSach_PhongHoc
            f.Show()
            ClickRow(f.grcDanhSach, 2)
            Dim user As New UserAtScreen
            AtDialog(Of lorlaVia_PhongHoc)(Sub(d)
                                               Assert.Equal("201", d.txtSo_phong_ktx.Text)
                                               d.txtThiet_bi.Text = "Điều hòa"
                                               d.cmdSave.PerformClick()
                                           End Sub, Sub() user.Run(Sub() f.cmdEdit.PerformClick()))
            Assert.Equal({"2 201 8 200000 Điều hòa"}, Rows("SELECT ID_loai_phong, So_phong_ktx, Suc_chua, So_tien_mot_nguoi, Thiet_bi FROM STU_PhongKyTucXa WHERE ID_phong_ktx = 3"))
        End Using
    End Sub

    <Fact>
    Public Sub DanhSachPhongHoc_DeletesTheSelectedRoomOnYes()
        Rooms()
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_DanhSach_PhongHoc))
        Using f As New lorlaVia_DanhSach_PhongHoc
            f.Show()
            ClickRow(f.grcDanhSach, 1)
            Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Equal({"101", "201"}, Rows("SELECT So_phong_ktx FROM STU_PhongKyTucXa ORDER BY 1"))
            Assert.Equal(2, f.grvDanhSach.RowCount)
        End Using
    End Sub
End Class
