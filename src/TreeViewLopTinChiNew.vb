' Lets a user pick a registration period, browse its credit courses and classes in a tree, and
' read the chosen course and class through read-only properties. HienThi_ESScontrol fills the
' system, semester, year and period combos, and only after that sets Loader, which gates both
' combo handlers. Changing system, semester or year narrows the period list. Changing the period
' loads courses into clsMonTC and rebuilds the tree with TreeView_Lop. Selecting a node looks
' details up in that same clsMonTC, stores them in the fields and raises TreeNodeSelected_.
Imports ESS.Objects
Imports ESS.Bussines
Public Class TreeViewLopTinChiNew
    Private mHoc_ky As Integer = 0
    Private mNam_hoc As String = ""
    Private mID_mon_tc As Integer = 0
    Private mID_mon As Integer = 0
    Private mTen_mon As String = ""
    Private mSo_tc As Integer = 0
    Private mID_lop_tc As Integer
    Private mTen_lop_tc As String = ""
    Private mPhong_hoc As String = ""
    ''' <summary>
    ''' Stays False until HienThi_ESScontrol has filled every combo, so combo events fired while
    ''' filling run no queries and build no tree.
    ''' </summary>
    Private Loader As Boolean = False
    ''' <summary>
    ''' Last highlighted node. It starts as a detached node, so the first selection's colour reset
    ''' touches nothing in the tree.
    ''' </summary>
    Private mNode As New TreeNode
    ''' <summary>
    ''' Stays Nothing until a period is chosen. Course and class nodes exist only after it is set,
    ''' so AfterSelect can rely on it.
    ''' </summary>
    Private clsMonTC As MonTinChi_Bussines

    ''' <summary>
    ''' Raised at the end of AfterSelect, after every field has been updated, so handlers can read
    ''' the properties directly.
    ''' </summary>
    Public Event TreeNodeSelected_()
    Public Sub HienThi_ESScontrol()
        Dim clsDM As New DanhMuc_Bussines


        ' The class list comes from the logged-in user, so the system combo only lists systems
        ' tied to that user's classes.
        Dim clsLop As New Lop_Bussines(gobjNguoiDung.dsID_lop, 0, 1, -1)
        Dim dtLop As New DataTable
        dtLop = clsLop.He_dao_tao()
        FillCombo(cmbID_he, dtLop)
        Add_Hocky(cmbHoc_ky)
        Add_Namhoc(cmbNam_hoc)

        Dim strSql As String = "SELECT Ky_dang_ky, N'Đợt '+convert(nvarchar,Dot)+N' (Học kỳ '+ convert(nvarchar,Hoc_ky)+N' năm học ' +Nam_hoc+')' FROM PLAN_HocKyDangKy"
        dtLop = clsDM.DanhMuc_Load(strSql)
        FillCombo(cmbKy_dang_ky, dtLop)
        ' Set last. Any SelectedValueChanged raised by the period combo while it is being filled
        ' exits early, so the tree stays empty until the user picks a period.
        Loader = True
    End Sub


    Private Sub trvLop_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvLop.AfterSelect
        If e.Node Is Nothing Then Return
        mNode.BackColor = trvLop.BackColor
        mNode = e.Node
        mNode.BackColor = Color.DeepSkyBlue
        e.Node.BackColor = Color.FromArgb(100, 0, 102, 204)
        ' On a course or class node the number of "#" parts in the tag decides which fields are
        ' refreshed; a system or faculty node clears the course and class.
        Dim strtemp() As String = If(e.Node.Level < 2, New String() {}, Split(e.Node.Tag, "#"))
        If strtemp.Length = 1 Then
            mID_mon_tc = CInt(strtemp(0))
            Dim i As Integer = clsMonTC.Tim_idx(mID_mon_tc)
            ' If the course is not found in clsMonTC, the previous ID_mon, Ten_mon and So_tc stay
            ' unchanged.
            If i >= 0 Then
                mID_mon = CType(clsMonTC.ESSMonTinChi(i), ESSMonHoc).ID_mon
                mTen_mon = CType(clsMonTC.ESSMonTinChi(i), ESSMonHoc).Ten_mon
                mSo_tc = CType(clsMonTC.ESSMonTinChi(i), ESSChuongTrinhDaoTaoChiTiet).So_hoc_trinh
            End If
            mID_lop_tc = 0
        ElseIf strtemp.Length = 2 Then
            mID_mon_tc = CInt(strtemp(0))
            Dim idx As Integer = clsMonTC.Tim_idx(mID_mon_tc)

            If idx >= 0 Then
                mID_mon = CType(clsMonTC.ESSMonTinChi(idx), ESSMonHoc).ID_mon
                mTen_mon = CType(clsMonTC.ESSMonTinChi(idx), ESSMonHoc).Ten_mon
                mSo_tc = CType(clsMonTC.ESSMonTinChi(idx), ESSChuongTrinhDaoTaoChiTiet).So_hoc_trinh
            End If
            mID_lop_tc = CInt(strtemp(1))
            If idx < 0 Then idx = 0
            Dim j As Integer = clsMonTC.ESSMonTinChi(idx).dsLopTinChi.Tim_idx(mID_lop_tc)
            ' When the class is not found (j < 0), the class name and room keep their earlier
            ' values.
            If j >= 0 Then mTen_lop_tc = clsMonTC.ESSMonTinChi(idx).dsLopTinChi.ESSLopTinChi(j).Ten_lop_tc
            If j >= 0 Then mPhong_hoc = clsMonTC.ESSMonTinChi(idx).dsLopTinChi.ESSLopTinChi(j).Ten_phong
        Else
            mID_mon_tc = 0
            mID_lop_tc = 0
        End If
        ' The semester and year are read from the combos at selection time, not from when the tree
        ' was loaded. No semester chosen gives 0.
        mHoc_ky = Val(cmbHoc_ky.Text)
        mNam_hoc = cmbNam_hoc.Text
        RaiseEvent TreeNodeSelected_()
    End Sub

    ''' <summary>
    ''' Handles all three filter combos. Only when system, semester and year are all non-blank is
    ''' the period list narrowed, to periods that have courses whose registration scope includes
    ''' that system. If any is blank, every period is listed again.
    ''' </summary>
    Private Sub cmbHoc_ky_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbNam_hoc.SelectedIndexChanged, cmbID_he.SelectedIndexChanged, cmbHoc_ky.SelectedIndexChanged
        Try
            If Loader Then
                Dim clsDM As New DanhMuc_Bussines
                Dim dt As New DataTable
                Dim strSQL As String
                If cmbID_he.Text.Trim <> "" And cmbHoc_ky.Text.Trim <> "" And cmbNam_hoc.Text.Trim <> "" Then
                    strSQL = "SELECT DISTINCT a.Ky_dang_ky, N'Đợt '+convert(nvarchar,Dot) AS Ten_dot_dk " +
                        "FROM PLAN_HocKyDangKy a INNER JOIN PLAN_MonTinChi b ON a.Ky_dang_ky=b.Ky_dang_ky INNER JOIN " +
                        "PLAN_PhamViDangKy_TC c ON b.ID_mon_tc=c.ID_mon_tc WHERE ID_he=" & cmbID_he.SelectedValue & " AND Hoc_ky=" & CInt(cmbHoc_ky.Text.Trim) & " AND Nam_hoc='" & cmbNam_hoc.Text.Trim.Replace("'", "''") & "'"
                Else
                    strSQL = "SELECT Ky_dang_ky, N'Đợt '+convert(nvarchar,Dot)+N' (Học kỳ '+ convert(nvarchar,Hoc_ky)+N' năm học ' +Nam_hoc+')' " +
                        "FROM PLAN_HocKyDangKy"
                End If

                dt = clsDM.DanhMuc_Load(strSQL)
                FillCombo(cmbKy_dang_ky, dt)
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmbKy_dang_ky_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbKy_dang_ky.SelectedValueChanged
        'Hiển thị tất cả các lớp của kỳ đăng ký được chọn
        If Not Loader Then Exit Sub
        Dim ky_dang_ky As Integer = 0
        ' A blank period text gives period 0.
        If cmbKy_dang_ky.Text.Trim <> "" Then ky_dang_ky = cmbKy_dang_ky.SelectedValue
        ' User names DAOTAO or ADMIN (in any case), a role with ID 1, or department ID 1 load
        ' every course of the period. Everyone else is limited to their own department and
        ' faculty.
        If gobjNguoiDung.UserName.ToUpper = "DAOTAO" Or gobjNguoiDung.UserName.ToUpper = "ADMIN" Or Kiem_tra_AdminUser() Or gobjNguoiDung.ID_phong = 1 Then

            clsMonTC = New MonTinChi_Bussines(ky_dang_ky)
        Else
            clsMonTC = New MonTinChi_Bussines(ky_dang_ky, gobjNguoiDung.ID_Bomon, gobjNguoiDung.ID_khoa, "")
        End If

        Dim dt As DataTable = clsMonTC.DanhSachMonLopTinChi()
        ' The tree is cleared and rebuilt, so any earlier selection and highlight are lost.
        TreeView_Lop(trvLop, dt, False)
    End Sub

    ''' <summary>
    ''' Returns True at the first role whose ID is 1. An empty role list returns False.
    ''' </summary>
    Private Function Kiem_tra_AdminUser() As Boolean
        For z As Integer = 0 To gobjNguoiDung.ESSVaiTro.Count - 1
            If gobjNguoiDung.ESSVaiTro.ESSVaiTro(z).ID_vai_tro = 1 Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Grouping compares each row only with the row before it, so rows must arrive ordered by
    ''' ID_he, then ID_khoa, then Ky_hieu_lop_tc. Otherwise a group shows up as duplicate nodes. For
    ''' example, rows (1,5,A), (1,5,A), (1,5,B) give one system node, one faculty node, course A
    ''' with two classes and course B with one.
    ''' </summary>
    Private Sub TreeView_Lop(ByVal trvLop As System.Windows.Forms.TreeView, ByVal dtLop As DataTable, Optional ByVal ExpanAll As Boolean = False)
        trvLop.Nodes.Clear()
        Dim drLoc As DataRow
        Dim ID_he_old As Integer = 0
        Dim ID_khoa_old As Integer = -1
        Dim Ky_hieu_lop_tc_old As String = ""

        Dim idx_he As Integer = -1
        Dim idx_khoa As Integer = -1
        Dim idx_lop As Integer = -1
        Dim idx_lop_tc As Integer = -1
        Dim bNew As Boolean = False
        Dim NodeSave As TreeNode = Nothing
        For Each drLoc In dtLop.Rows

            ' A new system resets the faculty index and the previous faculty, so the first row of
            ' the next system always opens a new faculty node.
            If ID_he_old = drLoc("ID_he") Then GoTo Check_ID_khoa_old
            idx_he += 1
            trvLop.Nodes.Add("Hệ: " & drLoc("Ten_he"))
            trvLop.Nodes(idx_he).Tag = drLoc("ID_he")
            trvLop.Nodes(idx_he).ImageIndex = 0
            trvLop.Nodes(idx_he).SelectedImageIndex = 1
            idx_khoa = -1
            ID_khoa_old = -1

