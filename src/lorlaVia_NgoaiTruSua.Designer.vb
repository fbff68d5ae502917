<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_NgoaiTruSua
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_NgoaiTruSua))
        Me.dtmTu_ngay = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDia_chi = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtTen_chu_ho = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDien_thoai = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGhi_chu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTen = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbID_phuong = New System.Windows.Forms.ComboBox()
        Me.dtmDen_ngay = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtmTu_ngay
        '
        Me.dtmTu_ngay.Checked = False
        Me.dtmTu_ngay.CustomFormat = "dd/MM/yyyy"
        Me.dtmTu_ngay.Enabled = False
        Me.dtmTu_ngay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmTu_ngay.Location = New System.Drawing.Point(123, 129)
        Me.dtmTu_ngay.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtmTu_ngay.Name = "dtmTu_ngay"
        Me.dtmTu_ngay.ShowCheckBox = True
        Me.dtmTu_ngay.Size = New System.Drawing.Size(143, 26)
        Me.dtmTu_ngay.TabIndex = 43
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(9, 128)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(107, 28)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Từ ngày : "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDia_chi
        '
        Me.txtDia_chi.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDia_chi.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDia_chi.Location = New System.Drawing.Point(123, 198)
        Me.txtDia_chi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtDia_chi.MaxLength = 50
        Me.txtDia_chi.Multiline = True
        Me.txtDia_chi.Name = "txtDia_chi"
        Me.txtDia_chi.Size = New System.Drawing.Size(490, 27)
        Me.txtDia_chi.TabIndex = 97
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(9, 198)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 28)
        Me.Label11.TabIndex = 98
        Me.Label11.Text = "Địa chỉ : "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTen_chu_ho
        '
        Me.TxtTen_chu_ho.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TxtTen_chu_ho.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TxtTen_chu_ho.Location = New System.Drawing.Point(377, 237)
        Me.TxtTen_chu_ho.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtTen_chu_ho.MaxLength = 50
        Me.TxtTen_chu_ho.Multiline = True
        Me.TxtTen_chu_ho.Name = "TxtTen_chu_ho"
        Me.TxtTen_chu_ho.Size = New System.Drawing.Size(235, 27)
        Me.TxtTen_chu_ho.TabIndex = 99
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(271, 237)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 28)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "Tên chủ hộ :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDien_thoai
        '
        Me.txtDien_thoai.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDien_thoai.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDien_thoai.Location = New System.Drawing.Point(123, 237)
        Me.txtDien_thoai.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtDien_thoai.MaxLength = 50
        Me.txtDien_thoai.Multiline = True
        Me.txtDien_thoai.Name = "txtDien_thoai"
        Me.txtDien_thoai.Size = New System.Drawing.Size(139, 27)
        Me.txtDien_thoai.TabIndex = 101
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(9, 237)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 28)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Điện Thoại : "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGhi_chu
        '
        Me.txtGhi_chu.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtGhi_chu.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtGhi_chu.Location = New System.Drawing.Point(123, 274)
        Me.txtGhi_chu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGhi_chu.MaxLength = 50
        Me.txtGhi_chu.Multiline = True
        Me.txtGhi_chu.Name = "txtGhi_chu"
        Me.txtGhi_chu.Size = New System.Drawing.Size(490, 83)
        Me.txtGhi_chu.TabIndex = 103
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(9, 274)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 28)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "Ghi chú : "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTen
        '
        Me.lblTen.BackColor = System.Drawing.Color.Transparent
        Me.lblTen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTen.Location = New System.Drawing.Point(12, 7)
        Me.lblTen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTen.Name = "lblTen"
        Me.lblTen.Size = New System.Drawing.Size(598, 112)
        Me.lblTen.TabIndex = 105
        Me.lblTen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(9, 160)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 28)
        Me.Label4.TabIndex = 106
        Me.Label4.Text = "Phường : "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbID_phuong
        '
        Me.cmbID_phuong.FormattingEnabled = True
        Me.cmbID_phuong.Location = New System.Drawing.Point(123, 162)
        Me.cmbID_phuong.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbID_phuong.Name = "cmbID_phuong"
        Me.cmbID_phuong.Size = New System.Drawing.Size(489, 27)
        Me.cmbID_phuong.TabIndex = 107
        '
        'dtmDen_ngay
        '
        Me.dtmDen_ngay.Checked = False
        Me.dtmDen_ngay.CustomFormat = "dd/MM/yyyy"
        Me.dtmDen_ngay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmDen_ngay.Location = New System.Drawing.Point(469, 128)
        Me.dtmDen_ngay.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtmDen_ngay.Name = "dtmDen_ngay"
        Me.dtmDen_ngay.ShowCheckBox = True
        Me.dtmDen_ngay.Size = New System.Drawing.Size(143, 26)
        Me.dtmDen_ngay.TabIndex = 108
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(355, 127)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 28)
        Me.Label5.TabIndex = 109
        Me.Label5.Text = "Đến ngày : "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageIndex = 10
        Me.cmdSave.ImageList = Me.ImgMain
        Me.cmdSave.Location = New System.Drawing.Point(406, 363)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(100, 30)
        Me.cmdSave.TabIndex = 244
        Me.cmdSave.Text = "Lưu"
        '
        'ImgMain
        '
        Me.ImgMain.ImageStream = CType(resources.GetObject("ImgMain.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImgMain.Images.SetKeyName(0, "Add.png")
        Me.ImgMain.Images.SetKeyName(1, "Back.png")
        Me.ImgMain.Images.SetKeyName(2, "Bar Chart.png")
        Me.ImgMain.Images.SetKeyName(3, "Comment.png")
        Me.ImgMain.Images.SetKeyName(4, "Delete.png")
        Me.ImgMain.Images.SetKeyName(5, "Email.png")
        Me.ImgMain.Images.SetKeyName(6, "excel.ico")
        Me.ImgMain.Images.SetKeyName(7, "Exit.png")
        Me.ImgMain.Images.SetKeyName(8, "Info.png")
        Me.ImgMain.Images.SetKeyName(9, "Line Chart.png")
        Me.ImgMain.Images.SetKeyName(10, "Load.png")
        Me.ImgMain.Images.SetKeyName(11, "Loading.png")
        Me.ImgMain.Images.SetKeyName(12, "Modify.png")
        Me.ImgMain.Images.SetKeyName(13, "Next.png")
        Me.ImgMain.Images.SetKeyName(14, "Picture.png")
        Me.ImgMain.Images.SetKeyName(15, "Pie Chart.png")
        Me.ImgMain.Images.SetKeyName(16, "Print.png")
        Me.ImgMain.Images.SetKeyName(17, "Profile.png")
        Me.ImgMain.Images.SetKeyName(18, "Save.png")
        Me.ImgMain.Images.SetKeyName(19, "Search.png")
        Me.ImgMain.Images.SetKeyName(20, "Warning.png")
        Me.ImgMain.Images.SetKeyName(21, "word.ico")
        Me.ImgMain.Images.SetKeyName(22, "1665.ico")
        Me.ImgMain.Images.SetKeyName(23, "1669.ico")
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(514, 363)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(100, 30)
        Me.cmdClose.TabIndex = 243
        Me.cmdClose.Text = "Thoát"
        '
        'lorlaVia_NgoaiTruSua
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 398)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.dtmDen_ngay)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbID_phuong)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblTen)
        Me.Controls.Add(Me.txtGhi_chu)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDien_thoai)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtTen_chu_ho)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDia_chi)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.dtmTu_ngay)
        Me.Controls.Add(Me.Label10)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "lorlaVia_NgoaiTruSua"
        Me.Text = "NGOAI TRU"
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtmTu_ngay As DateTimePicker
    Friend WithEvents Label10 As Label
    Friend WithEvents txtDia_chi As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TxtTen_chu_ho As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDien_thoai As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtGhi_chu As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lblTen As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbID_phuong As ComboBox
    Friend WithEvents dtmDen_ngay As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
End Class
