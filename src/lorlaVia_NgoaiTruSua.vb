' A modal form for editing one student's off-campus residence record. The caller passes the
' student ID, name and record to ShowDialog, which stores them in fields before the form opens. On
' load, the ward combo is filled from the ward table, the record's values are copied into the
' controls, and save access is applied. Saving validates the required inputs, writes the controls
' back into the stored record, hands it to the business layer with the student ID and start date,
' and closes the form.
Imports ESS
Imports ESS.Bussines
Imports ESS.Objects
Imports ESSUtility

Public Class lorlaVia_NgoaiTruSua
    Private mID_sv As String = ""
    Private mHo_ten As String = ""
    Private mNoiNgoaiTru As New ESS.Objects.ESSNoiNgoaiTru
    Private clsNoiNgoaiTru As New ESS.Bussines.NoiNgoaiTru_Bussines
    ''' <summary>
    ''' Shadows hides the base ShowDialog so the three fields are set before the Load handler runs;
    ''' Load reads them, so they must be assigned before MyBase.ShowDialog.
    ''' </summary>
    Public Shadows Sub ShowDialog(ByVal ID_sv As String, ByVal Ho_ten As String, ByVal objNoiNgoaiTru As ESSNoiNgoaiTru)
        mID_sv = ID_sv
        mHo_ten = Ho_ten
        mNoiNgoaiTru = objNoiNgoaiTru
        MyBase.ShowDialog()
    End Sub

    Private Sub lorlaVia_NgoaiTru_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim dmBll As New DanhMuc_Bussines
            ' The ward list has to be bound before setValua runs, because setValua selects the
            ' record's ward by SelectedValue.
            Dim dt As DataTable = dmBll.LoadDanhMuc("select id_phuong, ten_phuong from  STU_phuong")
            FillCombo(cmbID_phuong, dt)
            lblTen.Text = "Họ và Tên : " & mHo_ten
            setValua()
            SetQuyenTruyCap(cmdSave, Nothing, Nothing, Nothing)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub lorlaVia_NgoaiTru_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Using oBrush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
            e.Graphics.FillRectangle(oBrush, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            If Not Check_value() Then Exit Sub
            getValua()
            ' The start date is passed separately, taken from the record after getValua has
            ' overwritten it with the picker value.
            clsNoiNgoaiTru.CapNhat_ESSNoiNgoaiTru(mNoiNgoaiTru, mID_sv, mNoiNgoaiTru.Tu_ngay)
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub txtDien_thoai_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDien_thoai.KeyPress
        e.Handled = HandleNumberKey(e.KeyChar, "")
    End Sub
    Private Function Check_value() As Boolean
        Try
            ' Checks run in order and stop at the first missing field; each shows a message, and
            ' the save is then abandoned.
            If Not dtmTu_ngay.Checked Then
                Call Thongbao("Bạn phải chọn từ ngày nào !", vbOKOnly + vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                Return False
            End If
            If cmbID_phuong.Text = "" Then
                Call Thongbao("Bạn phải chọn Phường nơi ngoại trú !", vbOKOnly + vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                Return False
            End If
            If txtDia_chi.Text.Trim = "" Then
                Call Thongbao("Bạn nhập địa chỉ !", vbOKOnly + vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                Return False
            End If
            If TxtTen_chu_ho.Text.Trim = "" Then
                Call Thongbao("Bạn nhập tên chủ hộ!", vbOKOnly + vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub setValua()
        dtmTu_ngay.Value = mNoiNgoaiTru.Tu_ngay
        ' Setting Value ticks the box on Windows, not under Mono: tick it as Windows does.
        dtmTu_ngay.Checked = True
        ' Den_ngay is compared as text; an empty value means no end date, so its picker is left
        ' unchecked, and otherwise the value is parsed with CDate.
        If mNoiNgoaiTru.Den_ngay.ToString() = "" Then
            dtmDen_ngay.Checked = False
        Else
            dtmDen_ngay.Value = CDate(mNoiNgoaiTru.Den_ngay)
            dtmDen_ngay.Checked = True
        End If
        cmbID_phuong.SelectedValue = mNoiNgoaiTru.ID_phuong
        txtDia_chi.Text = mNoiNgoaiTru.Dia_chi
        txtDien_thoai.Text = mNoiNgoaiTru.Dien_thoai
        TxtTen_chu_ho.Text = mNoiNgoaiTru.Ten_chu_ho
        txtGhi_chu.Text = mNoiNgoaiTru.Ghi_chu
    End Sub
    Private Sub getValua()
        mNoiNgoaiTru.Tu_ngay = dtmTu_ngay.Value
        If dtmDen_ngay.Checked = True Then
            ' The end date is stored as text, with an empty string when unchecked, which setValua
            ' reads back as no end date.
            mNoiNgoaiTru.Den_ngay = dtmDen_ngay.Value.ToString()
        Else
            mNoiNgoaiTru.Den_ngay = ""
        End If

        ' SelectedValue holds an id_phuong from the bound ward table and is converted to an
        ' integer here.
        mNoiNgoaiTru.ID_phuong = CInt(cmbID_phuong.SelectedValue)
        mNoiNgoaiTru.Dia_chi = txtDia_chi.Text
        mNoiNgoaiTru.Dien_thoai = txtDien_thoai.Text
        mNoiNgoaiTru.Ten_chu_ho = TxtTen_chu_ho.Text
        mNoiNgoaiTru.Ghi_chu = txtGhi_chu.Text
    End Sub
End Class
