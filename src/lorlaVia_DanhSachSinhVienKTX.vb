' Runs a dormitory form in which a tree of houses, floors and rooms drives a grid of the students
' listed for the chosen node. Buttons add students or staff to a room, move checked students to
' another room, check them out, delete a room and print reports. The tree and the grid both come
' from PhongKyTucXa_BLL.DanhSachSinhVienKTX. A node's Tag, IDs joined by "#", is parsed into
' filter fields on the shared objPhongHoc object. Writes go through GoiNhapHoc_New_BLL and then
' call Reload, which rebuilds the tree and reloads the grid for the remembered node mNode. The
' move and checkout buttons act only on grid rows whose added Boolean Chon column is checked.
Imports ESS.Bussines
Imports ESS.Objects
Public Class lorlaVia_DanhSachSinhVienKTX
    Private cls As New DanhMuc_Bussines
    ''' <summary>
    ''' Stays False until the end of form load. The tree selection and year combo handlers check it,
    ''' so they do not query the grid while the form is still being filled.
    ''' </summary>
    Private Loader As Boolean = False
    Private mID_phong As Integer = -1
    Private mID_nha_ktx As Integer = -1
    ''' <summary>
    ''' Last tree node selected. Reload, the year combo and the Da_roi checkbox reload the grid for
    ''' it. It is Nothing until the user selects a node, and LoadPhongHoc then stops inside its Try.
    ''' </summary>
    Private mNode As TreeNode = Nothing
    Dim objPhongKTX_bll As New PhongKyTucXa_BLL
    Dim objGoiNH As New GoiNhapHoc_New_BLL
    ''' <summary>
    ''' Filter object shared by two methods. FillTreeview zeroes its IDs to ask for every room, and
    ''' LoadPhongHoc replaces it with one built from the selected node's Tag.
    ''' </summary>
    Dim objPhongHoc As New ESS.Objects.PhongKyTucXa
    Private arrDSSV As ArrayList
    Private ID_DS As Integer = -1
    Private ID_SV As Integer = -1
    ''' <summary>
    ''' Gender of the room picked in cmbID_phong, read in cmbID_phong_SelectedValueChanged and
    ''' passed to the student search dialog in cmdAdd_Click. It is 0 until a room is picked.
    ''' </summary>
    Dim mID_gioi_tinh As Integer = 0

    Private Sub trvPhongHoc_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvPhongHoc.AfterSelect
        ' Only nodes with a Tag reach LoadPhongHoc, and every node FillTreeview builds has one.
        ' Here the grid always loads current residents (True), whatever chkDa_roi_KTX says.
        If e.Node IsNot Nothing AndAlso CStr(e.Node.Tag) <> "" And Loader Then
            mNode = Me.trvPhongHoc.SelectedNode
            LoadPhongHoc(mNode, True)
        End If
    End Sub
    ''' <summary>
    ''' Builds a three-level tree (house, floor, room) in one pass over the list with all filters
    ''' zeroed. A level opens a new node only when its key differs from the previous row's, so each
    ''' house, floor or room gets one node only if the rows arrive grouped in that order. Nodes are
    ''' indexed from zero by counters, so the tree must be empty on entry; that is why Reload clears
    ''' it first.
    ''' </summary>
    Private Sub FillTreeview(ByVal trvPhong As TreeView)
        objPhongHoc.ID_co_so = 0
        objPhongHoc.ID_nha_ktx = 0
        objPhongHoc.ID_phong_ktx = 0
        objPhongHoc.ID_tang = 0
        objPhongHoc.So_phong_ktx = ""
        Dim clsPhongKTX As New PhongKyTucXa_BLL()
        Dim dt As DataTable = clsPhongKTX.DanhSachSinhVienKTX(objPhongHoc, "", True)
        Dim iCount_tang As Integer = 0, iCount_phong As Integer = 0
        Dim IDnha_last As Integer = 0, IDtang_last As Integer = 0
        Dim iNodeNha As Integer = -1, iNodeTang As Integer = -1
        Dim So_phong_between As Integer = 0
        Dim So_phong_last As String = ""
        Dim ID_DS_last As Integer = -1
        Dim flag As Boolean = False
        If dt Is Nothing Then Exit Sub
        For Each r As DataRow In dt.Rows
            ' IDnha_last starts at 0, so the first row opens a house node unless its house ID is
            ' 0.
            If IDnha_last <> r("ID_nha_ktx") Then
                iNodeNha = iNodeNha + 1
                trvPhong.Nodes.Add("Nhà: " & r("Ten_nha"))
                ' Tags grow by one ID per level: house "5", floor "5#2", room "5#2#14".
                ' LoadPhongHoc splits on # and uses the number of parts to decide how far the
                ' filter narrows.
                trvPhong.Nodes(iNodeNha).Tag = r("ID_nha_ktx")
                trvPhong.Nodes(iNodeNha).ImageIndex = 0
                iNodeTang = -1
                ' Reset so that the first floor of a new house opens a node even when its floor ID
                ' equals the last floor of the previous house.
                IDtang_last = 0
            End If
            If IDtang_last <> r("ID_tang") Then
                iNodeTang = iNodeTang + 1
                trvPhong.Nodes(iNodeNha).Nodes.Add("Tầng: " & r("ID_tang"))
                trvPhong.Nodes(iNodeNha).Nodes(iNodeTang).Tag = r("ID_nha_ktx") & "#" & r("ID_tang")
                trvPhong.Nodes(iNodeNha).Nodes(iNodeTang).ImageIndex = 1
                iCount_tang = -1
                ' The same reset one level down, so a room number repeated on a new floor still
                ' gets its own node.
                So_phong_last = 0
            End If
            ' Several student rows for one room share a So_phong_ktx, so only the first of them
            ' adds a room node.
            If So_phong_last <> r("So_phong_ktx") Then
                iCount_tang = iCount_tang + 1
                trvPhong.Nodes(iNodeNha).Nodes(iNodeTang).Nodes.Add(r("So_phong_ktx"))
                trvPhong.Nodes(iNodeNha).Nodes(iNodeTang).Nodes(iCount_tang).Tag = r("ID_nha_ktx") & "#" & r("ID_tang") & "#" & r("ID_phong_ktx")
                trvPhong.Nodes(iNodeNha).Nodes(iNodeTang).Nodes(iCount_tang).ImageIndex = 2
                trvPhong.Nodes(iNodeNha).Nodes(iNodeTang).Nodes(iCount_tang).SelectedImageIndex = 2
                So_phong_between = -1
            End If
            So_phong_between = So_phong_between + 1
            IDnha_last = r("ID_nha_ktx")
            IDtang_last = r("ID_tang")
            So_phong_last = r("So_phong_ktx")
        Next
    End Sub

    ''' <summary>
    ''' Order matters here. The combos and the tree are filled before Loader turns True, so the
    ''' change events they raise do not query the grid. Setting cmbPrintList to index 0 raises its
    ''' change handler, which returns at once for that index.
    ''' </summary>
    Private Sub lorlaVia_PhongHocList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Add_Namhoc(cmbNam_nhap_hoc)
        Dim dtNha As DataTable = cls.DanhMuc_Load("PLAN_TOANHA", "ID_nha", "Ten_nha", "KTX", True)
        FillCombo(cmbID_Nha_ktx, dtNha)
        cmbPrintList.SelectedIndex = 0
        FillTreeview(trvPhongHoc)
        Loader = True
        SetQuyenTruyCap(Nothing, cmdAdd, cmdEdit, cmdDelete)
    End Sub

    Private Sub lorlaVia_PhongHocList_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim brush As Brush
        ' Vertical gradient (angle 90) from gBgColor1 to gBgColor2 across the whole form. It is
        ' rebuilt on every paint and disposed right after.
        brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
        e.Graphics.FillRectangle(brush, 0, 0, Me.Width, Me.Height)
        brush.Dispose()
    End Sub
    ''' <summary>
    ''' Validates what is needed to put students into a room: semester, year, room and entry date. A
    ''' negative SelectedValue counts as no choice. Every failing control is marked, but focus goes
    ''' to the first failure in check order. Returns False after a beep and a message, and True when
    ''' nothing failed.
    ''' </summary>
    Private Function CheckInputData() As Boolean
        Dim ctrlFocus As Control = Nothing
        ' Disposing clears the marks left by the previous validation before new ones are set.
        If Not ErrorProvider1 Is Nothing Then ErrorProvider1.Dispose()
        If cmbHoc_ky.SelectedValue < 0 Then
            SetErrPro(cmbHoc_ky, ErrorProvider1, "Bạn hãy chọn học kỳ !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbHoc_ky
        End If
        'Kiểm tra chọn năm học
        If cmbNam_nhap_hoc.SelectedValue < 0 Then
            SetErrPro(cmbNam_nhap_hoc, ErrorProvider1, "Bạn hãy chọn năm học !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbNam_nhap_hoc
        End If

        'Kiểm tra phòng
        If cmbID_phong.SelectedValue < 0 Then
            SetErrPro(cmbID_phong, ErrorProvider1, "Bạn hãy chọn cấp kỷ luật !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbID_phong
        End If
        If dtpNgay_nhap_phong.Text = "" Then
            SetErrPro(dtpNgay_nhap_phong, ErrorProvider1, "Bạn hãy nhập ngày nhập phòng !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = dtpNgay_nhap_phong
        End If
        'Nếu ctrlFocus được gán đối tượng nào tức là bị lỗi
        'Lúc này hiện thông báo chứa các lỗi và đặt con nháy vào đối tượng lỗi
        If Not ctrlFocus Is Nothing Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            ctrlFocus.Focus()
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Runs the same checks as CheckInputData, except the date checked is the return date. Only the
    ''' checkout button uses it.
    ''' </summary>
    Private Function CheckInputData1() As Boolean
        Dim ctrlFocus As Control = Nothing
        If Not ErrorProvider1 Is Nothing Then ErrorProvider1.Dispose()
        If cmbHoc_ky.SelectedValue < 0 Then
            SetErrPro(cmbHoc_ky, ErrorProvider1, "Bạn hãy chọn học kỳ !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbHoc_ky
        End If
        'Kiểm tra chọn năm học
        If cmbNam_nhap_hoc.SelectedValue < 0 Then
            SetErrPro(cmbNam_nhap_hoc, ErrorProvider1, "Bạn hãy chọn năm học !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbNam_nhap_hoc
        End If

        'Kiểm tra phòng
        If cmbID_phong.SelectedValue < 0 Then
            SetErrPro(cmbID_phong, ErrorProvider1, "Bạn hãy chọn cấp kỷ luật !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbID_phong
        End If
        If dtpNgay_tra_phong.Text = "" Then
            SetErrPro(dtpNgay_tra_phong, ErrorProvider1, "Bạn hãy nhập ngày trả phòng !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = dtpNgay_tra_phong
        End If
        'Nếu ctrlFocus được gán đối tượng nào tức là bị lỗi
        'Lúc này hiện thông báo chứa các lỗi và đặt con nháy vào đối tượng lỗi
        If Not ctrlFocus Is Nothing Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            ctrlFocus.Focus()
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Adds a staff member rather than a student, so the insert gets 0 as the student ID. Name,
    ''' class and note come from the dialog, and the insert runs, only when it returns Tag 1.
    ''' </summary>
    Private Sub cmdAddCB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddCB.Click
        Try
            If Not CheckInputData() Then Exit Sub
            Dim objDS As New ESS.Objects.PhongKyTucXa
            With objDS
                .ID_phong_ktx = cmbID_phong.SelectedValue
                .Nam_hoc = cmbNam_nhap_hoc.Text
                .Hoc_ky = cmbHoc_ky.Text
                If dtpNgay_nhap_phong.Text <> "" Then .Ngay_nhap_phong = dtpNgay_nhap_phong.Text Else .Ngay_nhap_phong = Nothing
                .Ghi_chu_nhap_phong = txtGhi_chu_nhap_phong.Text
            End With
            Dim frmTK As New lorlaVia_ThemCanBo
            frmTK.ShowDialog()
            Dim Ho_ten As String = ""
            Dim lop As String = ""
            objDS.Ghi_chu = ""
            ' New stays are recorded with 5 months, the same value cmdAdd_Click uses and the value
            ' cmdEdit_Click splits between the old and new rooms.
            objDS.So_thang_da_o = 5

            If frmTK.Tag = 1 Then
                Ho_ten = frmTK.mHo_ten
                lop = frmTK.mlop
                objDS.Ghi_chu = frmTK.mGhi_chu

            End If
            If frmTK.Tag = 1 Then Call objGoiNH.Insert_DanhSachSinhVienKTX(objDS, 0, Ho_ten, lop)
            ' Reload runs even when the dialog was cancelled, and any exception ends the click
            ' with no message.
            Reload()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Puts students into the room chosen in cmbID_phong. The search dialog is limited by the ktx
    ''' flag and the room's gender, and returns a DataView of picked students when its Tag is 1.
    ''' Each picked row is inserted with the same room, year, semester and entry data. A cancelled
    ''' dialog leaves DS as Nothing, and the method ends without a reload.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            If Not CheckInputData() Then Exit Sub
            Dim objDS As New ESS.Objects.PhongKyTucXa
            With objDS
                .ID_phong_ktx = cmbID_phong.SelectedValue
                .Nam_hoc = cmbNam_nhap_hoc.Text
                .Hoc_ky = cmbHoc_ky.Text
                If dtpNgay_nhap_phong.Text <> "" Then .Ngay_nhap_phong = dtpNgay_nhap_phong.Text Else .Ngay_nhap_phong = Nothing
                .Ghi_chu_nhap_phong = txtGhi_chu_nhap_phong.Text
            End With
            Dim DS As DataView
            objDS.So_thang_da_o = 5
            Dim frm As New lorlaVia_SearchSinhVien
            frm.ktx = True
            frm.mId_gioi_tinh = mID_gioi_tinh
            frm.ShowDialog()
            DS = Nothing
            If frm.Tag = 1 Then
                DS = frm.dvSV
            End If
            If DS Is Nothing Then Exit Sub
            For i As Integer = 0 To DS.Count - 1
                ' One insert per picked student. The loop stops at the first insert that throws,
                ' and the Catch shows its message without a Reload.
                Call objGoiNH.Insert_DanhSachSinhVienKTX(objDS, DS(i).Item("ID_sv"), DS(i).Item("Ho_ten"), DS(i).Item("Ten_lop"))
            Next
            Reload()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the checked students into the room selected in cmbID_phong. For each one, the current
    ''' stay is closed with the move date and its month count, then a new stay is inserted in the
    ''' target room. The entry date field serves both as the end of the old stay and as the start of
    ''' the new one.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            If grcDanhSach.DataSource Is Nothing Then Exit Sub
            If Not CheckInputData() Then Exit Sub
            Dim dt As DataView
            dt = grcDanhSach.DataSource
            Dim Chon As String = " Chon = 1"
            ' Filters the grid's own view to checked rows, so dt(i) below walks only those rows.
            dt.RowFilter = Chon
            If dt.Count > 0 Then
                ' The late-bound operators turn both text boxes into numbers, so this compares
                ' head counts. For example, 2 checked students with Da_chua "3" and Suc_chua "6"
                ' give 5 <= 6, and the move goes ahead; with Suc_chua "4" it stops.
                If dt.Count + txtDa_chua.Text <= txtSuc_chua.Text Then
                    Dim objPhongNoiTruCu As New ESS.Objects.PhongKyTucXa
                    objPhongNoiTruCu.ID_phong_ktx = cmbID_phong.SelectedValue
                    objPhongNoiTruCu.Nam_hoc = cmbNam_nhap_hoc.Text
                    objPhongNoiTruCu.Hoc_ky = cmbHoc_ky.Text
                    If dtpNgay_nhap_phong.Text <> "" Then objPhongNoiTruCu.Ngay_nhap_phong = dtpNgay_nhap_phong.Text Else objPhongNoiTruCu.Ngay_nhap_phong = Nothing
                    objPhongNoiTruCu.Ghi_chu_nhap_phong = txtGhi_chu_nhap_phong.Text
                    ' This one object is reused for every student; only its months and note are
                    ' changed in each pass.
                    objPhongNoiTruCu.Dang_o_KTX = True
                    For i As Integer = 0 To dt.Count - 1
                        'Update lại tình trạng sinh viên đã trả phòng
                        Dim PhongTraMoi As New ESS.Objects.PhongKyTucXa
                        With PhongTraMoi
                            .ID_phong_ktx = dt(i).Item("ID_phong_ktx")
                            .Nam_hoc = dt(i).Item("Nam_hoc")
                            .Hoc_ky = dt(i).Item("Hoc_ky")
                            .Ngay_nhap_phong = dt(i).Item("Ngay_nhap_phong")
                            .Ghi_chu_nhap_phong = txtGhi_chu_nhap_phong.Text
                            .Ngay_tra_phong = CDate(dtpNgay_nhap_phong.Text)
                            .Ghi_chu_tra_phong = " Chuyển sang phòng " & cmbID_phong.Text & " ngày " & dtpNgay_nhap_phong.Text
                            .Dang_o_KTX = False
                            ' DateDiff with DateInterval.Month counts month boundaries crossed, so
                            ' an entry on 10 Sep and a move on 5 Nov gives 2.
                            .So_thang_da_o = DateDiff(DateInterval.Month, dt(i).Item("Ngay_nhap_phong"), dtpNgay_nhap_phong.EditValue)
                        End With
                        ' The new stay gets what is left of 5 months: with 2 months already used,
                        ' 3. A stay longer than 5 months gives a negative value here.
                        objPhongNoiTruCu.So_thang_da_o = 5 - DateDiff(DateInterval.Month, dt(i).Item("Ngay_nhap_phong"), dtpNgay_nhap_phong.EditValue)
                        objPhongNoiTruCu.Ghi_chu = "Chuyển từ phòng " & dt(i).Item("So_phong_ktx").ToString & " sang phòng " & cmbID_phong.Text & " ngày " & dtpNgay_nhap_phong.Text
                        ' The old record is updated by its ID_DS before the new one is inserted,
                        ' and both calls use the student's ID_SV.
                        Call objGoiNH.Update_DanhSachSinhVienKTX(dt(i).Item("ID_DS"), PhongTraMoi, dt(i).Item("ID_SV"))
                        'Insert ds SV vào phòng nội trú
                        Call objGoiNH.Insert_DanhSachSinhVienKTX(objPhongNoiTruCu, dt(i).Item("ID_SV"), dt(i).Item("Ho_ten"), dt(i).Item("Ten_lop"))
                    Next
                    Thongbao("Đã chuyển phòng thành công", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                    Call Reload()
                Else
                    Thongbao("Tổng số sinh viên chuyển qua lớn hơn số trống của phòng", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                End If
            Else
                Thongbao("Bạn hãy chọn sinh viên để chuyển phòng", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Checks out every checked student. Each row's stay is rewritten with its own room, year,
    ''' semester, notes and entry date, plus the return date and note from the form, with Dang_o_KTX
    ''' set to False. Each update is keyed by the row's ID_DS.
    ''' </summary>
    Private Sub cmdTraPhong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTraPhong.Click
        Try
            If grcDanhSach.DataSource Is Nothing Then Exit Sub
            ' The combos must still hold a room, year and semester to pass this check, although
            ' the update takes those values from each row.
            If Not CheckInputData1() Then Exit Sub
            Dim dt As DataView = grcDanhSach.DataSource
            Dim Chon As String = " Chon = 1"
            dt.RowFilter = Chon
            If dt.Count > 0 Then
                For i As Integer = 0 To dt.Count - 1
                    'Update lại tình trạng sinh viên đã trả phòng
                    Dim PhongTraMoi As New ESS.Objects.PhongKyTucXa
                    With PhongTraMoi
                        .ID_phong_ktx = dt(i).Item("ID_phong_ktx")
                        .Nam_hoc = dt(i).Item("Nam_hoc")
                        .Hoc_ky = dt(i).Item("Hoc_ky")
                        .Ghi_chu = dt(i).Item("Ghi_chu")
                        .Ghi_chu_nhap_phong = dt(i).Item("Ghi_chu_nhap_phong")
                        .Ngay_nhap_phong = dt(i).Item("Ngay_nhap_phong")
                        If dtpNgay_tra_phong.Text <> "" Then .Ngay_tra_phong = dtpNgay_tra_phong.Text Else .Ngay_tra_phong = Nothing
                        .Ghi_chu_tra_phong = txtGhi_chu_tra_phong.Text
                        .Dang_o_KTX = False
                    End With
                    Call objGoiNH.Update_DanhSachSinhVienKTX(dt(i).Item("ID_DS"), PhongTraMoi, dt(i).Item("ID_SV"))
                Next
                Thongbao("Đã trả phòng thành công", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Call Reload()
            Else
                Thongbao("Bạn hãy chọn sinh viên để trả phòng", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the room ID of the first selected grid row to Delete_PhongKyTucXa after a Yes
    ''' confirmation. Any exception ends the click without a message.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            Dim row As DataRow = Me.grvDanhSach.GetDataRow(CInt(Me.grvDanhSach.GetSelectedRows.GetValue(0)))
            If Not row Is Nothing Then mID_phong = CInt(row("ID_phong_ktx")) Else Thongbao("Bạn hãy chọn 1 phòng để sửa !", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter) : Exit Sub
            If (Thongbao("Bạn có muốn xóa không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Yes) Then
                objPhongKTX_bll.Delete_PhongKyTucXa(mID_phong)
                Thongbao("Đã cập nhật thành công !", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Reload()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the tree, clearing it first, and reloads the grid for mNode in the checkbox's
    ''' current mode. After Clear, mNode belongs to the old tree, but LoadPhongHoc reads only its
    ''' Tag and Text, so the same filter still applies.
    ''' </summary>
    Private Sub Reload()
        Me.trvPhongHoc.Nodes.Clear()
        FillTreeview(Me.trvPhongHoc)
        Me.objPhongKTX_bll = New PhongKyTucXa_BLL
        Call LoadPhongHoc(Me.mNode, Not Me.chkDa_roi_KTX.Checked)
    End Sub
    ''' <summary>
    ''' Loads the grid for a tree node. The Tag is split on #, and its parts fill house, then floor,
    ''' then room; a room node also passes its text as So_phong_ktx. Dang_KTX goes to the query and
    ''' picks the caption: current residents when True, students who have returned their room when
    ''' False.
    ''' </summary>
    Private Sub LoadPhongHoc(ByVal Node As TreeNode, ByVal Dang_KTX As Boolean)
        Try
            ' Checks mNode, not Node; every caller passes mNode. While no node is selected, mNode
            ' is Nothing, this line throws, and the empty Catch leaves the grid unchanged.
            If mNode.Tag Is Nothing Then Exit Sub
            objPhongKTX_bll = New PhongKyTucXa_BLL()
            objPhongHoc = New ESS.Objects.PhongKyTucXa
            ' A house tag "5" sets only ID_nha_ktx, "5#2" also sets ID_tang, and "5#2#14" adds the
            ' room ID.
            Dim lst As String() = CStr(Node.Tag).Split(New Char() {"#"c})
            objPhongHoc.ID_nha_ktx = CInt(lst(0))
            If lst.Length > 1 Then objPhongHoc.ID_tang = CInt(lst(1))
            If lst.Length > 2 Then
                objPhongHoc.ID_phong_ktx = CInt(lst(2))
                objPhongHoc.So_phong_ktx = Node.Text
            End If
            Dim dtSv As DataTable = objPhongKTX_bll.DanhSachSinhVienKTX(objPhongHoc, "", Dang_KTX)
            ' Chon is the checkbox column that the move, checkout and check-all handlers read, and
            ' it starts False on every row.
            dtSv.Columns.Add("Chon", GetType(System.Boolean))
            For i As Integer = 0 To dtSv.Rows.Count - 1
                dtSv.Rows(i).Item("Chon") = False
            Next
            Dim Tong_uu_tien As Integer = 0
            ' The grid is bound to the table's DefaultView, so handlers that cast DataSource to
            ' DataView and set RowFilter act on this same view.
            grcDanhSach.DataSource = dtSv.DefaultView
            For i As Integer = 0 To dtSv.Rows.Count - 1
                Tong_uu_tien += CInt(dtSv.Rows(i).Item("Suc_chua"))
            Next
            If Dang_KTX = True Then
                ' The count is the number of rows returned for the node.
                Me.grvDanhSach.ViewCaption = " DANH SÁCH SINH VIÊN Ở KTX - TỔNG SINH VIÊN ĐANG Ở: " & dtSv.Rows.Count.ToString()
            Else
                Me.grvDanhSach.ViewCaption = " DANH SÁCH SINH VIÊN ĐÃ TRẢ PHÒNG KTX - TỔNG SINH VIÊN ĐÃ TRẢ PHÒNG: " & dtSv.Rows.Count.ToString()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Call Reload()
    End Sub

    ''' <summary>
    ''' Changing the year reloads the grid once the form has loaded. The year text is not itself
    ''' part of the LoadPhongHoc filter.
    ''' </summary>
    Private Sub cmbNam_nhap_hoc_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNam_nhap_hoc.SelectedValueChanged
        Try
            If cmbNam_nhap_hoc.Text <> "" And Loader Then
                LoadPhongHoc(mNode, Not Me.chkDa_roi_KTX.Checked)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbID_Nha_ktx_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_Nha_ktx.SelectedValueChanged
        Try
            Call Load_phong()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the room combo with the rooms of the selected house. The house ID goes through CInt
    ''' before it is joined into the SQL text. A value CInt cannot convert throws, and the caller's
    ''' Catch swallows the exception.
    ''' </summary>
    Private Sub Load_phong()
        Dim objPhongKTX_bll As New GoiNhapHoc_New_BLL
        Dim dtP As DataTable = cls.DanhMuc_Load("SELECT ph.ID_phong_ktx,ph.So_phong_ktx FROM STU_PhongKyTucXa ph WHERE ph.ID_nha_ktx = " & CInt(cmbID_Nha_ktx.SelectedValue).ToString)
        FillCombo(cmbID_phong, dtP)
    End Sub
    Private Sub grvDanhSach_SelectionChanged(ByVal sender As System.Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles grvDanhSach.SelectionChanged
        Try

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reads the room's capacity, current count and gender for the selected year from the first
    ''' returned row. With no row, the indexing throws and the boxes keep their earlier values.
    ''' cmdEdit_Click compares against these boxes, and cmdAdd_Click passes the gender on.
    ''' </summary>
    Private Sub cmbID_phong_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_phong.SelectedValueChanged
        Try
            Dim objPhongKTX_bll As New GoiNhapHoc_New_BLL
            Dim dt As DataTable = objPhongKTX_bll.Load_DanhSach_PhongKTX(cmbNam_nhap_hoc.Text, cmbID_phong.SelectedValue)
            txtSuc_chua.Text = dt.Rows(0).Item("Suc_chua")
            txtDa_chua.Text = dt.Rows(0).Item("Da_chua")
            mID_gioi_tinh = dt.Rows(0).Item("ID_gioi_tinh")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints the same report as Print1, built from the grid's current view and titled with the
    ''' year text.
    ''' </summary>
    Private Sub cmdIn_DSSV_KTX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIn_DSSV_KTX.Click
        Try
            Dim dt As DataView = grcDanhSach.DataSource
            Dim Title As String = "DANH SÁCH SINH VIÊN KÝ TÚC XÁ NĂM HỌC " & cmbNam_nhap_hoc.Text
            Dim rpt As New rpt_DSSV_KTX(dt, Title)
            ESSReports.ReportModel2.PrintXtraReport_v2(rpt, False)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Index 0 and indexes 9 through 20 do nothing, while 1 through 8 each run one print routine.
    ''' The index stays where the user left it, so choosing the same entry again raises no change
    ''' event.
    ''' </summary>
    Private Sub cmbPrintList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPrintList.SelectedIndexChanged
        Try

            Select Case cmbPrintList.SelectedIndex
                Case 0
                    Return
                Case 1
                    Call Print1()
                Case 2
                    Call Print2()
                Case 3
                    Call Print3()
                Case 4
                    Call Print4()
                Case 5
                    Call Print5()
                Case 6
                    Call Print6()
                Case 7
                    Call Print7()
                Case 8
                    Call Print8()
                Case 9
                    Return
                Case 10
                    Return
                Case 11
                    Return
                Case 12
                    Return
                Case 13
                    Return
                Case 14
                    Return
                Case 15
                    Return
                Case 16
                    Return
                Case 17
                    Return
                Case 18
                    Return
                Case 19
                    Return
                Case 20
                    Return
            End Select
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Prints the grid's view as the dormitory student list, titled with the year text.
    ''' </summary>
    Private Sub Print1()
        Dim dt As DataView = grcDanhSach.DataSource
        Dim Title As String = "DANH SÁCH SINH VIÊN KÝ TÚC XÁ NĂM HỌC " & cmbNam_nhap_hoc.Text
        Dim rpt As New rpt_DSSV_KTX(dt, Title)
        ESSReports.ReportModel2.PrintXtraReport_v2(rpt, False)
    End Sub
    ''' <summary>
    ''' Prints a certificate for the focused grid row's student. If the user agrees, a log row is
    ''' inserted first with that ID_sv, the current user and form code BM17-CTSV. The student's
    ''' profile table then feeds the report viewer. The cursor is reset on both the normal path and
    ''' the error path.
    ''' </summary>
    Private Sub Print2()
        Try
            If grvDanhSach.DataSource Is Nothing Then Exit Sub
            Dim objHS_BLL As New ESS.Bussines.HoSo_Bussines
            Me.Cursor = Cursors.WaitCursor
            Dim Title1 As String = "GIẤY CHỨNG NHẬN SINH VIÊN"
            Dim Title2 As String = "TRƯỞNG PHÒNG CÔNG TÁC CHÍNH TRỊ CHỨNG NHẬN"
            Dim dt As DataTable
            Dim cls As New DanhMuc_Bussines
            If Thongbao("Bạn có muốn cập nhật vào nhật ký Quản lý thông tin In giấy tờ không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Yes Then
                cls.Execute("INSERT STU_XacNhan_InVB (ID_SV,UserID,Ma_Mau,Ngay_in) VALUES (" & CInt(Me.grvDanhSach.GetFocusedRowCellValue("ID_sv")) & "," & gobjNguoiDung.UserID & ",'BM17-CTSV',getDate())")
            End If
            dt = objHS_BLL.HienThi_ESSHoSo_Report_Load(CInt(Me.grvDanhSach.GetFocusedRowCellValue("ID_sv")))
            Dim objbrp As New ESSReports.lorlaVia_ReportView(gobjNguoiDung, "rptSTU_VELREREX_GiayChungNhanKVP", dt.DefaultView, Title1, Title2, "", "", "", "", "")
            objbrp.ShowDialog(False)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as Print2, with a different report name and first title. It logs the same form
    ''' code.
    ''' </summary>
    Private Sub Print3()
        Try
            If grvDanhSach.DataSource Is Nothing Then Exit Sub
            Dim objHS_BLL As New ESS.Bussines.HoSo_Bussines
            Me.Cursor = Cursors.WaitCursor
            Dim Title1 As String = "GIẤY CHỨNG NHẬN HỌC VIÊN"
            Dim Title2 As String = "TRƯỞNG PHÒNG CÔNG TÁC CHÍNH TRỊ CHỨNG NHẬN"
            Dim dt As DataTable
            Dim cls As New DanhMuc_Bussines
            If Thongbao("Bạn có muốn cập nhật vào nhật ký Quản lý thông tin In giấy tờ không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Yes Then
                cls.Execute("INSERT STU_XacNhan_InVB (ID_SV,UserID,Ma_Mau,Ngay_in) VALUES (" & CInt(Me.grvDanhSach.GetFocusedRowCellValue("ID_sv")) & "," & gobjNguoiDung.UserID & ",'BM17-CTSV',getDate())")
            End If
            dt = objHS_BLL.HienThi_ESSHoSo_Report_Load(CInt(Me.grvDanhSach.GetFocusedRowCellValue("ID_sv")))
            Dim objbrp As New ESSReports.lorlaVia_ReportView(gobjNguoiDung, "rptSTU_VELREREX_GiayChungNhan_CaoHoc", dt.DefaultView, Title1, Title2, "", "", "", "", "")
            objbrp.ShowDialog(False)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow again, with no titles and a third report name.
    ''' </summary>
    Private Sub Print4()
        Try
            If grvDanhSach.DataSource Is Nothing Then Exit Sub
            Dim objHS_BLL As New ESS.Bussines.HoSo_Bussines
            Me.Cursor = Cursors.WaitCursor
            Dim dt As DataTable
            Dim cls As New DanhMuc_Bussines
            If Thongbao("Bạn có muốn cập nhật vào nhật ký Quản lý thông tin In giấy tờ không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Yes Then
                cls.Execute("INSERT STU_XacNhan_InVB (ID_SV,UserID,Ma_Mau,Ngay_in) VALUES (" & CInt(Me.grvDanhSach.GetFocusedRowCellValue("ID_sv")) & "," & gobjNguoiDung.UserID & ",'BM17-CTSV',getDate())")
            End If
            dt = objHS_BLL.HienThi_ESSHoSo_Report_Load(CInt(Me.grvDanhSach.GetFocusedRowCellValue("ID_sv")))
            Dim objbrp As New ESSReports.lorlaVia_ReportView(gobjNguoiDung, "rpt_STU_GiayChungNhanTaiChuc_MINHLV", dt.DefaultView, "", "", "", "", "", "", "")
            objbrp.ShowDialog(False)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the room handover report from the grid's view, with the title taking the room number
    ''' of the first row. When the grid shows a whole floor or house, the title still names only
    ''' that first row's room.
    ''' </summary>
    Private Sub Print5()
        Try

            Dim dt As DataView = grcDanhSach.DataSource
            Dim Title As String = "BÀN GIAO PHÒNG "
            If dt.Count > 0 Then
                Title += dt(0).Item("So_phong_ktx").ToString
            End If
            Dim rpt As New ESSReports.rptBienBanBanGiaoPhong(dt, Title)
            ESSReports.ReportModel2.PrintXtraReport_v2(rpt, False)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Passes no data view and an empty title to the report.
    ''' </summary>
    Private Sub Print6()
        Try
            Dim dt As DataView = Nothing
            Dim rpt As New ESSReports.rptBienBanBanMatMat(dt, "")
            ESSReports.ReportModel2.PrintXtraReport_v2(rpt, False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same call pattern as Print6, with a different report class.
    ''' </summary>
    Private Sub Print7()
        Try
            Dim dt As DataView = Nothing
            Dim Title As String = ""
            Dim rpt As New ESSReports.rptBienBanViPhamNoiQuy(dt, Title)
            ESSReports.ReportModel2.PrintXtraReport_v2(rpt, False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Prints the dormitory application for the focused student. Unlike Print2, it logs form code
    ''' BM32-CTSV and asks about logging before the wait cursor is set.
    ''' </summary>
    Private Sub Print8()
        Try
            If grvDanhSach.DataSource Is Nothing Then Exit Sub
            Dim cls As New DanhMuc_Bussines
            If Thongbao("Bạn có muốn cập nhật vào nhật ký Quản lý thông tin In giấy tờ không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Yes Then _
                cls.Execute("INSERT STU_XacNhan_InVB (ID_SV,UserID,Ma_Mau,Ngay_in) VALUES (" & CInt(Me.grvDanhSach.GetFocusedRowCellValue("ID_sv")) & "," & gobjNguoiDung.UserID & ",'BM32-CTSV',getDate())")
            Dim objHS_BLL As New ESS.Bussines.HoSo_Bussines
            Me.Cursor = Cursors.WaitCursor
            Dim Title1 As String = "ĐƠN XIN VÀO Ở KHU NỘI TRÚ"
            Dim Title2 As String = ""
            Dim dt As DataTable = objHS_BLL.HienThi_ESSHoSo_Report_Load(CInt(Me.grvDanhSach.GetFocusedRowCellValue("ID_sv")))
            Dim objbrp As New ESSReports.lorlaVia_ReportView(gobjNguoiDung, "rptSTU_VELREREX_DonXinVaoONoiTru", dt.DefaultView, Title1, Title2, "", "", "", "", "")
            objbrp.ShowDialog(False)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' When checked, the grid reloads with Dang_KTX False, which selects the caption for students
    ''' who have returned their room.
    ''' </summary>
    Private Sub chkDa_roi_KTX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDa_roi_KTX.CheckedChanged
        Call LoadPhongHoc(Me.mNode, Not Me.chkDa_roi_KTX.Checked)
    End Sub


    ''' <summary>
    ''' Sets Chon on every row the view exposes, so any RowFilter still on the view limits which
    ''' rows change.
    ''' </summary>
    Private Sub chkCheckAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckAll.CheckedChanged
        Try
            If Me.grcDanhSach.DataSource Is Nothing Then Return
            Dim dt As DataView = grcDanhSach.DataSource
            For i As Integer = 0 To dt.Count - 1
                dt(i).Item("Chon") = chkCheckAll.Checked
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The entry date and note are enabled only in entry/move mode, and the return date and note
    ''' only otherwise. Both validators read the date text whether or not its control is enabled.
    ''' </summary>
    Private Sub optNhapChuyen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNhapChuyen.CheckedChanged
        Try
            If optNhapChuyen.Checked Then
                Me.dtpNgay_nhap_phong.Enabled = True
                Me.txtGhi_chu_nhap_phong.Enabled = True
                Me.dtpNgay_tra_phong.Enabled = False
                Me.txtGhi_chu_tra_phong.Enabled = False
            Else
                Me.dtpNgay_nhap_phong.Enabled = False
                Me.txtGhi_chu_nhap_phong.Enabled = False
                Me.dtpNgay_tra_phong.Enabled = True
                Me.txtGhi_chu_tra_phong.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
