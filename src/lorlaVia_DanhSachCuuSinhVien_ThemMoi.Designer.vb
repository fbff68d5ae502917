<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_DanhSachCuuSinhVien_ThemMoi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHo_ten = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSDT = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtKhoa_hoc = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtChuyen_nganh = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDon_vi_cong_tac = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDia_chi_cong_tac = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtChuc_vu_cong_tac = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtGhi_chu = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpNgay_sinh = New System.Windows.Forms.DateTimePicker()
        Me.btnLuu = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Họ và tên:"
        '
        'txtHo_ten
        '
        Me.txtHo_ten.Location = New System.Drawing.Point(116, 15)
        Me.txtHo_ten.Name = "txtHo_ten"
        Me.txtHo_ten.Size = New System.Drawing.Size(236, 27)
        Me.txtHo_ten.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Ngày sinh:"
        '
        'txtSDT
        '
        Me.txtSDT.Location = New System.Drawing.Point(116, 87)
        Me.txtSDT.Name = "txtSDT"
        Me.txtSDT.Size = New System.Drawing.Size(236, 27)
        Me.txtSDT.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "SDT:"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(116, 123)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(236, 27)
        Me.txtEmail.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Email:"
        '
        'txtKhoa_hoc
        '
        Me.txtKhoa_hoc.Location = New System.Drawing.Point(116, 159)
        Me.txtKhoa_hoc.Name = "txtKhoa_hoc"
        Me.txtKhoa_hoc.Size = New System.Drawing.Size(236, 27)
        Me.txtKhoa_hoc.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 157)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Khóa học:"
        '
        'txtChuyen_nganh
        '
        Me.txtChuyen_nganh.Location = New System.Drawing.Point(611, 15)
        Me.txtChuyen_nganh.Name = "txtChuyen_nganh"
        Me.txtChuyen_nganh.Size = New System.Drawing.Size(236, 27)
        Me.txtChuyen_nganh.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(435, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Chuyên ngành:"
        '
        'txtDon_vi_cong_tac
        '
        Me.txtDon_vi_cong_tac.Location = New System.Drawing.Point(611, 51)
        Me.txtDon_vi_cong_tac.Name = "txtDon_vi_cong_tac"
        Me.txtDon_vi_cong_tac.Size = New System.Drawing.Size(236, 27)
        Me.txtDon_vi_cong_tac.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(435, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Đơn vị công tác:"
        '
        'txtDia_chi_cong_tac
        '
        Me.txtDia_chi_cong_tac.Location = New System.Drawing.Point(611, 87)
        Me.txtDia_chi_cong_tac.Name = "txtDia_chi_cong_tac"
        Me.txtDia_chi_cong_tac.Size = New System.Drawing.Size(236, 27)
        Me.txtDia_chi_cong_tac.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(435, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Địa chỉ công tác:"
        '
        'txtChuc_vu_cong_tac
        '
        Me.txtChuc_vu_cong_tac.Location = New System.Drawing.Point(611, 123)
        Me.txtChuc_vu_cong_tac.Name = "txtChuc_vu_cong_tac"
        Me.txtChuc_vu_cong_tac.Size = New System.Drawing.Size(236, 27)
        Me.txtChuc_vu_cong_tac.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(435, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 20)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Chức vụ công tác:"
        '
        'txtGhi_chu
        '
        Me.txtGhi_chu.Location = New System.Drawing.Point(611, 159)
        Me.txtGhi_chu.Name = "txtGhi_chu"
        Me.txtGhi_chu.Size = New System.Drawing.Size(236, 27)
        Me.txtGhi_chu.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(435, 162)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Ghi chú:"
        '
        'dtpNgay_sinh
        '
        Me.dtpNgay_sinh.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNgay_sinh.Location = New System.Drawing.Point(116, 51)
        Me.dtpNgay_sinh.Name = "dtpNgay_sinh"
        Me.dtpNgay_sinh.Size = New System.Drawing.Size(236, 27)
        Me.dtpNgay_sinh.TabIndex = 20
        '
        'btnLuu
        '
        Me.btnLuu.Image = My.Resources.Resources.Save
        Me.btnLuu.Location = New System.Drawing.Point(723, 199)
        Me.btnLuu.Name = "btnLuu"
        Me.btnLuu.Size = New System.Drawing.Size(124, 31)
        Me.btnLuu.TabIndex = 21
        Me.btnLuu.Text = "Lưu"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lorlaVia_DanhSachCuuSinhVien_ThemMoi
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(866, 234)
        Me.Controls.Add(Me.btnLuu)
        Me.Controls.Add(Me.dtpNgay_sinh)
        Me.Controls.Add(Me.txtGhi_chu)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtChuc_vu_cong_tac)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtDia_chi_cong_tac)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtDon_vi_cong_tac)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtChuyen_nganh)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtKhoa_hoc)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSDT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtHo_ten)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "lorlaVia_DanhSachCuuSinhVien_ThemMoi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thông tin"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtHo_ten As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtSDT As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtKhoa_hoc As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtChuyen_nganh As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtDon_vi_cong_tac As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtDia_chi_cong_tac As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtChuc_vu_cong_tac As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtGhi_chu As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents dtpNgay_sinh As DateTimePicker
    Friend WithEvents btnLuu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorProvider1 As ErrorProvider
End Class
