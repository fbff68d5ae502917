<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_XetHocTiep_ChonMonChuyenDiem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_XetHocTiep_ChonMonChuyenDiem))
        Me.grcDaChon = New DevExpress.XtraGrid.GridControl()
        Me.grvDaChon = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grcHocPhanChuyen = New DevExpress.XtraGrid.GridControl()
        Me.grvHocPhanChuyen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grcHocPhanCu = New DevExpress.XtraGrid.GridControl()
        Me.grvHocPhanCu = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridTen_mon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdHuy_diem_chon = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        CType(Me.grcDaChon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDaChon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcHocPhanChuyen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvHocPhanChuyen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcHocPhanCu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvHocPhanCu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grcDaChon
        '
        Me.grcDaChon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDaChon.Location = New System.Drawing.Point(3, 42)
        Me.grcDaChon.MainView = Me.grvDaChon
        Me.grcDaChon.Name = "grcDaChon"
        Me.grcDaChon.Size = New System.Drawing.Size(1238, 302)
        Me.grcDaChon.TabIndex = 241
        Me.grcDaChon.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDaChon})
        '
        'grvDaChon
        '
        Me.grvDaChon.Appearance.HeaderPanel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grvDaChon.Appearance.HeaderPanel.Options.UseFont = True
        Me.grvDaChon.Appearance.Row.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grvDaChon.Appearance.Row.Options.UseFont = True
        Me.grvDaChon.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn20, Me.GridColumn5, Me.GridColumn6, Me.GridColumn1, Me.GridColumn3, Me.GridColumn4})
        Me.grvDaChon.GridControl = Me.grcDaChon
        Me.grvDaChon.Name = "grvDaChon"
        Me.grvDaChon.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvDaChon.OptionsSelection.MultiSelect = True
        Me.grvDaChon.OptionsView.ShowAutoFilterRow = True
        Me.grvDaChon.OptionsView.ShowGroupPanel = False
        Me.grvDaChon.OptionsView.ShowViewCaption = True
        Me.grvDaChon.ViewCaption = "DANH SÁCH CÁC HỌC PHẦN ĐÃ CHỌN ĐỂ CHUYỂN ĐIỂM"
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Mã HP cũ"
        Me.GridColumn20.FieldName = "Ky_hieu_cu"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 0
        Me.GridColumn20.Width = 92
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Học phần cũ"
        Me.GridColumn5.FieldName = "Ten_mon_cu"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        Me.GridColumn5.Width = 228
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Số tín chỉ"
        Me.GridColumn6.FieldName = "So_hoc_trinh_cu"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 2
        Me.GridColumn6.Width = 274
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Mã HP chuyển"
        Me.GridColumn1.FieldName = "Ky_hieu_chuyen"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 3
        Me.GridColumn1.Width = 142
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Học phần chuyển"
        Me.GridColumn3.FieldName = "Ten_mon_chuyen"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 279
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Số tín chỉ"
        Me.GridColumn4.FieldName = "So_hoc_trinh_chuyen"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        Me.GridColumn4.Width = 108
        '
        'grcHocPhanChuyen
        '
        Me.grcHocPhanChuyen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grcHocPhanChuyen.Location = New System.Drawing.Point(0, 0)
        Me.grcHocPhanChuyen.MainView = Me.grvHocPhanChuyen
        Me.grcHocPhanChuyen.Name = "grcHocPhanChuyen"
        Me.grcHocPhanChuyen.Size = New System.Drawing.Size(633, 313)
        Me.grcHocPhanChuyen.TabIndex = 240
        Me.grcHocPhanChuyen.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvHocPhanChuyen})
        '
        'grvHocPhanChuyen
        '
        Me.grvHocPhanChuyen.Appearance.HeaderPanel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grvHocPhanChuyen.Appearance.HeaderPanel.Options.UseFont = True
        Me.grvHocPhanChuyen.Appearance.Row.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grvHocPhanChuyen.Appearance.Row.Options.UseFont = True
        Me.grvHocPhanChuyen.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12, Me.GridColumn16, Me.GridColumn13, Me.GridColumn14})
        Me.grvHocPhanChuyen.GridControl = Me.grcHocPhanChuyen
        Me.grvHocPhanChuyen.Name = "grvHocPhanChuyen"
        Me.grvHocPhanChuyen.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvHocPhanChuyen.OptionsSelection.MultiSelect = True
        Me.grvHocPhanChuyen.OptionsView.ShowAutoFilterRow = True
        Me.grvHocPhanChuyen.OptionsView.ShowGroupPanel = False
        Me.grvHocPhanChuyen.OptionsView.ShowViewCaption = True
        Me.grvHocPhanChuyen.ViewCaption = "DANH SÁCH HỌC PHẦN CTDT MỚI"
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Chọn"
        Me.GridColumn12.FieldName = "Chon"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Width = 95
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Mã HP"
        Me.GridColumn16.FieldName = "Ky_hieu"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Học phần"
        Me.GridColumn13.FieldName = "Ten_mon"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 1
        Me.GridColumn13.Width = 328
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Số tín chỉ"
        Me.GridColumn14.FieldName = "So_hoc_trinh"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 2
        Me.GridColumn14.Width = 150
        '
        'grcHocPhanCu
        '
        Me.grcHocPhanCu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grcHocPhanCu.Location = New System.Drawing.Point(0, 0)
        Me.grcHocPhanCu.MainView = Me.grvHocPhanCu
        Me.grcHocPhanCu.Name = "grcHocPhanCu"
        Me.grcHocPhanCu.Size = New System.Drawing.Size(612, 313)
        Me.grcHocPhanCu.TabIndex = 239
        Me.grcHocPhanCu.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvHocPhanCu})
        '
        'grvHocPhanCu
        '
        Me.grvHocPhanCu.Appearance.HeaderPanel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grvHocPhanCu.Appearance.HeaderPanel.Options.UseFont = True
        Me.grvHocPhanCu.Appearance.Row.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grvHocPhanCu.Appearance.Row.Options.UseFont = True
        Me.grvHocPhanCu.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn15, Me.GridTen_mon, Me.GridColumn2})
        Me.grvHocPhanCu.GridControl = Me.grcHocPhanCu
        Me.grvHocPhanCu.Name = "grvHocPhanCu"
        Me.grvHocPhanCu.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvHocPhanCu.OptionsSelection.MultiSelect = True
        Me.grvHocPhanCu.OptionsView.ShowAutoFilterRow = True
        Me.grvHocPhanCu.OptionsView.ShowGroupPanel = False
        Me.grvHocPhanCu.OptionsView.ShowViewCaption = True
        Me.grvHocPhanCu.ViewCaption = "DANH SÁCH HỌC PHẦN CTDT CŨ"
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Chọn"
        Me.GridColumn10.FieldName = "Chon"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Width = 52
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Mã HP"
        Me.GridColumn15.FieldName = "Ky_hieu"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        Me.GridColumn15.Width = 64
        '
        'GridTen_mon
        '
        Me.GridTen_mon.Caption = "Học phần"
        Me.GridTen_mon.FieldName = "Ten_mon"
        Me.GridTen_mon.Name = "GridTen_mon"
        Me.GridTen_mon.OptionsColumn.ReadOnly = True
        Me.GridTen_mon.Visible = True
        Me.GridTen_mon.VisibleIndex = 1
        Me.GridTen_mon.Width = 250
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Số tín chỉ"
        Me.GridColumn2.FieldName = "So_hoc_trinh"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 76
        '
        'cmdHuy_diem_chon
        '
        Me.cmdHuy_diem_chon.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHuy_diem_chon.Appearance.Options.UseFont = True
        Me.cmdHuy_diem_chon.Image = CType(resources.GetObject("cmdHuy_diem_chon.Image"), System.Drawing.Image)
        Me.cmdHuy_diem_chon.ImageIndex = 4
        Me.cmdHuy_diem_chon.Location = New System.Drawing.Point(609, 9)
        Me.cmdHuy_diem_chon.Name = "cmdHuy_diem_chon"
        Me.cmdHuy_diem_chon.Size = New System.Drawing.Size(114, 27)
        Me.cmdHuy_diem_chon.TabIndex = 242
        Me.cmdHuy_diem_chon.Text = "Hủy"
        '
        'cmdAdd
        '
        Me.cmdAdd.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Appearance.Options.UseFont = True
        Me.cmdAdd.Image = CType(resources.GetObject("cmdAdd.Image"), System.Drawing.Image)
        Me.cmdAdd.ImageIndex = 0
        Me.cmdAdd.Location = New System.Drawing.Point(494, 8)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(109, 27)
        Me.cmdAdd.TabIndex = 238
        Me.cmdAdd.Text = "Kế thừa"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grcHocPhanCu)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grcHocPhanChuyen)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1253, 313)
        Me.SplitContainerControl1.SplitterPosition = 612
        Me.SplitContainerControl1.TabIndex = 243
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.SplitContainerControl1)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.cmdAdd)
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.grcDaChon)
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.cmdHuy_diem_chon)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1253, 684)
        Me.SplitContainerControl2.SplitterPosition = 313
        Me.SplitContainerControl2.TabIndex = 244
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'lorlaVia_XetHocTiep_ChonMonChuyenDiem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1253, 684)
        Me.Controls.Add(Me.SplitContainerControl2)
        Me.Name = "lorlaVia_XetHocTiep_ChonMonChuyenDiem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "lorlaVia_XetHocTiep_ChonMonChuyenDiem"
        CType(Me.grcDaChon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDaChon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcHocPhanChuyen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvHocPhanChuyen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcHocPhanCu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvHocPhanCu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdHuy_diem_chon As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grcDaChon As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDaChon As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grcHocPhanChuyen As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvHocPhanChuyen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grcHocPhanCu As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvHocPhanCu As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridTen_mon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
End Class
