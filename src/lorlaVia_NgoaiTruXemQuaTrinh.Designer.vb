<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_NgoaiTruXemQuaTrinh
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_NgoaiTruXemQuaTrinh))
        Me.lblTen = New System.Windows.Forms.Label()
        Me.grdThongTinNgoaiTru = New System.Windows.Forms.DataGridView()
        Me.Tu_ngay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Den_ngay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ten_phuong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dia_chi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dien_thoai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ten_chu_ho = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ghi_chu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdThongTinNgoaiTru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTen
        '
        Me.lblTen.BackColor = System.Drawing.Color.Transparent
        Me.lblTen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTen.Location = New System.Drawing.Point(9, 18)
        Me.lblTen.Name = "lblTen"
        Me.lblTen.Size = New System.Drawing.Size(773, 60)
        Me.lblTen.TabIndex = 105
        Me.lblTen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grdThongTinNgoaiTru
        '
        Me.grdThongTinNgoaiTru.AllowUserToAddRows = False
        Me.grdThongTinNgoaiTru.AllowUserToDeleteRows = False
        Me.grdThongTinNgoaiTru.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdThongTinNgoaiTru.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdThongTinNgoaiTru.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdThongTinNgoaiTru.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdThongTinNgoaiTru.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tu_ngay, Me.Den_ngay, Me.Ten_phuong, Me.Dia_chi, Me.Dien_thoai, Me.Ten_chu_ho, Me.Ghi_chu})
        Me.grdThongTinNgoaiTru.Location = New System.Drawing.Point(0, 81)
        Me.grdThongTinNgoaiTru.Name = "grdThongTinNgoaiTru"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdThongTinNgoaiTru.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdThongTinNgoaiTru.Size = New System.Drawing.Size(864, 368)
        Me.grdThongTinNgoaiTru.TabIndex = 106
        '
        'Tu_ngay
        '
        Me.Tu_ngay.DataPropertyName = "Tu_ngay"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Format = "dd/MM/yyyy"
        Me.Tu_ngay.DefaultCellStyle = DataGridViewCellStyle3
        Me.Tu_ngay.HeaderText = "Từ ngày"
        Me.Tu_ngay.MinimumWidth = 110
        Me.Tu_ngay.Name = "Tu_ngay"
        Me.Tu_ngay.ReadOnly = True
        Me.Tu_ngay.Width = 110
        '
        'Den_ngay
        '
        Me.Den_ngay.DataPropertyName = "Den_ngay"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "dd/MM/yyyy"
        Me.Den_ngay.DefaultCellStyle = DataGridViewCellStyle4
        Me.Den_ngay.HeaderText = "Đến ngày"
        Me.Den_ngay.MinimumWidth = 110
        Me.Den_ngay.Name = "Den_ngay"
        Me.Den_ngay.Width = 110
        '
        'Ten_phuong
        '
        Me.Ten_phuong.DataPropertyName = "Ten_phuong"
        Me.Ten_phuong.HeaderText = "Phường"
        Me.Ten_phuong.MinimumWidth = 111
        Me.Ten_phuong.Name = "Ten_phuong"
        Me.Ten_phuong.ReadOnly = True
        Me.Ten_phuong.Width = 111
        '
        'Dia_chi
        '
        Me.Dia_chi.DataPropertyName = "Dia_chi"
        Me.Dia_chi.HeaderText = "Địa chỉ"
        Me.Dia_chi.MinimumWidth = 200
        Me.Dia_chi.Name = "Dia_chi"
        Me.Dia_chi.Width = 200
        '
        'Dien_thoai
        '
        Me.Dien_thoai.DataPropertyName = "Dien_thoai"
        Me.Dien_thoai.HeaderText = "Điện thoại"
        Me.Dien_thoai.MinimumWidth = 100
        Me.Dien_thoai.Name = "Dien_thoai"
        '
        'Ten_chu_ho
        '
        Me.Ten_chu_ho.DataPropertyName = "Ten_chu_ho"
        Me.Ten_chu_ho.HeaderText = "Chủ hộ"
        Me.Ten_chu_ho.MinimumWidth = 100
        Me.Ten_chu_ho.Name = "Ten_chu_ho"
        Me.Ten_chu_ho.Width = 150
        '
        'Ghi_chu
        '
        Me.Ghi_chu.DataPropertyName = "Ghi_chu"
        Me.Ghi_chu.HeaderText = "Ghi chú"
        Me.Ghi_chu.MinimumWidth = 100
        Me.Ghi_chu.Name = "Ghi_chu"
        Me.Ghi_chu.ReadOnly = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.ImageIndex = 4
        Me.cmdDelete.ImageList = Me.ImgMain
        Me.cmdDelete.Location = New System.Drawing.Point(690, 455)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(89, 30)
        Me.cmdDelete.TabIndex = 246
        Me.cmdDelete.Text = "Xóa"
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
        'cmdEdit
        '
        Me.cmdEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEdit.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Appearance.Options.UseFont = True
        Me.cmdEdit.ImageIndex = 12
        Me.cmdEdit.ImageList = Me.ImgMain
        Me.cmdEdit.Location = New System.Drawing.Point(596, 455)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(89, 30)
        Me.cmdEdit.TabIndex = 245
        Me.cmdEdit.Text = "Sửa"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(783, 455)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(77, 30)
        Me.cmdClose.TabIndex = 244
        Me.cmdClose.Text = "Thoát"
        '
        'lorlaVia_NgoaiTruXemQuaTrinh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 490)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.grdThongTinNgoaiTru)
        Me.Controls.Add(Me.lblTen)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "lorlaVia_NgoaiTruXemQuaTrinh"
        Me.Text = "Quản lý ngoại trú"
        CType(Me.grdThongTinNgoaiTru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTen As System.Windows.Forms.Label
    Friend WithEvents grdThongTinNgoaiTru As System.Windows.Forms.DataGridView
    Friend WithEvents Tu_ngay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Den_ngay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ten_phuong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dia_chi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dien_thoai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ten_chu_ho As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ghi_chu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
End Class
