<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_ThamSoHeThong_ToChucThi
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
        Me.cmbNamHoc = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.So_mon_thi_toi_da = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.nSo_ngay_1tc = New System.Windows.Forms.NumericUpDown()
        Me.nSo_ngay_3tc = New System.Windows.Forms.NumericUpDown()
        Me.nSo_ngay_5tc = New System.Windows.Forms.NumericUpDown()
        Me.nSo_ngay_2tc = New System.Windows.Forms.NumericUpDown()
        Me.nSo_ngay_4tc = New System.Windows.Forms.NumericUpDown()
        Me.nSo_ngay_6tc = New System.Windows.Forms.NumericUpDown()
        Me.nSo_phong_toi_da_1_ca = New System.Windows.Forms.NumericUpDown()
        Me.nSo_mon_thi_toi_da_1_ca = New System.Windows.Forms.NumericUpDown()
        Me.nSo_ca_thi_cn = New System.Windows.Forms.NumericUpDown()
        Me.nSo_ca_thi_toi_da_1_ngay = New System.Windows.Forms.NumericUpDown()
        Me.nSo_ca_thi_t7 = New System.Windows.Forms.NumericUpDown()
        Me.btnLuu = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnThoat = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.nSo_ngay_1tc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSo_ngay_3tc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSo_ngay_5tc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSo_ngay_2tc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSo_ngay_4tc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSo_ngay_6tc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSo_phong_toi_da_1_ca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSo_mon_thi_toi_da_1_ca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSo_ca_thi_cn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSo_ca_thi_toi_da_1_ngay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSo_ca_thi_t7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbNamHoc
        '
        Me.cmbNamHoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNamHoc.FormattingEnabled = True
        Me.cmbNamHoc.Location = New System.Drawing.Point(178, 47)
        Me.cmbNamHoc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbNamHoc.Name = "cmbNamHoc"
        Me.cmbNamHoc.Size = New System.Drawing.Size(121, 24)
        Me.cmbNamHoc.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Năm học tổ chức thi:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(340, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(182, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Số phòng tối đa tại 1 ca thi: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Số ca thi trong 1 ngày: "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Số ca thi ngày Thứ Bảy:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(340, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(162, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Số ca thi ngày Chủ nhật:"
        '
        'So_mon_thi_toi_da
        '
        Me.So_mon_thi_toi_da.AutoSize = True
        Me.So_mon_thi_toi_da.Location = New System.Drawing.Point(340, 80)
        Me.So_mon_thi_toi_da.Name = "So_mon_thi_toi_da"
        Me.So_mon_thi_toi_da.Size = New System.Drawing.Size(185, 17)
        Me.So_mon_thi_toi_da.TabIndex = 1
        Me.So_mon_thi_toi_da.Text = "Số môn thi tối đa tại 1 ca thi:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label7.Location = New System.Drawing.Point(21, 155)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 17)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "* Cách ngày thi theo số tín chỉ:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(149, 198)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 17)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "1 tín chỉ: "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(330, 199)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 17)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "2 tín chỉ:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(149, 228)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 17)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "3 tín chỉ:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(330, 229)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 17)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "4 tín chỉ:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(149, 258)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 17)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "5 tín chỉ:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(313, 259)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 17)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Từ 6 tín chỉ:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnLuu, Me.btnThoat})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(630, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'nSo_ngay_1tc
        '
        Me.nSo_ngay_1tc.Location = New System.Drawing.Point(220, 196)
        Me.nSo_ngay_1tc.Name = "nSo_ngay_1tc"
        Me.nSo_ngay_1tc.Size = New System.Drawing.Size(79, 24)
        Me.nSo_ngay_1tc.TabIndex = 4
        Me.nSo_ngay_1tc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nSo_ngay_3tc
        '
        Me.nSo_ngay_3tc.Location = New System.Drawing.Point(220, 226)
        Me.nSo_ngay_3tc.Name = "nSo_ngay_3tc"
        Me.nSo_ngay_3tc.Size = New System.Drawing.Size(79, 24)
        Me.nSo_ngay_3tc.TabIndex = 4
        Me.nSo_ngay_3tc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nSo_ngay_5tc
        '
        Me.nSo_ngay_5tc.Location = New System.Drawing.Point(219, 256)
        Me.nSo_ngay_5tc.Name = "nSo_ngay_5tc"
        Me.nSo_ngay_5tc.Size = New System.Drawing.Size(79, 24)
        Me.nSo_ngay_5tc.TabIndex = 4
        Me.nSo_ngay_5tc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nSo_ngay_2tc
        '
        Me.nSo_ngay_2tc.Location = New System.Drawing.Point(401, 196)
        Me.nSo_ngay_2tc.Name = "nSo_ngay_2tc"
        Me.nSo_ngay_2tc.Size = New System.Drawing.Size(75, 24)
        Me.nSo_ngay_2tc.TabIndex = 4
        Me.nSo_ngay_2tc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nSo_ngay_4tc
        '
        Me.nSo_ngay_4tc.Location = New System.Drawing.Point(401, 226)
        Me.nSo_ngay_4tc.Name = "nSo_ngay_4tc"
        Me.nSo_ngay_4tc.Size = New System.Drawing.Size(75, 24)
        Me.nSo_ngay_4tc.TabIndex = 4
        Me.nSo_ngay_4tc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nSo_ngay_6tc
        '
        Me.nSo_ngay_6tc.Location = New System.Drawing.Point(401, 256)
        Me.nSo_ngay_6tc.Name = "nSo_ngay_6tc"
        Me.nSo_ngay_6tc.Size = New System.Drawing.Size(75, 24)
        Me.nSo_ngay_6tc.TabIndex = 4
        Me.nSo_ngay_6tc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nSo_phong_toi_da_1_ca
        '
        Me.nSo_phong_toi_da_1_ca.Location = New System.Drawing.Point(526, 48)
        Me.nSo_phong_toi_da_1_ca.Name = "nSo_phong_toi_da_1_ca"
        Me.nSo_phong_toi_da_1_ca.Size = New System.Drawing.Size(75, 24)
        Me.nSo_phong_toi_da_1_ca.TabIndex = 4
        Me.nSo_phong_toi_da_1_ca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nSo_mon_thi_toi_da_1_ca
        '
        Me.nSo_mon_thi_toi_da_1_ca.Location = New System.Drawing.Point(526, 77)
        Me.nSo_mon_thi_toi_da_1_ca.Name = "nSo_mon_thi_toi_da_1_ca"
        Me.nSo_mon_thi_toi_da_1_ca.Size = New System.Drawing.Size(75, 24)
        Me.nSo_mon_thi_toi_da_1_ca.TabIndex = 4
        Me.nSo_mon_thi_toi_da_1_ca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nSo_ca_thi_cn
        '
        Me.nSo_ca_thi_cn.Location = New System.Drawing.Point(526, 106)
        Me.nSo_ca_thi_cn.Name = "nSo_ca_thi_cn"
        Me.nSo_ca_thi_cn.Size = New System.Drawing.Size(75, 24)
        Me.nSo_ca_thi_cn.TabIndex = 4
        Me.nSo_ca_thi_cn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nSo_ca_thi_toi_da_1_ngay
        '
        Me.nSo_ca_thi_toi_da_1_ngay.Location = New System.Drawing.Point(179, 77)
        Me.nSo_ca_thi_toi_da_1_ngay.Name = "nSo_ca_thi_toi_da_1_ngay"
        Me.nSo_ca_thi_toi_da_1_ngay.Size = New System.Drawing.Size(120, 24)
        Me.nSo_ca_thi_toi_da_1_ngay.TabIndex = 4
        Me.nSo_ca_thi_toi_da_1_ngay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nSo_ca_thi_t7
        '
        Me.nSo_ca_thi_t7.Location = New System.Drawing.Point(179, 107)
        Me.nSo_ca_thi_t7.Name = "nSo_ca_thi_t7"
        Me.nSo_ca_thi_t7.Size = New System.Drawing.Size(120, 24)
        Me.nSo_ca_thi_t7.TabIndex = 4
        Me.nSo_ca_thi_t7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnLuu
        '
        Me.btnLuu.Image = My.Resources.Resources.Save
        Me.btnLuu.Name = "btnLuu"
        Me.btnLuu.Size = New System.Drawing.Size(55, 20)
        Me.btnLuu.Text = "Lưu"
        '
        'btnThoat
        '
        Me.btnThoat.Image = My.Resources.Resources.Delete
        Me.btnThoat.Name = "btnThoat"
        Me.btnThoat.Size = New System.Drawing.Size(66, 20)
        Me.btnThoat.Text = "Thoát"
        '
        'lorlaVia_ThamSoHeThong_ToChucThi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 321)
        Me.Controls.Add(Me.nSo_ca_thi_t7)
        Me.Controls.Add(Me.nSo_ca_thi_cn)
        Me.Controls.Add(Me.nSo_ngay_6tc)
        Me.Controls.Add(Me.nSo_ngay_5tc)
        Me.Controls.Add(Me.nSo_ca_thi_toi_da_1_ngay)
        Me.Controls.Add(Me.nSo_mon_thi_toi_da_1_ca)
        Me.Controls.Add(Me.nSo_ngay_4tc)
        Me.Controls.Add(Me.nSo_ngay_3tc)
        Me.Controls.Add(Me.nSo_phong_toi_da_1_ca)
        Me.Controls.Add(Me.nSo_ngay_2tc)
        Me.Controls.Add(Me.nSo_ngay_1tc)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.So_mon_thi_toi_da)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbNamHoc)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "lorlaVia_ThamSoHeThong_ToChucThi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tham số hệ thống tổ chức thi"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.nSo_ngay_1tc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSo_ngay_3tc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSo_ngay_5tc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSo_ngay_2tc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSo_ngay_4tc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSo_ngay_6tc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSo_phong_toi_da_1_ca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSo_mon_thi_toi_da_1_ca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSo_ca_thi_cn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSo_ca_thi_toi_da_1_ngay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSo_ca_thi_t7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbNamHoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents So_mon_thi_toi_da As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents btnLuu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnThoat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nSo_ngay_1tc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSo_ngay_3tc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSo_ngay_5tc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSo_ngay_2tc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSo_ngay_4tc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSo_ngay_6tc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSo_phong_toi_da_1_ca As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSo_mon_thi_toi_da_1_ca As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSo_ca_thi_cn As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSo_ca_thi_toi_da_1_ngay As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSo_ca_thi_t7 As System.Windows.Forms.NumericUpDown
End Class