Check_ID_khoa_old:

            If ID_khoa_old = drLoc("ID_khoa") Then GoTo Check_Ky_hieu_lop_tc_old
            idx_khoa += 1
            trvLop.Nodes(idx_he).Nodes.Add("Khoa: " & drLoc("Ten_khoa"))
            trvLop.Nodes(idx_he).Nodes(idx_khoa).Tag = drLoc("ID_he") & "#" & drLoc("ID_khoa")
            trvLop.Nodes(idx_he).Nodes(idx_khoa).ImageIndex = 2
            trvLop.Nodes(idx_he).Nodes(idx_khoa).SelectedImageIndex = 3
            idx_lop = -1

            Ky_hieu_lop_tc_old = ""

Check_Ky_hieu_lop_tc_old:
            ' Course nodes are grouped by Ky_hieu_lop_tc, not by ID_mon_tc. The node's tag takes
            ' the ID_mon_tc of the first row in the group, while each class tag below uses its own
            ' row's ID_mon_tc.
            If Ky_hieu_lop_tc_old = drLoc("Ky_hieu_lop_tc") Then GoTo Add_Lop
            idx_lop += 1
            trvLop.Nodes(idx_he).Nodes(idx_khoa).Nodes.Add(drLoc("Ten_mon").ToString & "(" & drLoc("Ky_hieu_lop_tc").ToString & ")")
            trvLop.Nodes(idx_he).Nodes(idx_khoa).Nodes(idx_lop).Tag = drLoc("ID_mon_tc").ToString
            trvLop.Nodes(idx_he).Nodes(idx_khoa).Nodes(idx_lop).ImageIndex = 4
            trvLop.Nodes(idx_he).Nodes(idx_khoa).Nodes(idx_lop).SelectedImageIndex = 5
            idx_lop_tc = 0
            Ky_hieu_lop_tc_old = ""
