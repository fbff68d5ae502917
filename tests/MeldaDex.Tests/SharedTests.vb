' Tests for the shared class tree and for the Delete key on combo boxes. Classes seeds programmes,
' a faculty, majors and five classes, and Tree hosts a TreeViewLop on a shown form that each test
' later disposes through FindForm. The second tree test switches to user gv1 and switches back to
' admin in Finally, so the tests after it run as admin again. The Delete test works through three
' screens in turn and then checks the reports and messages that UserAtScreen collected.
Imports MeldaDex

''' <summary>The pieces the screens share: the user's class tree, the Delete key on a combo.</summary>
Public Class SharedTests

    ''' <summary>Two programmes, cohorts and majors; K60B has left school.</summary>
    Private Shared Sub Classes()
        TestDb.Reset("STU_DanhSach", "STU_HoSoSinhVien", "STU_Lop", "STU_He", "STU_Khoa", "STU_ChuyenNganh", "SYS_NguoiDung_Lop")
        Connect.Execute("INSERT INTO STU_He (Ten_he) VALUES ('Chính quy'), ('Liên thông')")
        Connect.Execute("INSERT INTO STU_Khoa (Ten_khoa) VALUES ('Kinh tế')")
        Connect.Execute("INSERT INTO STU_ChuyenNganh (Chuyen_nganh) VALUES ('Kế toán'), ('Tài chính')")
        ' Classes take ID_lop 1 to 5 in this order, which the tree assertions rely on. Only K60B
        ' has Ra_truong 1.
        Connect.Execute("INSERT INTO STU_Lop (Ten_lop, ID_he, ID_khoa, ID_chuyen_nganh, Khoa_hoc, Nien_khoa, ID_dt, Ra_truong) VALUES " &
                        "('K60A', 1, 1, 1, 60, '2019-2023', 5, 0), ('K60B', 1, 1, 1, 60, '2019-2023', 5, 1), " &
                        "('K60C', 1, 1, 2, 60, '2019-2023', 6, 0), ('K61A', 1, 1, 1, 61, '2020-2024', 7, 0), ('LT1', 2, 1, 1, 61, '2020-2022', 8, 0)")
    End Sub

    Private Shared Function Tree() As TreeViewLop
        Dim f As New Form
        Dim t As New TreeViewLop
        f.Controls.Add(t)
        ' The tree is shown on a throwaway form; the caller disposes that form, not the tree.
        f.Show()
        Return t
    End Function

    <Fact>
    Public Sub TreeViewLop_ShowsTheUsersClassesStudyingByProgrammeCohortAndMajor()
        Classes()
        Program.LoadUser("admin")
        Dim t = Tree()
        Dim selected As Integer = 0
        AddHandler t.TreeNodeSelected_, Sub() selected += 1
        t.HienThi_ESSTreeView()
        Dim nodes = t.trvLop.Nodes
        Assert.Equal({"Hệ: Chính quy", "Hệ: Liên thông"}, nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal({"Khoá: 60", "Khoá: 61"}, nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal({"C.Ngành: Kế toán", "C.Ngành: Tài chính"}, nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' Khoá 60 under Kế toán lists only K60A, because K60B, the other class there, has left
        ' school.
        Assert.Equal({"K60A"}, nodes(0).Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

        t.trvLop.SelectedNode = nodes(0).Nodes(0)
        ' Selecting the cohort node gives every remaining class under it: K60A (1) and K60C (3),
        ' with K60B (2) left out.
        Assert.Equal({1, 3}, t.ID_lop_list.Split(","c).Select(Function(s) CInt(s)))
        t.trvLop.SelectedNode = nodes(0).Nodes(0).Nodes(1).Nodes(0)
        Assert.Equal("3", t.ID_lop_list)
        Assert.Equal("K60C", t.Ten_lop)
        Assert.Equal("Kinh tế", t.Ten_khoa)
        Assert.Equal("2019-2023", t.Nien_khoa)
        Assert.Equal("Hệ: Chính quy, Khoá: 60, C.Ngành: Tài chính, Lớp: K60C", t.Tieu_de)
        ' The handler counts the two SelectedNode assignments above.
        Assert.Equal(2, selected)
        t.FindForm().Dispose()
    End Sub

    <Fact>
    Public Sub TreeViewLop_ShowsOnlyTheClassesGivenToAUserWithoutAllClasses()
        Classes()
        Connect.Execute("INSERT INTO SYS_NguoiDung (UserName, FullName) VALUES ('gv1', 'Giáo viên')")
        ' gv1 is given only class 4, K61A, so the tree holds one programme branch that leads down
        ' to that class.
        Connect.Execute("INSERT INTO SYS_NguoiDung_Lop (UserID, ID_lop) SELECT UserID, 4 FROM SYS_NguoiDung WHERE UserName = 'gv1'")
        Try
            Program.LoadUser("gv1")
            Dim t = Tree()
            t.HienThi_ESSTreeView()
            Assert.Equal(1, t.trvLop.Nodes.Count)
            Assert.Equal("K61A", t.trvLop.Nodes(0).Nodes(0).Nodes(0).Nodes(0).Text)
            t.FindForm().Dispose()
        Finally
            ' The cleanup sits in Finally, so a failed assertion still removes gv1 and restores
            ' admin for the other tests.
            Connect.Execute("DELETE FROM SYS_NguoiDung_Lop; DELETE FROM SYS_NguoiDung WHERE UserName = 'gv1'")
            Program.LoadUser("admin")
        End Try
    End Sub

    ''' <summary>Presses Delete on the combo as the keyboard does: focused, down then up, the form first where KeyPreview is on.</summary>
    Private Shared Sub PressDelete(ByVal c As ComboBox)
        c.Focus()
        ' &H100 and &H101 are the Windows WM_KEYDOWN and WM_KEYUP messages, sent in that order as
        ' a real key press would send them.
        For Each msg As Integer In {&H100, &H101}
            GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {Message.Create(c.Handle, msg, New IntPtr(Keys.Delete), IntPtr.Zero)})
        Next
    End Sub

    <Fact>
    Public Sub DeleteKey_EmptiesTheChosenCombosOfThreeScreensAndTheirPrintsAreUnfiltered()
        Classes()
        TestDb.Reset("STU_Tinh", "STU_Huyen", "STU_Xa", "ACC_LoaiThuChi")
        Connect.Execute("INSERT INTO STU_Tinh (ID_tinh, Ten_tinh) VALUES (1, 'Nam Định'), (37, 'Hà Nội'); INSERT INTO STU_Huyen (ID_huyen, Ten_huyen, ID_tinh) VALUES (137, 'Đống Đa', 37), (138, 'Ba Đình', 37);" &
                        "INSERT INTO STU_Xa (ID_xa, Xa_phuong_tt, ID_huyen) VALUES (1, 'Láng Hạ', 137), (2, 'Kim Liên', 137); INSERT INTO ACC_LoaiThuChi (Ten_thu_chi) VALUES ('Học phí'), ('Bảo hiểm y tế')")
        Dim user As New UserAtScreen
        Using f As New lorlaVia_ChonTinhHuyenXa(1)
            f.Show()
            f.cbxXa.SelectedIndex = 1
            PressDelete(f.cbxXa)
            ' Delete on the commune empties only the commune; the district keeps Đống Đa.
            Assert.Equal({"Đống Đa", ""}, {f.cbxHuyen.Text, f.cbxXa.Text})
            f.cbxHuyen.SelectedIndex = 1
            PressDelete(f.cbxHuyen)
            ' Delete on the district empties the district and the commune under it; the province
            ' keeps its value.
            Assert.Equal({"Hà Nội", "", ""}, {f.cbxTinh.Text, f.cbxHuyen.Text, f.cbxXa.Text})
            user.Run(Sub() f.Button1.PerformClick())
        End Using
        Using f As New lorlaVia_ThongKeSiSo_New
            f.Show()
            f.cbxHe.SelectedIndex = 1
            PressDelete(f.cbxHe)
            user.Run(Sub() f.btnInDanhSach.PerformClick())
        End Using
        Using f As New lorlaVia_TongHopCacKhoanNop_NhapHoc
            f.Show()
            f.cmbID_thu_chi.SelectedIndex = 1
            PressDelete(f.cmbID_thu_chi)
            Assert.Equal("", f.cmbID_thu_chi.Text)
        End Using
        ' Exactly one report came out of the three screens. Its first two lines name the programme
        ' and the province, and nothing of the emptied district or commune.
        Assert.Equal({"DANH SÁCH SINH VIÊN NGOẠI TRÚ HỆ CHÍNH QUY", " TRONG TỈNH HÀ NỘI"}, user.Reports.Single().Split({vbCrLf}, StringSplitOptions.None).Take(2))
        Assert.Equal({"Bạn phải chọn 1 trong các hình thức tổng hợp"}, user.Messages)
    End Sub
End Class
