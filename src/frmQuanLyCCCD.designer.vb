<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuanLyCCCD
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHoTen = New System.Windows.Forms.TextBox()
        Me.txtSoCMND = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSoDienThoai = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureEdit_MatTruoc = New DevExpress.XtraEditors.PictureEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureEdit_MatSau = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.dtNgaySinh = New System.Windows.Forms.DateTimePicker()
        CType(Me.PictureEdit_MatTruoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit_MatSau.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Họ tên:"
        '
        'txtHoTen
        '
        Me.txtHoTen.Location = New System.Drawing.Point(90, 20)
        Me.txtHoTen.Name = "txtHoTen"
        Me.txtHoTen.Size = New System.Drawing.Size(204, 22)
        Me.txtHoTen.TabIndex = 1
        '
        'txtSoCMND
        '
        Me.txtSoCMND.Location = New System.Drawing.Point(434, 20)
        Me.txtSoCMND.Name = "txtSoCMND"
        Me.txtSoCMND.Size = New System.Drawing.Size(204, 22)
        Me.txtSoCMND.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(314, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Số CMND/CCCD:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Ngày sinh:"
        '
        'txtSoDienThoai
        '
        Me.txtSoDienThoai.Location = New System.Drawing.Point(434, 43)
        Me.txtSoDienThoai.Name = "txtSoDienThoai"
        Me.txtSoDienThoai.Size = New System.Drawing.Size(204, 22)
        Me.txtSoDienThoai.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(333, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Số điện thoại:"
        '
        'PictureEdit_MatTruoc
        '
        Me.PictureEdit_MatTruoc.Location = New System.Drawing.Point(16, 95)
        Me.PictureEdit_MatTruoc.Name = "PictureEdit_MatTruoc"
        Me.PictureEdit_MatTruoc.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.PictureEdit_MatTruoc.Properties.ZoomAccelerationFactor = 1.0R
        Me.PictureEdit_MatTruoc.Size = New System.Drawing.Size(278, 204)
        Me.PictureEdit_MatTruoc.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(181, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Ảnh CMND/CCCD mặt trước"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(333, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(172, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Ảnh CMND/CCCD mặt sau"
        '
        'PictureEdit_MatSau
        '
        Me.PictureEdit_MatSau.Location = New System.Drawing.Point(336, 95)
        Me.PictureEdit_MatSau.Name = "PictureEdit_MatSau"
        Me.PictureEdit_MatSau.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.PictureEdit_MatSau.Properties.ZoomAccelerationFactor = 1.0R
        Me.PictureEdit_MatSau.Size = New System.Drawing.Size(302, 204)
        Me.PictureEdit_MatSau.TabIndex = 10
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(482, 305)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 29)
        Me.cmdSave.TabIndex = 12
        Me.cmdSave.Text = "Lưu"
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(563, 305)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 29)
        Me.cmdExit.TabIndex = 13
        Me.cmdExit.Text = "Thoát"
        '
        'dtNgaySinh
        '
        Me.dtNgaySinh.CustomFormat = "dd/MM/yyyy"
        Me.dtNgaySinh.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtNgaySinh.Location = New System.Drawing.Point(90, 43)
        Me.dtNgaySinh.Name = "dtNgaySinh"
        Me.dtNgaySinh.Size = New System.Drawing.Size(204, 22)
        Me.dtNgaySinh.TabIndex = 14
        '
        'frmQuanLyCCCD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 346)
        Me.Controls.Add(Me.dtNgaySinh)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureEdit_MatSau)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureEdit_MatTruoc)
        Me.Controls.Add(Me.txtSoDienThoai)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSoCMND)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtHoTen)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmQuanLyCCCD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmQuanLyCCCD"
        CType(Me.PictureEdit_MatTruoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit_MatSau.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtHoTen As TextBox
    Friend WithEvents txtSoCMND As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtSoDienThoai As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureEdit_MatTruoc As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents PictureEdit_MatSau As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtNgaySinh As DateTimePicker
End Class