Add_Lop:
            ' Every row adds exactly one class node under the current course. idx_lop_tc counts
            ' the class nodes added so far to address the new one.
            trvLop.Nodes(idx_he).Nodes(idx_khoa).Nodes(idx_lop).Nodes.Add("Lớp: " & drLoc("Ten_lop_tc").ToString)
            trvLop.Nodes(idx_he).Nodes(idx_khoa).Nodes(idx_lop).Nodes(idx_lop_tc).Tag = drLoc("ID_mon_tc").ToString & "#" & drLoc("ID_lop_tc").ToString
            trvLop.Nodes(idx_he).Nodes(idx_khoa).Nodes(idx_lop).Nodes(idx_lop_tc).ImageIndex = 6
            trvLop.Nodes(idx_he).Nodes(idx_khoa).Nodes(idx_lop).Nodes(idx_lop_tc).SelectedImageIndex = 7
            idx_lop_tc += 1
            ' Remember this row's keys so the next row can tell whether it starts a new system,
            ' faculty or course.
            ID_he_old = CInt(drLoc("ID_he"))
            ID_khoa_old = CInt(drLoc("ID_khoa"))
            Ky_hieu_lop_tc_old = CStr(drLoc("Ky_hieu_lop_tc"))
        Next
    End Sub

#Region "Properties"

    ''' <summary>
    ''' Each property returns the value stored by the last AfterSelect and is unchanged until
    ''' another node is selected.
    ''' </summary>
    Public ReadOnly Property Hoc_ky() As Integer
        Get
            Return mHoc_ky
        End Get
    End Property

    Public ReadOnly Property Nam_hoc() As String
        Get
            Return mNam_hoc
        End Get
    End Property

    Public ReadOnly Property ID_mon_tc() As Integer
        Get
            Return mID_mon_tc
        End Get
    End Property

    Public ReadOnly Property ID_mon() As Integer
        Get
            Return mID_mon
        End Get
    End Property
    Public ReadOnly Property Ten_mon() As String
        Get
            Return mTen_mon
        End Get
    End Property

    Public ReadOnly Property ID_lop_tc() As Integer
        Get
            Return mID_lop_tc
        End Get
    End Property

    Public ReadOnly Property Ten_lop_tc() As String
        Get
            Return mTen_lop_tc
        End Get
    End Property

    Public ReadOnly Property Phong_hoc() As String
        Get
            Return mPhong_hoc
        End Get
    End Property

    ''' <summary>
    ''' Returns the integer credit count converted to String.
    ''' </summary>
    Public ReadOnly Property So_hoc_trinh() As String
        Get
            Return mSo_tc
        End Get
    End Property
#End Region



End Class
