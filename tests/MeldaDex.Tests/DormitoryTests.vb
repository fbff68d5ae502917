Imports MeldaDex

''' <summary>
''' The dormitory: the room catalogue and tree, the residents (move in, move, move out, prints),
''' the term's move-in management, the meter readings, the stays in the dormitory or off campus.
''' </summary>
Public Class DormitoryTests

    ''' <summary>Two campuses, buildings KTX A (rooms 101, 102 on floor 1) and KTX B (room 201 on floor 2).</summary>
    Private Shared Sub Rooms()
        ' Tests find rows by the IDs these inserts produce: campuses 1 and 2, buildings 1 (KTX A)
        ' and 2 (KTX B), rooms 1 (101), 2 (102) and 3 (201). Reordering the inserts breaks
        ' assertions such as the new room being ID 4 or room 102 being ID 2.
        TestDb.Reset("STU_PhongKyTucXa", "STU_LoaiPhongKTX", "STU_ToaNhaKyTucXa", "PLAN_COSODAOTAO", "STU_DanhSachSinhVienKTX",
                     "STU_NoiNgoaiTru", "STU_DanhSach", "STU_HoSoSinhVien", "STU_Lop", "STU_XacNhan_InVB")
        Connect.Execute("INSERT INTO PLAN_COSODAOTAO (Ten_co_so) VALUES ('Cơ sở 1'), ('Cơ sở 2')")
        Connect.Execute("INSERT INTO STU_ToaNhaKyTucXa (Ten_nha) VALUES ('KTX A'), ('KTX B')")
        Connect.Execute("INSERT INTO STU_LoaiPhongKTX (Loai_phong) VALUES ('Phòng 4 người'), ('Phòng 8 người')")
        ' Capacities are 4, 2 and 8, so building KTX A's floor 1 holds two rooms with a total
        ' capacity of 4 + 2 = 6, which the room tree's caption expects. Campus 2 gets no rooms.
        Connect.Execute("INSERT INTO STU_PhongKyTucXa (ID_co_so, ID_nha_ktx, ID_tang, ID_loai_phong, So_phong_ktx, Suc_chua, So_tien_mot_nguoi, Thiet_bi) VALUES " &
                        "(1, 1, 1, 1, '101', 4, 300000, 'Quạt'), (1, 1, 1, 1, '102', 2, 300000, 'Quạt'), (1, 2, 2, 2, '201', 8, 200000, 'Quạt')")
    End Sub

    ''' <summary>Rooms, and three students of class K60A: An and Cường (men), Bình (a woman).</summary>
    Private Shared Sub Students()
        Rooms()
        Connect.Execute("INSERT INTO STU_Lop (Ten_lop, ID_he) VALUES ('K60A', 1)")
        ' ID_gioi_tinh is 0 for An and Cường and 1 for Bình. That is why the move-in search for
        ' An's room offers only SV03: Bình has the other value and An already lives there.
        Connect.Execute("INSERT INTO STU_HoSoSinhVien (Ma_sv, Ho_ten, ID_gioi_tinh, Ngay_sinh) VALUES ('SV01', 'Nguyễn Văn An', 0, '2004-03-02'), " &
                        "('SV02', 'Trần Thị Bình', 1, '2004-05-06'), ('SV03', 'Lê Văn Cường', 0, '2004-07-08')")
        Connect.Execute("INSERT INTO STU_DanhSach (ID_sv, ID_lop) VALUES (1, 1), (2, 1), (3, 1)")
        ' The logged-in user matters for the print log, where each row is expected to carry UserID
        ' 1.
        Program.LoadUser("admin")
    End Sub

    ''' <summary>An lives in room 101 in term 1 of 2024-2025 since 1 September 2024.</summary>
    Private Shared Sub AnInRoom101()
        Students()
        ' Room 1 is 101. So_thang_da_o starts at 5, and when An changes room those 5 months are
        ' split between the closed row and the new one.
        Connect.Execute("INSERT INTO STU_DanhSachSinhVienKTX (ID_sv, Ho_ten, Ten_lop, ID_phong_ktx, Nam_hoc, Hoc_ky, Ngay_nhap_phong, So_thang_da_o) " &
                        "VALUES (1, 'Nguyễn Văn An', 'K60A', 1, '2024-2025', 1, '2024-09-01', 5)")
    End Sub

    ''' <summary>While the action runs, fills each dialog of type T each time it opens (the fill closes it); disposes them after.</summary>
    Private Shared Sub AtDialog(Of T As Form)(ByVal fill As Action(Of T), ByVal action As Action)
        ' seen holds every dialog ever filled, so each gets one FormClosed handler and is disposed
        ' at the end. filled holds those filled during their current opening, so a dialog is
        ' filled at most once per time it is shown.
        Dim seen As New HashSet(Of T)
        Dim filled As New HashSet(Of T)
        Dim failure As Exception = Nothing
        ' Tick has to fire while action is blocked inside a modal ShowDialog. A Windows Forms
        ' timer does this because the dialog's own message loop dispatches its ticks on the UI
        ' thread.
        Using tm As New Timer With {.Interval = 150}
            AddHandler tm.Tick, Sub()
                                    ' ToList takes a snapshot because fill may close a form, which
                                    ' changes Application.OpenForms during the loop. Hidden forms
                                    ' are skipped until they are actually shown.
                                    For Each f In Application.OpenForms.OfType(Of T)().Where(Function(x) x.Visible AndAlso Not filled.Contains(x)).ToList()
                                        ' When a dialog closes it leaves filled. If the same
                                        ' instance is shown again, the next tick fills it again,
                                        ' which lets a queue of values feed successive openings.
                                        If seen.Add(f) Then AddHandler f.FormClosed, Sub() filled.Remove(f)
                                        filled.Add(f)
                                        Try
                                            fill(f)
                                        Catch ex As Exception
                                            ' Only the first failure is kept. Closing the form
                                            ' ends its modal loop, so action can return instead of
                                            ' hanging on a dialog that fill could not finish.
                                            If failure Is Nothing Then failure = ex
                                            f.Close()
                                        End Try
                                    Next
                                End Sub
            ' Started only just before action, so the timer ticks only while action runs. The
            ' Using block stops and disposes it before the dialogs are disposed.
            tm.Start()
            action()
        End Using
        For Each f In seen
            f.Dispose()
        Next
        ' The failure is rethrown only after every dialog is disposed, so an assertion that failed
        ' inside fill surfaces as the test's own failure.
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Presses the key on the control, as a user does: down, then up.</summary>
    Private Shared Sub Press(ByVal c As Control, ByVal key As Keys)
        For Each handler In {"OnKeyDown", "OnKeyUp"}
            ' The protected OnKeyDown and OnKeyUp are invoked by reflection. This raises the
            ' control's KeyDown and KeyUp handlers, and any override, without the control needing
            ' focus or a real keyboard.
            GetType(Control).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(key)})
        Next
    End Sub

    ''' <summary>Types the character into the control; gives whether the control turned it away.</summary>
    Private Shared Function Refuses(ByVal c As Control, ByVal ch As Char) As Boolean
        Dim e As New KeyPressEventArgs(ch)
        ' OnKeyPress runs the control's KeyPress handlers on the same event args, so whatever they
        ' set in Handled can be read back.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {e})
        ' True means a handler set Handled and the character was turned away. False means it was
        ' let through.
        Return e.Handled
    End Function

    Private Shared Function Rows(ByVal sql As String) As String()
        ' Each row's values are joined by single spaces. A database NULL turns into an empty
        ' string, so a NULL column shows as two spaces in a row. For example, "2 2  1 3" has an
        ' empty Ngay_tra_phong between the room and Dang_o_KTX.
        Return Connect.SelectTable(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
    End Function

    ' ---- lorlaVia_DMPhongKTX: the room catalogue ---------------------------------------------

    <Fact>
    Public Sub DMPhongKTX_AddsARoomAndShowsItUnderItsBuilding()
        Rooms()
        Using f As New lorlaVia_DMPhongKTX
            f.Show()
            ' The first click on cmdAdd opens a blank entry. The second click, after the fields
            ' are set, saves it.
            f.cmdAdd.PerformClick()
            f.cmbCo_so.SelectedValue = 1
            f.cmbToa_nha.SelectedValue = 2
            ' Floor 3 has no rooms yet, which is what makes the grid show the new room alone.
            f.cmbTang_nha.SelectedValue = 3
            f.cmbLoai_phong.SelectedValue = 2
            f.txtSo_phong_ktx.Text = "301"
            f.txtSuc_chua.Text = "6"
            f.txtSo_tien.Text = "250000"
            f.txtThiet_bi.Text = "Tủ"
            f.cmdAdd.PerformClick()
            ' Three rooms were seeded, so the new room is ID_phong_ktx 4, and every field set on
            ' the form appears in column order.
            Assert.Equal({"1 2 3 2 301 6 250000 Tủ"}, Rows("SELECT ID_co_so, ID_nha_ktx, ID_tang, ID_loai_phong, So_phong_ktx, Suc_chua, So_tien_mot_nguoi, Thiet_bi FROM STU_PhongKyTucXa WHERE ID_phong_ktx = 4"))
            Assert.Equal(1, f.grvDanhSach.RowCount)
            Assert.Equal("301", f.grvDanhSach.GetDataRow(0)("So_phong_ktx"))
            ' Con_trong is 6 for a room of capacity 6 that has no residents yet.
            Assert.Equal(6, f.grvDanhSach.GetDataRow(0)("Con_trong"))
        End Using
    End Sub

    <Fact>
    Public Sub DMPhongKTX_AnEmptyFieldIsMarkedAndNothingIsAdded()
        Rooms()
        Using f As New lorlaVia_DMPhongKTX
            f.Show()
            f.cmdAdd.PerformClick()
            ' Only the room number is filled. The empty fields must stop the save with a single
            ' message and leave the three seeded rooms as the only rows.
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
            ' With building 1 chosen, the grid holds 101 and 102, so row 1 is room 102. cmdEdit
            ' then loads that room's number into the fields.
            FocusRow(f.grcDanhSach, 1)
            f.cmdEdit.PerformClick()
            Assert.Equal("102", f.txtSo_phong_ktx.Text)
            f.txtSuc_chua.Text = "3"
            ' The second click on cmdEdit saves. The database and grid row 1 must both show the
            ' new capacity 3.
            f.cmdEdit.PerformClick()
            Assert.Equal(3, TestDb.Scalar("SELECT Suc_chua FROM STU_PhongKyTucXa WHERE So_phong_ktx = '102'"))
            Assert.Equal(3, f.grvDanhSach.GetDataRow(1)("Suc_chua"))
        End Using
    End Sub

    <Fact>
    Public Sub DMPhongKTX_EditsTheRoomFocusedAtEditWhenTheCombosRefilterTheGrid()
        Rooms()
        Using f As New lorlaVia_DMPhongKTX
            f.Show()
            f.cmdAdd.PerformClick()
            ' cmdDelete is clicked while an entry is being added. The grid is then expected to
            ' list all three rooms, which is the state in which row 1 is room 102.
            f.cmdDelete.PerformClick()
            Assert.Equal(3, f.grvDanhSach.RowCount)
            FocusRow(f.grcDanhSach, 1)
            f.cmdEdit.PerformClick()
            Assert.Equal({"102", "2", "300000", "Quạt"}, {f.txtSo_phong_ktx.Text, f.txtSuc_chua.Text, f.txtSo_tien.Text, f.txtThiet_bi.Text})
            ' These combos refilter the grid onto building 2, floor 2, whose focused row would be
            ' room 201. The save must still write to room 102, focused when editing began.
            f.cmbToa_nha.SelectedValue = 2
            f.cmbTang_nha.SelectedValue = 2
            f.cmbLoai_phong.SelectedValue = 2
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdEdit.PerformClick())
            Assert.Empty(user.Messages)
            ' Room 2 (102) takes building 2, floor 2 and type 2 and keeps capacity 2. Room 3 (201)
            ' is unchanged. Had the save followed the refiltered grid, room 3 would have been
            ' overwritten.
            Assert.Equal({"1 1 1 1 1 101 4", "2 1 2 2 2 102 2", "3 1 2 2 2 201 8"},
                         Rows("SELECT ID_phong_ktx, ID_co_so, ID_nha_ktx, ID_tang, ID_loai_phong, So_phong_ktx, Suc_chua FROM STU_PhongKyTucXa ORDER BY 1"))
        End Using
    End Sub

    <Fact>
    Public Sub DMPhongKTX_DeletesTheFocusedRoomOnYesOnly()
        Rooms()
        Using f As New lorlaVia_DMPhongKTX
            f.Show()
            f.cmbToa_nha.SelectedValue = 1
            FocusRow(f.grcDanhSach, 1)
            ' Answering No must leave all three rooms. Only the later Yes removes room 102, row 1
            ' under building 1.
            Dim user As New UserAtScreen With {.Answer = DialogResult.No}
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Equal(3L, TestDb.Scalar("SELECT count(*) FROM STU_PhongKyTucXa"))
            user.Answer = DialogResult.Yes
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Equal({"101", "201"}, Rows("SELECT So_phong_ktx FROM STU_PhongKyTucXa ORDER BY 1"))
            ' Under building 1, only 101 remains in the grid.
            Assert.Equal(1, f.grvDanhSach.RowCount)
        End Using
    End Sub

    ' ---- lorlaVia_DanhSach_PhongHoc: the room tree and its dialog ------------------------------

    <Fact>
    Public Sub DanhSachPhongHoc_ShowsTheRoomsOfTheNodeChosen()
        Rooms()
        ' gFunctionID is set before the form is constructed, in every test of a form opened this
        ' way.
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_DanhSach_PhongHoc))
        Using f As New lorlaVia_DanhSach_PhongHoc
            f.Show()
            ' The top level of this tree lists campuses, and Cơ sở 2, which has no rooms, is
            ' absent. Buildings sit one level below.
            Assert.Equal({"Cơ sở đào tạo: Cơ sở 1"}, f.trvPhongHoc.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            Assert.Equal({"Nhà: KTX A", "Nhà: KTX B"}, f.trvPhongHoc.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            Assert.Equal(3, f.grvDanhSach.RowCount)
            ' Campus 1, then KTX A, then floor 1. Choosing the node limits the grid to the two
            ' rooms on that floor.
            f.trvPhongHoc.SelectedNode = f.trvPhongHoc.Nodes(0).Nodes(0).Nodes(0)
            Assert.Equal(2, f.grvDanhSach.RowCount)
            ' The caption reads rooms then capacity: 2 rooms, 4 + 2 = 6 places.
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
            ' fill runs once per opening of the dialog. The second number is used only because the
            ' dialog opens again after 101 is refused as already taken on floor 1.
            Dim numbers As New Queue(Of String)({"101", "103"})
            Dim user As New UserAtScreen
            AtDialog(Of lorlaVia_PhongHoc)(Sub(d)
                                               d.txtSo_phong_ktx.Text = numbers.Dequeue()
                                               d.txtSuc_chua.Text = "4"
                                               d.cmdSave.PerformClick()
                                           End Sub, Sub() user.Run(Sub() f.cmdAdd.PerformClick()))
            Assert.Equal({"Số phòng này đã tồn tại !", "Đã cập nhật thành công !"}, user.Messages)
            ' The new room takes campus 1, building 1 and floor 1 from the tree node chosen, not
            ' from fields in the dialog.
            Assert.Equal({"1 1 1 103 4"}, Rows("SELECT ID_co_so, ID_nha_ktx, ID_tang, So_phong_ktx, Suc_chua FROM STU_PhongKyTucXa WHERE ID_phong_ktx > 3"))
            ' Floor 1 now lists 101, 102 and 103.
            Assert.Equal(3, f.grvDanhSach.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub DanhSachPhongHoc_EditsTheSelectedRoomAndKeepsWhatTheDialogDoesNotShow()
        Rooms()
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_DanhSach_PhongHoc))
        Using f As New lorlaVia_DanhSach_PhongHoc
            f.Show()
            ' With no node chosen, the grid lists all three rooms, so row 2 is room 201.
            FocusRow(f.grcDanhSach, 2)
            Dim user As New UserAtScreen
            AtDialog(Of lorlaVia_PhongHoc)(Sub(d)
                                               Assert.Equal("201", d.txtSo_phong_ktx.Text)
                                               d.txtThiet_bi.Text = "Điều hòa"
                                               d.cmdSave.PerformClick()
                                           End Sub, Sub() user.Run(Sub() f.cmdEdit.PerformClick()))
            ' Type 2, capacity 8 and price 200000 must survive a save that only changed Thiet_bi.
            Assert.Equal({"2 201 8 200000 Điều hòa"}, Rows("SELECT ID_loai_phong, So_phong_ktx, Suc_chua, So_tien_mot_nguoi, Thiet_bi FROM STU_PhongKyTucXa WHERE ID_phong_ktx = 3"))
        End Using
    End Sub

    <Fact>
    Public Sub DanhSachPhongHoc_DeletesTheSelectedRoomOnYes()
        Rooms()
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_DanhSach_PhongHoc))
        Using f As New lorlaVia_DanhSach_PhongHoc
            f.Show()
            ' Row 1 of the full list is room 102. The grid drops to the two remaining rooms.
            FocusRow(f.grcDanhSach, 1)
            Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Equal({"101", "201"}, Rows("SELECT So_phong_ktx FROM STU_PhongKyTucXa ORDER BY 1"))
            Assert.Equal(2, f.grvDanhSach.RowCount)
        End Using
    End Sub

    ' ---- lorlaVia_DanhSachSinhVienKTX: the residents ------------------------------------------

    ''' <summary>The resident list on the room node 101, the move-in fields set for that room in term 1 of 2024-2025.</summary>
    Private Shared Function ResidentList() As lorlaVia_DanhSachSinhVienKTX
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_DanhSachSinhVienKTX))
        Dim f As New lorlaVia_DanhSachSinhVienKTX
        f.Show()
        ' In this form's tree the top level is a building, so this node is KTX A, then floor 1,
        ' then room 101, as the FullPath check below shows.
        f.trvPhongHoc.SelectedNode = f.trvPhongHoc.Nodes(0).Nodes(0).Nodes(0)
        f.cmbNam_nhap_hoc.SelectedValue = 2024
        f.cmbHoc_ky.SelectedIndex = 0
        ' Setting room 2 first makes the set to 1 a real change, so anything tied to a change of
        ' room runs for room 1 even if the combo already held it.
        f.cmbID_phong.SelectedValue = 2
        f.cmbID_phong.SelectedValue = 1
        ' 1 November 2024 becomes the move-in date of a student added here and the date of a room
        ' change.
        f.dtpNgay_nhap_phong.EditValue = #11/1/2024#
        Return f
    End Function

    <Fact>
    Public Sub DanhSachSinhVienKTX_MovesInTheStudentsPickedAmongThoseOfTheRoomsGenderNotLivingThere()
        AnInRoom101()
        Using f = ResidentList()
            ' TreeView joins FullPath with backslashes by default. They are turned into slashes
            ' for the comparison.
            Assert.Equal("Nhà: KTX A/Tầng: 1/101", f.trvPhongHoc.SelectedNode.FullPath.Replace("\", "/"))
            ' Capacity 4 with one resident, An.
            Assert.Equal({"4", "1"}, {f.txtSuc_chua.Text, f.txtDa_chua.Text})
            AtDialog(Of lorlaVia_SearchSinhVien)(Sub(d)
                                                     Assert.Equal({"SV03"}, d.grdDanhSach.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Ma_sv").Value))
                                                     d.grdDanhSach.Rows(0).Cells("Chon").Value = True
                                                     d.cmdChon.PerformClick()
                                                 End Sub, Sub() f.cmdAdd.PerformClick())
            ' Cường is the second row (ID_DS 2). He is in room 1 for term 1 of 2024-2025 from the
            ' chosen date, with Dang_o_KTX 1.
            Assert.Equal({"3 Lê Văn Cường K60A 1 2024-2025 1 2024-11-01 1 5"},
                         Rows("SELECT ID_sv, Ho_ten, Ten_lop, ID_phong_ktx, Nam_hoc, Hoc_ky, Ngay_nhap_phong::date::text, Dang_o_KTX, So_thang_da_o FROM STU_DanhSachSinhVienKTX WHERE ID_DS = 2"))
            Assert.Equal(2, f.grvDanhSach.RowCount)
            f.chkCheckAll.Checked = True
            ' chkCheckAll must tick Chon on both resident rows.
            Assert.True(Enumerable.Range(0, 2).All(Function(i) CBool(f.grvDanhSach.GetDataRow(i)("Chon"))))
        End Using
    End Sub

    <Fact>
    Public Sub DanhSachSinhVienKTX_MovesInAStaffMemberOnlyWhenTheDialogSaves()
        AnInRoom101()
        Using f = ResidentList()
            Dim user As New UserAtScreen
            ' The first opening saves with empty fields, which must give the name-and-agency
            ' message, then closes without adding a row.
            AtDialog(Of lorlaVia_ThemCanBo)(Sub(d)
                                                user.Run(Sub() d.cmdSave.PerformClick())
                                                d.cmdClose.PerformClick()
                                            End Sub, Sub() f.cmdAddCB.PerformClick())
            Assert.Equal({"Bạn hãy nhập thông tin họ tên và cơ quan"}, user.Messages)
            Assert.Equal(1L, TestDb.Scalar("SELECT count(*) FROM STU_DanhSachSinhVienKTX"))
            AtDialog(Of lorlaVia_ThemCanBo)(Sub(d)
                                                d.txtHo_ten.Text = "Phạm Văn Dũng"
                                                d.txtLop.Text = "Phòng Đào tạo"
                                                d.txtGhi_chu.Text = "Cán bộ trực"
                                                d.cmdSave.PerformClick()
                                            End Sub, Sub() f.cmdAddCB.PerformClick())
            ' A staff row has ID_sv 0. The agency typed into txtLop is stored in Ten_lop.
            Assert.Equal({"0 Phạm Văn Dũng Phòng Đào tạo 1 Cán bộ trực"}, Rows("SELECT ID_sv, Ho_ten, Ten_lop, ID_phong_ktx, Ghi_chu FROM STU_DanhSachSinhVienKTX WHERE ID_DS = 2"))
            Assert.Equal(2, f.grvDanhSach.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub DanhSachSinhVienKTX_MovesTheTickedResidentsToTheRoomChosen()
        AnInRoom101()
        Using f = ResidentList()
            ' Room 2 (102) is the destination. Ticking An's row picks who moves.
            f.cmbID_phong.SelectedValue = 2
            f.grvDanhSach.GetDataRow(0)("Chon") = True
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdEdit.PerformClick())
            Assert.Equal({"Đã chuyển phòng thành công"}, user.Messages)
            ' An's old row is closed on the chosen date with Dang_o_KTX 0 and 2 months. A new row
            ' in room 2 has no leaving date and the other 3 of the original 5 months.
            Assert.Equal({"1 1 2024-11-01 0 2", "2 2  1 3"}, Rows("SELECT ID_DS, ID_phong_ktx, Ngay_tra_phong::date::text, Dang_o_KTX, So_thang_da_o FROM STU_DanhSachSinhVienKTX ORDER BY ID_DS"))
            Assert.StartsWith("Chuyển từ phòng 101 sang phòng 102 ngày ", CStr(TestDb.Scalar("SELECT Ghi_chu FROM STU_DanhSachSinhVienKTX WHERE ID_DS = 2")))
            ' Room 101 has no current resident left, so its grid is empty.
            Assert.Equal(0, f.grvDanhSach.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub DanhSachSinhVienKTX_MovesOutTheTickedAndListsThemAmongThoseMovedOut()
        AnInRoom101()
        Using f = ResidentList()
            f.optTraPhong.Checked = True
            f.dtpNgay_tra_phong.EditValue = #1/15/2025#
            f.txtGhi_chu_tra_phong.Text = "Về quê"
            Dim user As New UserAtScreen
            ' The first click has nothing ticked and must only give the choose-a-student message.
            ' The refresh and tick that follow make the second click move An out.
            user.Run(Sub() f.cmdTraPhong.PerformClick())
            f.cmdRefresh.PerformClick()
            f.grvDanhSach.GetDataRow(0)("Chon") = True
            user.Run(Sub() f.cmdTraPhong.PerformClick())
            Assert.Equal({"Bạn hãy chọn sinh viên để trả phòng", "Đã trả phòng thành công"}, user.Messages)
            Assert.Equal({"0 2025-01-15 Về quê"}, Rows("SELECT Dang_o_KTX, Ngay_tra_phong::date::text, Ghi_chu_tra_phong FROM STU_DanhSachSinhVienKTX"))
            Assert.Equal(0, f.grvDanhSach.RowCount)
            ' The moved-out list shows An, whom the current list no longer shows.
            f.chkDa_roi_KTX.Checked = True
            Assert.Equal("Nguyễn Văn An", f.grvDanhSach.GetDataRow(0)("Ho_ten"))
        End Using
    End Sub

    <Fact>
    Public Sub DanhSachSinhVienKTX_PrintsEachItemOfTheListAndLogsThePapersOfTheStudent()
        AnInRoom101()
        Using f = ResidentList()
            Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
            ' Each index from 1 to 8 triggers one print when selected. Answer is Yes for any
            ' question a print asks.
            For Each item In {1, 2, 3, 4, 5, 6, 7, 8}
                user.Run(Sub() f.cmbPrintList.SelectedIndex = item)
            Next
            Assert.Equal({"DANH SÁCH SINH VIÊN KÝ TÚC XÁ NĂM HỌC 2024-2025", "STT | Mã SV | Họ tên | Lớp | Nhà | Phòng | Ngày nhập phòng",
                          "1 | SV01 | Nguyễn Văn An | K60A | KTX A | 101 | 01/09/2024"}, user.Reports(0).Split({vbCrLf}, StringSplitOptions.None))
            Assert.Contains("Họ và tên: | Nguyễn Văn An", user.Reports(1))
            Assert.Contains("Hiện là học viên cao học đang học tại trường.", user.Reports(2))
            Assert.Contains("Hiện là học viên hệ vừa làm vừa học đang học tại trường.", user.Reports(3))
            Assert.StartsWith("BIÊN BẢN BÀN GIAO PHÒNG 101", user.Reports(4))
            Assert.Equal({"BIÊN BẢN MẤT MÁT TÀI SẢN", "BIÊN BẢN VI PHẠM NỘI QUY KÝ TÚC XÁ", "ĐƠN XIN VÀO Ở KHU NỘI TRÚ"},
                         user.Reports.Skip(5).Select(Function(r) r.Split({vbCrLf}, StringSplitOptions.None)(0)))
            Assert.Contains("Họ và tên: | Nguyễn Văn An", user.Reports(7))
            ' Four of the eight prints log a row for An under user 1, three with one form code and
            ' one with another. Sorting by Ma_Mau fixes their order.
            Assert.Equal({"1 1 BM17-CTSV", "1 1 BM17-CTSV", "1 1 BM17-CTSV", "1 1 BM32-CTSV"}, Rows("SELECT ID_SV, UserID, Ma_Mau FROM STU_XacNhan_InVB ORDER BY Ma_Mau"))
        End Using
    End Sub

    ' ---- lorlaVia_QuanLySinhVienKTX: the term's move-ins ----------------------------------------

    ''' <summary>An in room 101 and Cường given room 102 (not moved in yet), the form on term 1 of 2024-2025.</summary>
    Private Shared Function TermList() As lorlaVia_QuanLySinhVienKTX
        AnInRoom101()
        ' Cường is assigned room 2 with no move-in date, so he is listed for the term but not yet
        ' moved in.
        Connect.Execute("INSERT INTO STU_DanhSachSinhVienKTX (ID_sv, ID_phong_ktx, Nam_hoc, Hoc_ky) VALUES (3, 2, '2024-2025', 1)")
        Dim f As New lorlaVia_QuanLySinhVienKTX
        f.Show()
        f.cmbNam_hoc.SelectedValue = 2024
        ' This date is what move-in and move-out write, 10 September 2024 in the assertions below.
        f.dtpNgay_thang.Value = #9/10/2024#
        Return f
    End Function

    <Fact>
    Public Sub QuanLySinhVienKTX_MovesInTheTickedAndUndoesIt()
        Using f = TermList()
            ' Row 0 is An (SV01) and row 1 is Cường (SV03). The tests tick rows by these
            ' positions.
            Assert.Equal({"SV01", "SV03"}, Enumerable.Range(0, f.grvDanhSach.RowCount).Select(Function(i) f.grvDanhSach.GetDataRow(i)("Ma_sv")))
            f.grvDanhSach.GetDataRow(1)("Chon") = True
            f.grvDanhSach.GetDataRow(1)("Ghi_chu_nhap_phong") = "Đã nhận chìa khóa"
            Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
            user.Run(Sub() f.cmdCheckIn.PerformClick())
            Assert.Equal({"2024-09-10 Đã nhận chìa khóa 1"}, Rows("SELECT Ngay_nhap_phong::date::text, Ghi_chu_nhap_phong, Dang_o_KTX FROM STU_DanhSachSinhVienKTX WHERE ID_sv = 3"))
            user.Run(Sub() f.cmdHuy_nhap_phong.PerformClick())
            ' Undoing the move-in empties Ngay_nhap_phong, which shows as nothing before the
            ' space, and sets Dang_o_KTX back to 0.
            Assert.Equal({" 0"}, Rows("SELECT Ngay_nhap_phong, Dang_o_KTX FROM STU_DanhSachSinhVienKTX WHERE ID_sv = 3"))
            Assert.Equal({"Bạn đã nhập phòng cho 1 học viên!", "Bạn có chắc chắn hủy nhập phòng cho học viên này không ?", "Bạn đã hủy nhập phòng cho 1 học viên!"}, user.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub QuanLySinhVienKTX_MovesOutTheTickedAndUndoesIt()
        Using f = TermList()
            f.grvDanhSach.GetDataRow(0)("Chon") = True
            Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
            user.Run(Sub() f.cmdOut.PerformClick())
            ' Moving An out stamps the form's date and clears Dang_o_KTX. Undoing it empties the
            ' date and sets the flag back to 1.
            Assert.Equal({"2024-09-10 0"}, Rows("SELECT Ngay_tra_phong::date::text, Dang_o_KTX FROM STU_DanhSachSinhVienKTX WHERE ID_sv = 1"))
            user.Run(Sub() f.cmdHuy_tra_phong.PerformClick())
            Assert.Equal({" 1"}, Rows("SELECT Ngay_tra_phong, Dang_o_KTX FROM STU_DanhSachSinhVienKTX WHERE ID_sv = 1"))
            Assert.Equal("Bạn đã hủy trả phòng cho 1 học viên!", user.Messages.Last())
        End Using
    End Sub

    <Fact>
    Public Sub QuanLySinhVienKTX_MovesTheTickedToTheRoomChosen()
        Using f = TermList()
            f.grvDanhSach.GetDataRow(0)("Chon") = True
            f.cmbToa_nha.SelectedValue = 2
            ' KTX B has only room 201, so choosing the building puts it in the room combo. Its ID,
            ' 3, is what An's row must hold after the move.
            Assert.Equal("201", f.cmbPhong_ktx.Text)
            Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
            user.Run(Sub() f.cmdEdit.PerformClick())
            Assert.Equal({"Bạn có chắc chắn chuyển học viên đến phòng 201, tòa nhà KTX B không?", "Bạn đã chuyển phòng cho 1 học viên thành công!"}, user.Messages)
            Assert.Equal(3, TestDb.Scalar("SELECT ID_phong_ktx FROM STU_DanhSachSinhVienKTX WHERE ID_sv = 1"))
        End Using
    End Sub

    ' ---- frmCapNhatSoDien_Nuoc: the meter readings ------------------------------------------------

    <Fact>
    Public Sub CapNhatSoDienNuoc_SavesTheMonthsReadingsAndPrintsTheTermsUse()
        Rooms()
        ' Rooms does not reset STU_DienNuocKTX, so the table is emptied here for the row count
        ' below.
        Connect.Execute("TRUNCATE STU_DienNuocKTX")
        Using f As New frmCapNhatSoDien_Nuoc
            f.Show()
            f.cmbNam_hoc.SelectedValue = 2024
            f.cmbHoc_ky.SelectedValue = 1
            Assert.Equal(3, f.grvPhong.RowCount)
            Dim user As New UserAtScreen
            ' Two months of readings for the first room: electricity 120 then 150.5, water 10 then
            ' 14.
            For Each m In {({"1", "120", "10"}), ({"2", "150.5", "14"})}
                f.cmbThang_nhap.Text = m(0)
                f.grvPhong.GetDataRow(0)("Chi_so_dien") = CDbl(m(1))
                f.grvPhong.GetDataRow(0)("Chi_so_nuoc") = CInt(m(2))
                user.Run(Sub() f.cmdThem.PerformClick())
            Next
            ' The cell is edited through the DataGridView inside grcDanhSach and its editing
            ' control, as typing would. That edit is what must tick Chon on the room's row.
            Dim cells = f.grcDanhSach.Controls.OfType(Of DataGridView)().First()
            cells.CurrentCell = cells.Rows(0).Cells("colChi_so_dien")
            cells.BeginEdit(True)
            cells.EditingControl.Text = "155.5"
            cells.EndEdit()
            Assert.True(CBool(f.grvPhong.GetDataRow(0)("Chon")))
            user.Run(Sub() f.cmdThem.PerformClick())
            f.cbChon_tat_ca.Checked = True
            Assert.True(Enumerable.Range(0, 3).All(Function(i) CBool(f.grvPhong.GetDataRow(i)("Chon"))))
            user.Run(Sub() f.cmbInTienDienNuoc.PerformClick())
            Assert.Equal(Enumerable.Repeat("Cập nhật giá phòng thành công", 3), user.Messages)
            ' Six rows after three saves, matching three rooms times two months.
            Assert.Equal(6L, TestDb.Scalar("SELECT count(*) FROM STU_DienNuocKTX"))
            ' The month 2 line for room 101 carries the corrected reading 155.5 and its use 155.5
            ' − 120 = 35.5, then water 14 and its use 14 − 10 = 4.
            Assert.Contains("KTX A | 101 | 2 | 155.5 | 35.5 | 14 | 4", user.Reports(0))
        End Using
    End Sub

    ' ---- frmImportNoiNgoaiTru: importing stays from Excel --------------------------------------

    ''' <summary>Writes the rows under the header of the workbook's first sheet.</summary>
    Private Shared Sub AddRows(ByVal file As String, ByVal ParamArray rows As String()())
        Dim book As NPOI.SS.UserModel.IWorkbook
        ' The whole workbook is read into memory and the stream is closed. This allows the file to
        ' be reopened below with Create, which truncates it and writes the new book over it.
        Using s As New IO.FileStream(file, IO.FileMode.Open)
            book = New NPOI.XSSF.UserModel.XSSFWorkbook(s)
        End Using
        For Each r In rows
            ' Each row is appended after the current last row, so rows land under the template's
            ' header in the order given. Every cell is written as text, dates included.
            Dim row = book.GetSheetAt(0).CreateRow(book.GetSheetAt(0).LastRowNum + 1)
            For c As Integer = 0 To r.Length - 1
                row.CreateCell(c).SetCellValue(r(c))
            Next
        Next
        Using s As New IO.FileStream(file, IO.FileMode.Create)
            book.Write(s)
        End Using
    End Sub

    <Fact>
    Public Sub ImportNoiNgoaiTru_GivesTheTemplateAndImportsTheDormitoryStaysFilledIn()
        Students()
        Using f As New frmImportNoiNgoaiTru
            f.Show()
            ' The template is saved to this file, and AddRows then opens the same file to fill it.
            Dim user As New UserAtScreen With {.FileName = TempFile(".xlsx")}
            user.Run(Sub() f.btnTaiFileNoiTru.PerformClick())
            ' SV09 matches no student and must end up among the error rows. SV01's row names room
            ' 201.
            AddRows(user.FileName, {"SV01", "201", "09/01/2024", "Đầu năm"}, {"SV09", "101", "", ""})
            user.Run(Sub() f.btnImport.PerformClick())
            f.cmbChonFile.SelectedIndex = 0
            user.Run(Sub() f.btnDong_bo.PerformClick())
            Assert.Equal("Phát hiện có dữ liệu lỗi, nhấn Yes để tải về dữ liệu lỗi", user.Messages.Last())
            ' Only SV01's row is imported: room 201 becomes ID_phong_ktx 3, with Lan_chuyen 1 and
            ' Trang_thai 1, and 09/01/2024 becomes 1 September 2024.
            Assert.Equal({"1 2024-09-01 3 1 1 Đầu năm"}, Rows("SELECT ID_sv, Tu_ngay::date::text, ID_phong_ktx, Lan_chuyen, Trang_thai, Ghi_chu FROM STU_NoiNgoaiTru"))
        End Using
    End Sub

    ''' <summary>Đống Đa and Láng Hạ stand in two provinces; the sheet names the ones in Hà Nội.</summary>
    <Fact>
    Public Sub ImportNoiNgoaiTru_ImportsTheOffCampusStaysAndGivesTheRowsThatClashInAFile()
        Students()
        TestDb.Reset("STU_Tinh", "STU_Huyen", "STU_Xa")
        ' Each province has a district named Đống Đa, and each of those a ward named Láng Hạ. The
        ' sheet's names resolve correctly only if the lookup follows the province, giving IDs 2, 2
        ' and 2.
        Connect.Execute("INSERT INTO STU_Tinh (Ten_tinh) VALUES ('Nam Định'), ('Hà Nội'); INSERT INTO STU_Huyen (Ten_huyen, ID_tinh) VALUES ('Đống Đa', 1), ('Đống Đa', 2); " &
                        "INSERT INTO STU_Xa (Xa_phuong_tt, ID_huyen) VALUES ('Láng Hạ', 1), ('Láng Hạ', 2)")
        ' An already has a stay from 1 September 2024, which is what the sheet's SV01 row clashes
        ' with.
        Connect.Execute("INSERT INTO STU_NoiNgoaiTru (ID_sv, Tu_ngay, ID_phong_ktx, Trang_thai) VALUES (1, '2024-09-01', 1, 1)")
        Using f As New frmImportNoiNgoaiTru
            f.Show()
            Dim user As New UserAtScreen With {.FileName = TempFile(".xlsx"), .Answer = DialogResult.Yes}
            user.Run(Sub() f.btnTaiFileNgoaiTru.PerformClick())
            AddRows(user.FileName, {"SV02", "0912345678", "09/15/2024", "12 Láng Hạ", "Ngô Văn Hộ", "Hà Nội", "Đống Đa", "Láng Hạ", "0243456789", ""},
                    {"SV01", "", "08/01/2024", "5 Kim Mã", "", "", "", "", "", ""})
            user.Run(Sub() f.btnMoFileNgoaiTru.PerformClick())
            f.cmbChonFileNgoaiTru.SelectedIndex = 0
            Dim loi As String = TempFile(".xlsx")
            ' FileName is switched before syncing so the file of clashing rows is written to loi
            ' rather than over the template.
            user.FileName = loi
            user.Run(Sub() f.btnDong_bo_ngoai_tru.PerformClick())
            ' An off-campus stay is stored with Trang_thai 0 and ID_phong_ktx 0.
            Assert.Equal({"2 2024-09-15 1 0 0 12 Láng Hạ Ngô Văn Hộ 0243456789 2 2 2"},
                         Rows("SELECT ID_sv, Tu_ngay::date::text, Lan_chuyen, Trang_thai, ID_phong_ktx, Dia_chi, Ten_chu_ho, Dien_thoai_chu_ho, ID_tinh, ID_huyen, ID_xa FROM STU_NoiNgoaiTru WHERE ID_sv = 2"))
            ' The sheet's second column goes to the student's own phone in STU_HoSoSinhVien, not
            ' to the stay.
            Assert.Equal("0912345678", TestDb.Scalar("SELECT Dienthoai_canhan FROM STU_HoSoSinhVien WHERE ID_sv = 2"))
            Assert.Equal("SV01", Cell(loi, 1, 0))
            ' The clashing SV01 row is written to the error file with its reason in column 10.
            Assert.Equal("Sinh viên đã tồn tại nội ngoại trú trong ngày này", Cell(loi, 1, 10))
        End Using
    End Sub

    ' ---- lorlaVia_NgoaiTruXemQuaTrinh and lorlaVia_NgoaiTruSua: a student's stays off campus -------

    ''' <summary>Bình's stays: at 5 Kim Mã until 31 August 2024, at 12 Láng Hạ since 1 September 2024.</summary>
    Private Shared Sub BinhsStays()
        Students()
        TestDb.Reset("STU_Phuong")
        Connect.Execute("INSERT INTO STU_Phuong (Ten_phuong) VALUES ('Láng Hạ'), ('Kim Mã')")
        ' Bình's first stay is closed on 31 August 2024, and the open one has ward 1, Láng Hạ.
        Connect.Execute("INSERT INTO STU_NoiNgoaiTru (ID_sv, Tu_ngay, Den_ngay, Lan_chuyen, Dia_chi, ID_phuong, Ten_chu_ho) VALUES " &
                        "(2, '2024-01-10', '2024-08-31', 1, '5 Kim Mã', 2, 'Đỗ Văn Hòa'), (2, '2024-09-01', NULL, 2, '12 Láng Hạ', 1, 'Ngô Văn Hộ')")
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_NgoaiTruXemQuaTrinh))
    End Sub

    <Fact>
    Public Sub NgoaiTru_EditsTheStayChosenInTheStudentsHistory()
        BinhsStays()
        Dim user As New UserAtScreen
        ' The two AtDialog calls nest. The inner action opens the history dialog modally, its fill
        ' clicks cmdEdit, and the edit dialog this opens is filled by the outer AtDialog's timer,
        ' which keeps ticking inside the nested modal loop.
        AtDialog(Of lorlaVia_NgoaiTruSua)(
            Sub(d)
                Assert.Equal("Họ và Tên : Trần Thị Bình", d.lblTen.Text)
                ' The edit dialog opens on the open stay, the first row of the history.
                Assert.Equal({"12 Láng Hạ", "Láng Hạ"}, {d.txtDia_chi.Text, d.cmbID_phuong.Text})
                ' The phone box lets a digit through and turns a letter away.
                Assert.Equal({False, True}, {Refuses(d.txtDien_thoai, "5"c), Refuses(d.txtDien_thoai, "a"c)})
                d.txtDia_chi.Text = ""
                ' Saving with an empty address must give only the address message and keep the
                ' dialog open for the corrected values below.
                user.Run(Sub() d.cmdSave.PerformClick())
                d.txtDia_chi.Text = "14 Láng Hạ"
                d.dtmDen_ngay.Value = #6/30/2025#
                ' The end date is kept only once Checked is set, so it is set after the value.
                d.dtmDen_ngay.Checked = True
                d.cmdSave.PerformClick()
            End Sub,
            Sub() AtDialog(Of lorlaVia_NgoaiTruXemQuaTrinh)(
                Sub(x)
                    ' The history lists the latest stay first.
                    Assert.Equal({"12 Láng Hạ", "5 Kim Mã"}, x.grdThongTinNgoaiTru.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Dia_chi").Value))
                    user.Run(Sub() x.cmdEdit.PerformClick())
                    ' The history row shows the new address as soon as the edit dialog closes,
                    ' without reopening the history.
                    Assert.Equal("14 Láng Hạ", x.grdThongTinNgoaiTru.Rows(0).Cells("Dia_chi").Value)
                    x.cmdClose.PerformClick()
                End Sub,
                Sub() Call New lorlaVia_NgoaiTruXemQuaTrinh().ShowDialog("2", "Trần Thị Bình")))
        Assert.Equal({"Bạn nhập địa chỉ !", "Đã cập nhật thành công!"}, user.Messages)
        ' Only the stay from 1 September 2024 changes. Its ward stays 1.
        Assert.Equal({"14 Láng Hạ 2025-06-30 1"}, Rows("SELECT Dia_chi, Den_ngay::date::text, ID_phuong FROM STU_NoiNgoaiTru WHERE Tu_ngay = '2024-09-01'"))
    End Sub

    <Fact>
    Public Sub NgoaiTru_DeletesTheStayChosenAndMarksTheLatestLeft()
        BinhsStays()
        Dim user As New UserAtScreen
        AtDialog(Of lorlaVia_NgoaiTruXemQuaTrinh)(
            Sub(x)
                ' Row 0, the latest stay, is the one deleted.
                user.Run(Sub() x.cmdDelete.PerformClick())
                Assert.Equal(1, x.grdThongTinNgoaiTru.Rows.Count)
                x.cmdClose.PerformClick()
            End Sub,
            Sub() Call New lorlaVia_NgoaiTruXemQuaTrinh().ShowDialog("2", "Trần Thị Bình"))
        Assert.Equal({"Bạn có muốn xóa không?", "Đã xóa thành công!"}, user.Messages)
        ' The earlier stay is the only one left, and it has Trang_thai 1.
        Assert.Equal({"2024-01-10 1"}, Rows("SELECT Tu_ngay::date::text, Trang_thai FROM STU_NoiNgoaiTru"))
    End Sub

    ' ---- lorlaVia_ChonTinhHuyenXa: the off-campus list by place ---------------------------------------

    <Fact>
    Public Sub ChonTinhHuyenXa_PrintsTheProgrammesStudentsOffCampusInThePlaceChosen()
        Students()
        TestDb.Reset("STU_He", "STU_Tinh", "STU_Huyen", "STU_Xa")
        Connect.Execute("INSERT INTO STU_He (ID_he, Ten_he) VALUES (1, 'Chính quy'); INSERT INTO STU_Tinh (ID_tinh, Ten_tinh) VALUES (1, 'Nam Định'), (37, 'Hà Nội'); " &
                        "INSERT INTO STU_Huyen (ID_huyen, Ten_huyen, ID_tinh) VALUES (137, 'Đống Đa', 37), (138, 'Ba Đình', 37); " &
                        "INSERT INTO STU_Xa (ID_xa, Xa_phuong_tt, ID_huyen) VALUES (1150133, 'Láng Hạ', 137)")
        ' An matches the place but has room 1, so he is left out of every list. Bình is in Láng Hạ
        ' of Đống Đa. Cường is in Ba Đình with no ward, so he appears only once the district
        ' filter is cleared.
        Connect.Execute("INSERT INTO STU_NoiNgoaiTru (ID_sv, Tu_ngay, ID_phong_ktx, ID_tinh, ID_huyen, ID_xa, Dia_chi, Ten_chu_ho, Dien_thoai) VALUES " &
                        "(1, '2024-09-01', 1, 37, 137, 1150133, '', '', ''), (2, '2024-09-01', 0, 37, 137, 1150133, '12 Láng Hạ', 'Ngô Văn Hộ', '0912345678'), " &
                        "(3, '2024-09-01', 0, 37, 138, 0, '3 Kim Mã', 'Đỗ Văn Hòa', '')")
        ' Argument 1 gives the programme whose name, Chính quy, appears in the report title.
        Using f As New lorlaVia_ChonTinhHuyenXa(1)
            f.Show()
            ' The form opens on Hà Nội, Đống Đa and Láng Hạ, and the first report lists only Bình.
            Assert.Equal({"Hà Nội", "Đống Đa", "Láng Hạ"}, {f.cbxTinh.Text, f.cbxHuyen.Text, f.cbxXa.Text})
            Dim user As New UserAtScreen
            user.Run(Sub() f.Button1.PerformClick())
            Assert.Equal({"DANH SÁCH SINH VIÊN NGOẠI TRÚ HỆ CHÍNH QUY", " TRONG TỈNH HÀ NỘI HUYỆN ĐỐNG ĐA LÁNG HẠ",
                          "STT | Mã SV | Họ tên | Ngày sinh | Lớp | Địa chỉ | Chủ hộ | Điện thoại", "1 | SV02 | Trần Thị Bình | 06/05/2004 | K60A | 12 Láng Hạ | Ngô Văn Hộ | 0912345678"},
                         user.Reports(0).Split({vbCrLf}, StringSplitOptions.None))
            ' Delete on the ward combo clears only the ward. Delete on the district then clears
            ' the district, leaving the province alone.
            Press(f.cbxXa, Keys.Delete)
            Assert.Equal({"Đống Đa", ""}, {f.cbxHuyen.Text, f.cbxXa.Text})
            Press(f.cbxHuyen, Keys.Delete)
            user.Run(Sub() f.Button1.PerformClick())
            ' Skip(1) drops the title line. With only the province left, the list holds Bình and
            ' Cường, and Cường's empty phone leaves the line ending after the last separator.
            Assert.Equal({" TRONG TỈNH HÀ NỘI", "STT | Mã SV | Họ tên | Ngày sinh | Lớp | Địa chỉ | Chủ hộ | Điện thoại",
                          "1 | SV02 | Trần Thị Bình | 06/05/2004 | K60A | 12 Láng Hạ | Ngô Văn Hộ | 0912345678", "2 | SV03 | Lê Văn Cường | 08/07/2004 | K60A | 3 Kim Mã | Đỗ Văn Hòa | "},
                         user.Reports(1).Split({vbCrLf}, StringSplitOptions.None).Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub ImportNoiNgoaiTru_MovesAStudentWithAStayIntoTheRoomOfTheSheet()
        Students()
        ' An has an open stay in room 1 from 1 September 2024, and the sheet moves him to 201.
        Connect.Execute("INSERT INTO STU_NoiNgoaiTru (ID_sv, Tu_ngay, ID_phong_ktx, Trang_thai) VALUES (1, '2024-09-01', 1, 1)")
        Using f As New frmImportNoiNgoaiTru
            f.Show()
            Dim user As New UserAtScreen With {.FileName = TempFile(".xlsx")}
            user.Run(Sub() f.btnTaiFileNoiTru.PerformClick())
            AddRows(user.FileName, {"SV01", "201", "01/15/2025", ""})
            user.Run(Sub() f.btnImport.PerformClick())
            f.cmbChonFile.SelectedIndex = 0
            user.Run(Sub() f.btnDong_bo.PerformClick())
            Assert.Equal("Thành công", user.Messages.Last())
        End Using
        ' The old stay is closed on the sheet's date, 15 January 2025. A new open stay in room 3
        ' starts that day with Lan_chuyen 2.
        Assert.Equal({"2024-09-01 2025-01-15 1 1", "2025-01-15  3 2"}, Rows("SELECT Tu_ngay::date::text, Den_ngay::date::text, ID_phong_ktx, Lan_chuyen FROM STU_NoiNgoaiTru ORDER BY Tu_ngay"))
    End Sub

    <Fact>
    Public Sub ImportNoiNgoaiTru_MovesAStudentWithStaysOffCampusToTheAddressOfTheSheet()
        Students()
        Connect.Execute("INSERT INTO STU_NoiNgoaiTru (ID_sv, Tu_ngay, Den_ngay, Lan_chuyen, Dia_chi, Ten_chu_ho) VALUES " &
                        "(2, '2024-01-10', '2024-08-31', 1, '5 Kim Mã', 'Đỗ Văn Hòa'), (2, '2024-09-01', NULL, 2, '12 Láng Hạ', 'Ngô Văn Hộ')")
        Using f As New frmImportNoiNgoaiTru
            f.Show()
            Dim user As New UserAtScreen With {.FileName = TempFile(".xlsx")}
            user.Run(Sub() f.btnTaiFileNgoaiTru.PerformClick())
            ' Only the address and household head are given. The student, the date and these two
            ' fields must be enough to open a new stay.
            AddRows(user.FileName, {"SV02", "", "02/01/2025", "3 Kim Liên", "Phan Văn Tú", "", "", "", "", ""})
            user.Run(Sub() f.btnMoFileNgoaiTru.PerformClick())
            f.cmbChonFileNgoaiTru.SelectedIndex = 0
            user.Run(Sub() f.btnDong_bo_ngoai_tru.PerformClick())
            Assert.Equal("Thành công", user.Messages.Last())
        End Using
        ' Bình's open stay is closed on 1 February 2025 and a third stay opens that day. The
        ' closed first stay is untouched.
        Assert.Equal({"2024-01-10 2024-08-31 5 Kim Mã Đỗ Văn Hòa", "2024-09-01 2025-02-01 12 Láng Hạ Ngô Văn Hộ", "2025-02-01  3 Kim Liên Phan Văn Tú"},
                     Rows("SELECT Tu_ngay::date::text, Den_ngay::date::text, Dia_chi, Ten_chu_ho FROM STU_NoiNgoaiTru ORDER BY Tu_ngay"))
    End Sub

    <Fact>
    Public Sub DanhSachPhongHoc_EditRefusesANumberTakenOnTheFloor()
        Rooms()
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_DanhSach_PhongHoc))
        Using f As New lorlaVia_DanhSach_PhongHoc
            f.Show()
            ' Row 1 of the full list is room 102. The first number tried, 101, is taken on the
            ' same floor.
            FocusRow(f.grcDanhSach, 1)
            Dim numbers As New Queue(Of String)({"101", "103"})
            Dim user As New UserAtScreen
            AtDialog(Of lorlaVia_PhongHoc)(Sub(d)
                                               d.txtSo_phong_ktx.Text = numbers.Dequeue()
                                               d.cmdSave.PerformClick()
                                           End Sub, Sub() user.Run(Sub() f.cmdEdit.PerformClick()))
            ' The edit refusal has its own text, different from the add's. After it, the dialog's
            ' second opening saves 103.
            Assert.Equal({"Mã Bộ môn này đã tồn tại !", "Đã cập nhật thành công !"}, user.Messages)
            Assert.Equal({"101", "103", "201"}, Rows("SELECT So_phong_ktx FROM STU_PhongKyTucXa ORDER BY 1"))
        End Using
    End Sub

    <Fact>
    Public Sub QuanLySinhVienKTX_ListsEachBuildingAndFloorOnce()
        Using f = TermList()
            ' KTX A has two rooms, yet each building must appear only once.
            Assert.Equal({"KTX A", "KTX B"}, f.cmbToa_nha.Items.Cast(Of DataRowView).Select(Function(r) r("Ten_nha")))
            ' Rooms 101 and 102 share building and floor, so the floor combo must hold one entry,
            ' not one per room.
            Assert.Equal(1, f.cmbTang.Items.Count)
        End Using
    End Sub
End Class
