Imports DevExpress.XtraReports.UI
Imports ESS.Bussines
Imports ESS.Objects

Public Class lorlaVia_CCCD
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Student id used as the key when loading and updating the Stu_hososinhvien row, and as the
    ''' base of default image file names; empty unless the constructor receives one.
    ''' </summary>
    Private mId_sv As String = ""
    Private mID_lops As String
    ''' <summary>
    ''' When True, the Load handler fills the form and the field dt from the database. cmdSave_Click
    ''' reads dt(0), so saving depends on that load having run.
    ''' </summary>
    Private mEdit As Boolean = False

    ''' <summary>
    ''' The fields are assigned before InitializeComponent, so they already hold the caller's values
    ''' when the Load event fires.
    ''' </summary>
    Public Sub New(ByVal ID_lops As String, Optional ByVal Id_sv As String = "", Optional ByVal Edit As Boolean = False)

        mEdit = Edit
        mID_lops = ID_lops
        mId_sv = Id_sv
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' In edit mode, fills the text boxes, date and gender from the student row, then downloads the
    ''' front and back card images from the image server. In both modes it applies access rights to
    ''' the save and add buttons last.
    ''' </summary>
    Private Sub lorlaVia_KhenThuong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_combo()
        If mEdit = True Then ' Sua
            Dim DanhMuc_Bussines As New DanhMuc_Bussines
            ' Doubling single quotes lets the id sit inside the SQL string literal. The rows are
            ' kept in the class field dt, which cmdSave_Click reads later for the stored image
            ' names. If no row matches, dt(0) throws.
            dt = DanhMuc_Bussines.LoadDanhMuc("SELECT * FROM Stu_hososinhvien WHERE Id_sv = '" & Replace(mId_sv, "'", "''") & "'").Rows
            txtHoTen.Text = dt(0)("Ho_ten").ToString
            txtSoCCCD.Text = dt(0)("CMND").ToString
            ' A DBNull birth date leaves the picker unchecked, which CheckInputData later reports
            ' as missing.
            If IsDBNull(dt(0)("Ngay_sinh")) Then dtNgaySinh.Checked = False Else dtNgaySinh.Value = CDate(dt(0)("Ngay_sinh"))
            ' Id_gioi_tinh 1 shows "Nữ" and any other non-null value shows "Nam". This matches
            ' cmdSave_Click, which writes 1 for "Nữ" and 0 otherwise.
            If IsDBNull(dt(0)("Id_gioi_tinh")) Then
                cmbGioiTinh.Text = ""
            ElseIf dt(0)("Id_gioi_tinh") = 1 Then
                cmbGioiTinh.Text = "Nữ"
            Else
                cmbGioiTinh.Text = "Nam"
            End If

            ' A WebException during either download is swallowed so the form still opens; the
            ' remaining image is then not attempted.
            Try
                Dim webold As New System.Net.WebClient
                ' An empty stored name clears the picture without contacting the server. Otherwise
                ' the URL is ImageServerUrl followed by the stored name, for example
                ' ImageServerUrl & "123_CCCD.jpg".
                If dt(0)("ImageAnhCMND").ToString <> "" Then
                    Dim imgoldBytes As Byte() = webold.DownloadData(My.Settings.ImageServerUrl & dt(0)("ImageAnhCMND").ToString())
                    ' Image.FromStream needs its stream for the lifetime of the image, so the
                    ' MemoryStream is not closed here.
                    Dim ms As New System.IO.MemoryStream(imgoldBytes)
                    With Picture_matTruoc
                        .Image = Image.FromStream(ms)
                        .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                    End With
                Else
                    With Picture_matTruoc
                        .Image = Nothing
                        .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                    End With
                End If
                If dt(0)("ImageAnhCMNDMatSau").ToString <> "" Then
                    Dim imgoldBytes As Byte() = webold.DownloadData(My.Settings.ImageServerUrl & dt(0)("ImageAnhCMNDMatSau").ToString())
                    Dim ms As New System.IO.MemoryStream(imgoldBytes)
                    With Picture_MatSau
                        .Image = Image.FromStream(ms)
                        .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                    End With
                Else
                    With Picture_MatSau
                        .Image = Nothing
                        .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                    End With
                End If

            Catch ex As System.Net.WebException
            End Try
        End If

        SetQuyenTruyCap(cmdSave, cmdAdd, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Paints the whole form with a vertical (90 degree) linear gradient from gBgColor1 to
    ''' gBgColor2, creating and disposing the brush on every paint.
    ''' </summary>
    Private Sub lorlaVia_KhenThuong_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Const ANGLE As Single = 90.0F
        Dim oBrush As Brush
        Dim rect As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)

        oBrush = New System.Drawing.Drawing2D.LinearGradientBrush(rect, gBgColor1, gBgColor2, ANGLE)
        e.Graphics.FillRectangle(oBrush, 0, 0, Me.Width, Me.Height)
        oBrush.Dispose()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Dim dt As DataRowCollection
    ''' <summary>
    ''' Opens the student search dialog; a Tag of 1 means students were chosen. The comma-separated
    ''' ids are split, then loaded through DanhSachSinhVien_Bussines scoped to the user's class
    ''' list. The local dt here hides the class field of the same name.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAdd.Click
        Dim dv As DataView = Nothing
        Dim dt As New DataTable
        Dim frm As New lorlaVia_TimKiemSinhVien()
        frm.ShowDialog()
        If frm.Tag = 1 Then
            Dim pID_svs As String = frm.pID_svs
            ' For example, "12,15" becomes {"12", "15"}.
            Dim pID_sv() As String = pID_svs.Split(",")
            Dim objDanhSachSinhVien_Bussines As New DanhSachSinhVien_Bussines(gobjNguoiDung.dsID_lop, False)
            dt = objDanhSachSinhVien_Bussines.Danh_sach_sinh_vien(pID_sv)

            ' dv is Nothing on entry, so the loaded table's DefaultView is taken directly.
            If dv Is Nothing Then
                dv = dt.DefaultView
            Else
                For r As Integer = 0 To dt.Rows.Count - 1
                    Dim NewRow As DataRow = dv.Table.NewRow()
                    NewRow.ItemArray = dt.Rows(r).ItemArray
                    dv.Table.Rows.Add(NewRow)
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Saves with the image's own RawFormat, so a picture loaded from a JPEG is re-encoded as JPEG
    ''' bytes for upload.
    ''' </summary>
    Private Function ImageToByteArray(imageIn As System.Drawing.Image) As Byte()
        Using ms = New System.IO.MemoryStream()
            imageIn.Save(ms, imageIn.RawFormat)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Builds the profile UPDATE first, then uploads each non-empty picture by HTTP PUT under a new
    ''' timestamped name. An image column is repointed only after a non-empty server reply. Finally
    ''' it validates, runs the profile update, reports success and closes; other errors are shown in
    ''' a message box.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            Dim DanhMuc_Bussines As New DanhMuc_Bussines
            Dim gioi_tinh = 0
            If cmbGioiTinh.Text = "Nữ" Then
                gioi_tinh = 1

            Else
                gioi_tinh = 0
            End If
            ' Ngay_sinh comes from the picker value in yyyy-MM-dd form even when the picker is
            ' unchecked. The validation further down stops that case from being executed.
            Dim strSql As String = "UPDATE Stu_hososinhvien SET Ho_ten = N'" & Replace(txtHoTen.Text, "'", "''") & "', Id_gioi_tinh =" & gioi_tinh & ", CMND = '" & Replace(txtSoCCCD.Text, "'", "''") & "' , Ngay_sinh =  '" & dtNgaySinh.Value.ToString("yyyy-MM-dd") & "' WHERE Id_sv = '" & Replace(mId_sv, "'", "''") & "'"

            Try
                Dim WebClient As New System.Net.WebClient()
                WebClient.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
                If IsNothing(Picture_matTruoc.Image) = False Then
                    ' A stored name without a dot, including an empty one, is replaced in the
                    ' cached row by mId_sv & "_CCCD.jpg", so an extension can always be split off
                    ' below.
                    If dt(0)("ImageAnhCMND").ToString.IndexOf(".") < 0 Then dt(0)("ImageAnhCMND") = mId_sv & "_CCCD.jpg"
                    Dim vitrimoi As Integer = dt(0)("ImageAnhCMND").ToString.IndexOf(".")
                    Dim do_dai As Integer = dt(0)("ImageAnhCMND").ToString.Length
                    ' Splits at the first dot. For "123_CCCD.jpg", vitrimoi is 8 and the length is
                    ' 12, so filetype is ".jpg" and the base is "123_CCCD". The new name is that
                    ' base, then the current time in the given pattern, then ".jpg".
                    Dim filetype As String = dt(0)("ImageAnhCMND").ToString.Substring(vitrimoi, do_dai - vitrimoi)
                    Dim filenamenew As String = dt(0)("ImageAnhCMND").ToString.Substring(0, vitrimoi) & Date.Now.ToString("yyy-MM-dd-HH-mm-ss") & filetype
                    Picture_matTruoc.Name = filenamenew
                    Dim image = ImageToByteArray(Picture_matTruoc.Image)
                    ' Sends the raw image bytes with PUT to ImageServerUrl plus the new name, and
                    ' returns the server's response body.
                    Dim webClientData As [Byte]() = WebClient.UploadData(My.Settings.ImageServerUrl & filenamenew, "PUT", image)
                    ' The database is repointed only when the server returns a non-empty body. An
                    ' empty reply leaves the old file name in the column.
                    If IsNothing(webClientData) = False Then
                        If webClientData.Count > 0 Then
                            Dim sql As String
                            sql = "UPDATE Stu_hososinhvien SET ImageAnhCMND = N'" & Replace(filenamenew, "'", "''") & "' WHERE Id_sv = '" & Replace(mId_sv, "'", "''") & "'"
                            DanhMuc_Bussines.LoadDanhMuc(sql)
                        End If
                    End If
                End If
                ' Same steps as the front side, with mId_sv & "_CCCD_MatSau.jpg" as the default
                ' name and ImageAnhCMNDMatSau as the column.
                If IsNothing(Picture_MatSau.Image) = False Then
                    If dt(0)("ImageAnhCMNDMatSau").ToString.IndexOf(".") < 0 Then dt(0)("ImageAnhCMNDMatSau") = mId_sv & "_CCCD_MatSau.jpg"
                    Dim vitrimoi As Integer = dt(0)("ImageAnhCMNDMatSau").ToString.IndexOf(".")
                    Dim do_dai As Integer = dt(0)("ImageAnhCMNDMatSau").ToString.Length
                    Dim filetype As String = dt(0)("ImageAnhCMNDMatSau").ToString.Substring(vitrimoi, do_dai - vitrimoi)
                    Dim filenamenew As String = dt(0)("ImageAnhCMNDMatSau").ToString.Substring(0, vitrimoi) & Date.Now.ToString("yyy-MM-dd-HH-mm-ss") & filetype
                    Picture_MatSau.Name = filenamenew
                    Dim image = ImageToByteArray(Picture_MatSau.Image)
                    Dim webClientData As [Byte]() = WebClient.UploadData(My.Settings.ImageServerUrl & filenamenew, "PUT", image)
                    If IsNothing(webClientData) = False Then
                        If webClientData.Count > 0 Then
                            Dim sql As String
                            sql = "UPDATE Stu_hososinhvien SET ImageAnhCMNDMatSau = N'" & Replace(filenamenew, "'", "''") & "' WHERE Id_sv = '" & Replace(mId_sv, "'", "''") & "'"
                            DanhMuc_Bussines.LoadDanhMuc(sql)
                        End If
                    End If
                End If
            Catch ex As System.Net.WebException
            End Try
            ' Validation runs after the uploads. A failure here returns without running strSql,
            ' but any images already uploaded and repointed stay that way.
            If CheckInputData() = False Then Exit Sub
            DanhMuc_Bussines.LoadDanhMuc(strSql)
            Thongbao("Đã cập nhật hồ sơ thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Me.Close()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try

    End Sub

    ''' <summary>
    ''' Checks name, card number, birth date and gender in that order and marks every empty one with
    ''' SetErrPro. It then shows a single message, focuses the first failing control and returns
    ''' False; it returns True when all four are filled.
    ''' </summary>
    Private Function CheckInputData() As Boolean
        Dim Obj As System.Windows.Forms.Control = Nothing
        ' The previous ErrorProvider is disposed before the checks, so markers from an earlier
        ' attempt do not carry over.
        If ErrorProvider1 IsNot Nothing Then ErrorProvider1.Dispose()

        If txtHoTen.Text = "" Then
            SetErrPro(txtHoTen, ErrorProvider1, "Bạn hãy nhập họ tên !", System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
            ' Obj is set only while still Nothing, so it ends up holding the first failing control
            ' in check order.
            If Obj Is Nothing Then Obj = txtHoTen
        End If

        If txtSoCCCD.Text = "" Then
            SetErrPro(txtSoCCCD, ErrorProvider1, "Bạn hãy nhập CCCDs !", System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
            If Obj Is Nothing Then Obj = txtSoCCCD
        End If

        If dtNgaySinh.Checked = False Then
            SetErrPro(dtNgaySinh, ErrorProvider1, "Bạn hãy nhập ngày sinh !", System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
            If Obj Is Nothing Then Obj = dtNgaySinh
        End If

        ' Only emptiness is checked; any text other than "Nữ" is saved as gender 0.
        If cmbGioiTinh.Text = "" Then
            SetErrPro(cmbGioiTinh, ErrorProvider1, "Bạn hãy chọn giới tính !", System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
            If Obj Is Nothing Then Obj = cmbGioiTinh
        End If

        If Obj IsNot Nothing Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            CheckInputData = False
            Obj.Focus()
            Exit Function
        End If

        Return True
    End Function


    Private Sub Fill_combo()

    End Sub

    ''' <summary>
    ''' Lets the user pick the front image. The extension is taken as the last three characters of
    ''' the lower-cased path, so "Scan.JPG" yields "jpg". Only bmp, gif and jpg are loaded; anything
    ''' else is ignored without a message. Image.FromFile keeps the chosen file open while the image
    ''' is in use.
    ''' </summary>
    Private Sub Picture_matTruoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture_matTruoc.Click
        With Me.OpenFileDialog1
            .InitialDirectory = Application.StartupPath
            .Filter = "Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg"
            .FilterIndex = 1
        End With
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim format As String = OpenFileDialog1.FileName.Trim().ToLower().Substring(OpenFileDialog1.FileName.Trim().Length - 3, 3)
            If format = "bmp" Or format = "gif" Or format = "jpg" Then
                format = "bmp"
                With Picture_matTruoc
                    .Image = System.Drawing.Image.FromFile(OpenFileDialog1.FileName)
                    .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                End With
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same selection and extension check as the front image, loading into the back-side picture
    ''' used by cmdSave_Click.
    ''' </summary>
    Private Sub Picture_MatSau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture_MatSau.Click
        With Me.OpenFileDialog1
            .InitialDirectory = Application.StartupPath
            .Filter = "Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg"
            .FilterIndex = 1
        End With
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim format As String = OpenFileDialog1.FileName.Trim().ToLower().Substring(OpenFileDialog1.FileName.Trim().Length - 3, 3)
            If format = "bmp" Or format = "gif" Or format = "jpg" Then
                format = "bmp"
                With Picture_MatSau
                    .Image = System.Drawing.Image.FromFile(OpenFileDialog1.FileName)
                    .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
                End With
            End If
        End If
    End Sub

End Class
