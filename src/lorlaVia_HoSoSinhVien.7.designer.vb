Partial Class lorlaVia_HoSoSinhVien
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Tu_ngay"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn39.HeaderText = "Từ ngày"
        Me.DataGridViewTextBoxColumn39.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Den_ngay"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn40.HeaderText = "Đến ngày"
        Me.DataGridViewTextBoxColumn40.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "Noi_o"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Nơi ở"
        Me.DataGridViewTextBoxColumn41.MinimumWidth = 560
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Width = 560
        Me.DataGridView10.AllowUserToAddRows = False
        Me.DataGridView10.AllowUserToDeleteRows = False
        Me.DataGridView10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView10.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45})
        Me.DataGridView10.Location = New System.Drawing.Point(3, 165)
        Me.DataGridView10.Name = "DataGridView10"
        Me.DataGridView10.ReadOnly = True
        Me.DataGridView10.RowHeadersVisible = False
        Me.DataGridView10.Size = New System.Drawing.Size(778, 168)
        Me.DataGridView10.TabIndex = 2
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "ngay_thang"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn42.HeaderText = "Ngày tháng"
        Me.DataGridViewTextBoxColumn42.MinimumWidth = 110
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Width = 110
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "Noi_dung"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Nội dung"
        Me.DataGridViewTextBoxColumn43.MinimumWidth = 400
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 400
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "ket_qua"
        Me.DataGridViewTextBoxColumn44.HeaderText = "Kết quả"
        Me.DataGridViewTextBoxColumn44.MinimumWidth = 120
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Width = 120
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "Diem_thuong"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn45.HeaderText = "Điểm thưởng"
        Me.DataGridViewTextBoxColumn45.MinimumWidth = 130
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Width = 130
        Me.DataGridView11.AllowUserToAddRows = False
        Me.DataGridView11.AllowUserToDeleteRows = False
        Me.DataGridView11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView11.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47})
        Me.DataGridView11.Location = New System.Drawing.Point(395, 3)
        Me.DataGridView11.Name = "DataGridView11"
        Me.DataGridView11.ReadOnly = True
        Me.DataGridView11.RowHeadersVisible = False
        Me.DataGridView11.Size = New System.Drawing.Size(386, 156)
        Me.DataGridView11.TabIndex = 1
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "Ten_giay_to"
        Me.DataGridViewTextBoxColumn46.HeaderText = "Tên giấy tờ"
        Me.DataGridViewTextBoxColumn46.MinimumWidth = 210
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Width = 210
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "Ghi_chu_nop"
        Me.DataGridViewTextBoxColumn47.HeaderText = "Ghi chú nộp"
        Me.DataGridViewTextBoxColumn47.MinimumWidth = 130
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Width = 130
        Me.DataGridView12.AllowUserToAddRows = False
        Me.DataGridView12.AllowUserToDeleteRows = False
        Me.DataGridView12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView12.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51})
        Me.DataGridView12.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView12.Name = "DataGridView12"
        Me.DataGridView12.ReadOnly = True
        Me.DataGridView12.RowHeadersVisible = False
        Me.DataGridView12.Size = New System.Drawing.Size(386, 156)
        Me.DataGridView12.TabIndex = 0
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "Chuc_danh"
        Me.DataGridViewTextBoxColumn48.HeaderText = "Chức danh"
        Me.DataGridViewTextBoxColumn48.MinimumWidth = 105
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Width = 105
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "Chuc_danh_kiem"
        Me.DataGridViewTextBoxColumn49.HeaderText = "CD Kiêm"
        Me.DataGridViewTextBoxColumn49.MinimumWidth = 90
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Width = 90
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "nam_bat_dau"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Năm đầu"
        Me.DataGridViewTextBoxColumn50.MinimumWidth = 95
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Width = 95
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "nam_ket_thuc"
        Me.DataGridViewTextBoxColumn51.HeaderText = "Năm cuối"
        Me.DataGridViewTextBoxColumn51.MinimumWidth = 95
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Width = 95
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.ImageIndex = 4
        Me.cmdDelete.ImageList = Me.ImgMain
        Me.cmdDelete.Location = New System.Drawing.Point(637, 621)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(97, 25)
        Me.cmdDelete.TabIndex = 245
        Me.cmdDelete.Text = "Xóa"
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageIndex = 7
        Me.cmdExit.ImageList = Me.ImgMain
        Me.cmdExit.Location = New System.Drawing.Point(1133, 621)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(97, 25)
        Me.cmdExit.TabIndex = 243
        Me.cmdExit.Text = "Thoát"
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageIndex = 10
        Me.cmdSave.ImageList = Me.ImgMain
        Me.cmdSave.Location = New System.Drawing.Point(532, 621)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(97, 25)
        Me.cmdSave.TabIndex = 244
        Me.cmdSave.Text = "Lưu"
        Me.cmdRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRemove.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.Appearance.Options.UseFont = True
        Me.cmdRemove.ImageIndex = 3
        Me.cmdRemove.ImageList = Me.ImgMain
        Me.cmdRemove.Location = New System.Drawing.Point(1028, 621)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(97, 25)
        Me.cmdRemove.TabIndex = 243
        Me.cmdRemove.Text = "Chuyển lớp"
        Me.cmdPrintList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrintList.DropDownControl = Me.PopupMenu1
        Me.cmdPrintList.Enabled = False
        Me.cmdPrintList.ImageIndex = 16
        Me.cmdPrintList.ImageList = Me.ImgMain
        Me.cmdPrintList.Location = New System.Drawing.Point(742, 621)
        Me.cmdPrintList.Name = "cmdPrintList"
        Me.cmdPrintList.Size = New System.Drawing.Size(135, 25)
        Me.cmdPrintList.TabIndex = 247
        Me.cmdPrintList.Text = "In báo cáo"
        Me.cmdPrintList.Visible = False
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdPrint1), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdPrint2)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.cmdPrint1.Caption = "Hồ sơ sinh viên"
        Me.cmdPrint1.Id = 0
        Me.cmdPrint1.ImageIndex = 16
        Me.cmdPrint1.Name = "cmdPrint1"
        Me.cmdPrint2.Caption = "Lý lịch trích ngang"
        Me.cmdPrint2.Id = 1
        Me.cmdPrint2.ImageIndex = 16
        Me.cmdPrint2.Name = "cmdPrint2"
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImgMain
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdPrint1, Me.cmdPrint2, Me.cmdPrint_BDTK, Me.cmdPrint_TheoKyH4, Me.cmdPrint_DHDT})
        Me.BarManager1.MaxItemId = 5
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1236, 0)
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 647)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1236, 0)
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 647)
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1236, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 647)
        Me.cmdPrint_BDTK.Caption = "In bảng điểm toàn khóa"
        Me.cmdPrint_BDTK.Id = 2
        Me.cmdPrint_BDTK.ImageIndex = 16
        Me.cmdPrint_BDTK.Name = "cmdPrint_BDTK"
        Me.cmdPrint_TheoKyH4.Caption = "In bảng điểm theo kỳ"
        Me.cmdPrint_TheoKyH4.Enabled = False
        Me.cmdPrint_TheoKyH4.Id = 3
        Me.cmdPrint_TheoKyH4.ImageIndex = 16
        Me.cmdPrint_TheoKyH4.Name = "cmdPrint_TheoKyH4"
        Me.cmdPrint_TheoKyH4.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        Me.cmdPrint_DHDT.Caption = "Bảng ghi điểm thi"
        Me.cmdPrint_DHDT.Enabled = False
        Me.cmdPrint_DHDT.Id = 4
        Me.cmdPrint_DHDT.ImageIndex = 16
        Me.cmdPrint_DHDT.Name = "cmdPrint_DHDT"
        Me.cmdPrint_DHDT.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        Me.PopupMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdPrint_BDTK), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdPrint_TheoKyH4), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdPrint_DHDT)})
        Me.PopupMenu2.Manager = Me.BarManager1
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.cmdPrint_BangDiem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint_BangDiem.DropDownControl = Me.PopupMenu2
        Me.cmdPrint_BangDiem.ImageIndex = 16
        Me.cmdPrint_BangDiem.ImageList = Me.ImgMain
        Me.cmdPrint_BangDiem.Location = New System.Drawing.Point(885, 621)
        Me.cmdPrint_BangDiem.Name = "cmdPrint_BangDiem"
        Me.cmdPrint_BangDiem.Size = New System.Drawing.Size(135, 25)
        Me.cmdPrint_BangDiem.TabIndex = 252
        Me.cmdPrint_BangDiem.Text = "In bảng điểm"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1236, 647)
        Me.Controls.Add(Me.cmdPrint_BangDiem)
        Me.Controls.Add(Me.cmdPrintList)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.tabHoSoSinhVien)
        Me.Controls.Add(Me.ToolBarlHoSo)
        Me.Controls.Add(Me.lblXa_phuong)
        Me.Controls.Add(Me.txtPhuong)
        Me.Controls.Add(Me.lblQue_quan)
        Me.Controls.Add(Me.txtQue_quan)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "lorlaVia_HoSoSinhVien"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HỒ SƠ SINH VIÊN"
        CType(Me.ToolBarlHoSo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolBarlHoSo.ResumeLayout(False)
        Me.ToolBarlHoSo.PerformLayout()
        Me.tabHoSoSinhVien.ResumeLayout(False)
        Me.tabLy_lich.ResumeLayout(False)
        Me.tabLy_lich.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.picAnh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tabLy_lich_bo_sung.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tabHoc_tap.ResumeLayout(False)
        CType(Me.grdViewDiem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRen_luyen.ResumeLayout(False)
        CType(Me.grdViewKhenThuong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewKyLuat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDanhHieuThiDua, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRenLuyen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTai_chinh.ResumeLayout(False)
        CType(Me.grdViewThuKhac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHocPhi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHocBong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabKhac.ResumeLayout(False)
        CType(Me.grdViewNoiNgoaiTru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHoatDongDoanThe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGiayToNop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCanBoLop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTotNghiep.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.tabQuaTrinhVaoRa.ResumeLayout(False)
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvQuaTrinhVaora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.DataGridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
