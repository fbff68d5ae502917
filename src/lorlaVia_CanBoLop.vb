' Lets the user assign class-officer titles and year ranges to students and save, edit or delete
' them. On load, the year and title combos are filled and the grid is bound to HienThi_ESSdata. In
' edit mode that method shows saved officer rows filtered by mID_svs; otherwise it shows the
' students in marrID_sv. Add merges students picked in a search dialog into the grid's DataView.
' Save writes the grid rows using the combo values, and Remove deletes the checked rows; both then
' rebind the grid from HienThi_ESSdata. Changing the focused row copies that row's values back
' into the combos through Fill_Form.
Imports ESS.Bussines
Imports ESS.Objects

''' <summary>
''' Appoints students of one class as class officers. In edit mode the grid shows the saved
''' appointments of the students passed in (ID_svs). Otherwise it lists the students whose IDs were
''' passed in.
''' </summary>
Public Class lorlaVia_CanBoLop

    ''' <summary>
    ''' Holds the student IDs used outside edit mode. The constructor replaces this list with the
    ''' caller's ArrayList reference, so the form and the caller share the same list.
    ''' </summary>
    Dim marrID_sv As New ArrayList

#Region "New Function"
    ''' <summary>
    ''' Pasted as-is into a RowFilter IN clause, so it must be a comma-separated list of values the
    ''' filter can parse, for example "5,7".
    ''' </summary>
    Private mID_svs As String = ""
    Private mID_lops As String = ""
    Private mEdit As Boolean = True
    ''' <summary>
    ''' The fields are set before InitializeComponent, so they are already in place when the Load
    ''' handler calls HienThi_ESSdata.
    ''' </summary>
    Public Sub New(ByVal ID_svs As String, ByVal ID_lops As String, ByVal Edit As Boolean, ByVal arrID_sv As ArrayList)
        MyBase.New()

        marrID_sv = arrID_sv
        mID_lops = ID_lops
        mID_svs = ID_svs
        mEdit = Edit

        InitializeComponent()

    End Sub
#End Region

    Private Sub lorlaVia_CanBoLop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ''Khoi tao gia tri cho cac control tren form
        Call Add_Nam(cmbTu_nam)
        Call Add_Nam(cmbDen_nam)
        ''Khoi tao gia tri cho cac control tren form
        Dim objDanhMuc As New DanhMuc_Bussines
        ' Each title combo gets its own table from a separate load, rather than both combos
        ' sharing one table.
        Dim dt As DataTable = objDanhMuc.DanhMuc_Load("dmChucDanhSinhVien", "ID_chuc_danh", "Chuc_danh")

        Dim dt1 As DataTable = objDanhMuc.DanhMuc_Load("dmChucDanhSinhVien", "ID_chuc_danh", "Chuc_danh")

        Call FillCombo(cmbChucDanh, dt)
        Call FillCombo(cmbChucDanhKiem, dt1)

        'Kiem tra quyen nhap lieu cua user tac dong len form
        SetQuyenTruyCap(cmdSave, cmdAdd, Nothing, cmdRemove)

        ' The grid is bound after the combos are filled, so Fill_Form can select values when the
        ' focused row changes.
        grcDanhSachChon.DataSource = HienThi_ESSdata()
    End Sub

    Private Sub lorlaVia_CanBoLop_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' The 90-degree gradient runs from gBgColor1 at the top to gBgColor2 at the bottom across
        ' the whole form. A new brush is made on each paint, so it is disposed right away.
        Dim myBrush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)
        myBrush.Dispose()
    End Sub

    Private Sub lorlaVia_CanBoLop_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Delete Then
            Call HandleCombo_Delkey(Me)
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            ' If any required combo is empty, nothing is written.
            If Not CheckInputData() Then Exit Sub

            Dim objHR As New ESSCanBoLop
            Dim objCanBoLop As New CanBoLop_Bussines

            Dim dtv As DataView
            dtv = grvDanhSachChon.DataSource

            '   nếu như trong dtv có nhiều hơn một dữ liệu thì hiện một thông báo 
            If dtv.Count > 1 Then
                Thongbao("Bạn chỉ được chọn một sinh viên cho mỗi chức danh cán bộ", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If

            'Kiem tra su ton tai
            For i = 0 To dtv.Count - 1

                objHR.ID_sv = dtv(i)("ID_sv")
                objHR.Nam_bat_dau = cmbTu_nam.SelectedValue
                objHR.Nam_ket_thuc = cmbDen_nam.SelectedValue
                objHR.ID_chuc_danh = cmbChucDanh.SelectedValue
                objHR.Chuc_danh_kiem = cmbChucDanhKiem.Text
                objHR.ID_chuc_danh_kiem = cmbChucDanhKiem.SelectedValue

                ' A record is matched by student, start year and title. If a saved row (student,
                ' 2020, title A) is edited to title B, the lookup with B finds nothing, so a new
                ' record is inserted and the A record stays.
                If objCanBoLop.CheckExist_svCanBoLop(objHR.ID_sv, objHR.Nam_bat_dau, objHR.ID_chuc_danh) Then
                    ' The update is keyed by the values just read from the combos, not by the
                    ' values originally in the grid row.
                    objCanBoLop.CapNhat_ESSCanBoLop(objHR, objHR.ID_sv, objHR.Nam_bat_dau, cmbChucDanh.SelectedValue)
                Else
                    objCanBoLop.ThemMoi_ESSCanBoLop(objHR)
                End If

            Next

            Thongbao("Bạn đã cập nhật chức danh thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            ' Rebinding reloads from the data source and drops any rows added to the grid but not
            ' saved.
            grcDanhSachChon.DataSource = HienThi_ESSdata()

            '   bắt và ném ra một Exception bị lỗi
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Try
            Dim dtVlue As DataView

            dtVlue = grvDanhSachChon.DataSource

            ' Only rows whose Chon column is true are deleted. Each is keyed by its own student,
            ' start year and title, not by the combo values.
            If dtVlue.Count > 0 Then
                Dim objHR As New CanBoLop_Bussines

                For i = 0 To dtVlue.Count - 1
                    If dtVlue(i)("Chon") Then
                        objHR.Xoa_ESSCanBoLop(dtVlue(i)("ID_sv"), dtVlue(i)("Nam_bat_dau"), dtVlue(i)("ID_chuc_danh"))
                    End If
                Next

                Thongbao("Bạn đã xóa chức danh cán bộ lớp thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                grcDanhSachChon.DataSource = HienThi_ESSdata()
            End If

            '   bắt và ném ra một Exception bị lỗi
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    '  khi click vào nút thêm sinh viên thì tạo ra một DataView cho đối tượng được chọn
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        ' This new view is replaced at once by the grid's current source.
        Dim dtvSV As DataView = New DataView
        '  gán kiểu dữ liệu cho đối tượng
        dtvSV = grvDanhSachChon.DataSource

        '   nếu đã có nhiều hơn một sinh viên thì hiện một thông báo 
        If dtvSV.Count > 1 Then
            Thongbao("Bạn chỉ được chọn một sinh viên cho mỗi chức danh cán bộ", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        Else

            '   gán kiểu dữ liệu cho đối tượng trong một bảng dữ liệu và kiểm tra tính hợp lệ của dữ liệu
            Dim dtSV As DataTable = New DataTable
            Dim frm As New lorlaVia_TimKiemSinhVien
            frm.ShowDialog()


            ' A Tag of 1 is read as the dialog's confirmed result. pID_svs is a comma-separated ID
            ' list.
            If frm.Tag = 1 Then
                Dim ID_sv As String = frm.pID_svs

                ' Splitting "12,15" gives {"12","15"}. Entries are not trimmed.
                Dim s() As String = ID_sv.Split(",")

                Dim arrID_sv As New ArrayList

                For i = 0 To s.Length - 1
                    arrID_sv.Add(s(i))
                Next

                Dim objsv As New DanhSachSinhVien_Bussines(mID_lops, False)

                dtSV = objsv.Danh_sach_sinh_vien_can_bo(arrID_sv)

                If dtvSV Is Nothing Then
                    dtvSV = dtSV.DefaultView
                Else
                    ' Copying ItemArray requires dtSV's columns to match the bound table's columns
                    ' in count and order. In edit mode the view keeps its ID_sv filter, so an
                    ' added student whose ID is not in mID_svs stays hidden.
                    For i = 0 To dtSV.Rows.Count - 1
                        Dim row As DataRow
                        row = dtvSV.Table.NewRow
                        row.ItemArray = dtSV.Rows(i).ItemArray
                        dtvSV.Table.Rows.Add(row)
                    Next

                End If

            End If
            frm.Dispose()
            grcDanhSachChon.DataSource = dtvSV
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Function CheckInputData() As Boolean
        Dim ctrlFocus As Control = Nothing

        ' Disposing clears the error icons left from an earlier check before the combos are
        ' checked again.
        If ErrorProvider1 IsNot Nothing Then ErrorProvider1.Dispose()

        ' All three combos are checked so that every empty one gets an icon. Focus goes to the
        ' first empty one, in the order title, from-year, to-year.
        If cmbChucDanh.SelectedValue Is Nothing Then
            SetErrPro(cmbChucDanh, ErrorProvider1, "Bạn hãy chọn chức danh !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbChucDanh
        End If

        If cmbTu_nam.SelectedValue Is Nothing Then
            SetErrPro(cmbTu_nam, ErrorProvider1, "Bạn hãy chọn từ năm  !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbTu_nam
        End If

        If cmbDen_nam.SelectedValue Is Nothing Then
            SetErrPro(cmbDen_nam, ErrorProvider1, "Bạn hãy chọn đến năm !", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbDen_nam
        End If

        If ctrlFocus IsNot Nothing Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            ctrlFocus.Focus()
            Return False
        End If

        Return True
    End Function


    '   lấy ra dữ liệu từ lớp sinh viên được chọn
    Private Function HienThi_ESSdata() As DataView

        If mEdit Then

            Dim objHR As New CanBoLop_Bussines(mID_lops)

            Dim dtvESS As DataView = objHR.HienThi_ESSCanBoLop_DanhSach().DefaultView
            ' With mID_svs "5,7" the filter becomes "ID_sv IN (5,7)", so only those students'
            ' saved appointments are shown.
            dtvESS.RowFilter = "ID_sv IN (" & mID_svs & ")"

            Return dtvESS

        Else
            Dim objsv As New DanhSachSinhVien_Bussines(mID_lops, False)

            ' Outside edit mode the grid lists the passed students, with no saved appointment data
            ' applied.
            Return objsv.Danh_sach_sinh_vien_can_bo(marrID_sv).DefaultView

        End If

    End Function


    Private Sub Fill_Form()
        Try
            Dim dtv As DataView
            dtv = grvDanhSachChon.DataSource
            If dtv Is Nothing Then Exit Sub

            If dtv.Count > 0 Then
                Dim s As Integer = grvDanhSachChon.GetSelectedRows.GetValue(0)


                cmbTu_nam.SelectedValue = dtv(s)("Nam_bat_dau")

                ' An empty end year leaves cmbDen_nam at its previous selection instead of
                ' clearing it.
                If dtv(s)("Nam_ket_thuc").ToString <> "" Then
                    cmbDen_nam.SelectedValue = dtv(s)("Nam_ket_thuc")
                End If

                cmbChucDanh.SelectedValue = dtv(s)("ID_chuc_danh")
                cmbChucDanhKiem.Text = dtv(s)("Chuc_danh_kiem")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is attached to grvDanhSachChon's FocusedRowChanged event.
    ''' </summary>
    Private Sub grdDanhSachSinhVien_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grvDanhSachChon.FocusedRowChanged
        Fill_Form()
    End Sub

End Class
