<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_QuanLyTheSinhVien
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_QuanLyTheSinhVien))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbXinCapLai = New System.Windows.Forms.RadioButton()
        Me.rbChuaCoThe = New System.Windows.Forms.RadioButton()
        Me.rbDaCoThe = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnInTheSinhVien = New DevExpress.XtraEditors.SimpleButton()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExport = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.grcDanhSach = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSach = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colChon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMa_sv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHo_ten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNgay_sinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGioi_tinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNgay_cap_the_sv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.trvLop = New MeldaDex.TreeViewLop()
        Me.chkChon_tat_ca = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.rbXinCapLai)
        Me.Panel1.Controls.Add(Me.rbChuaCoThe)
        Me.Panel1.Controls.Add(Me.rbDaCoThe)
        Me.Panel1.Location = New System.Drawing.Point(320, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(821, 35)
        Me.Panel1.TabIndex = 3
        '
        'rbXinCapLai
        '
        Me.rbXinCapLai.AutoSize = True
        Me.rbXinCapLai.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbXinCapLai.Location = New System.Drawing.Point(537, 4)
        Me.rbXinCapLai.Margin = New System.Windows.Forms.Padding(4)
        Me.rbXinCapLai.Name = "rbXinCapLai"
        Me.rbXinCapLai.Size = New System.Drawing.Size(108, 24)
        Me.rbXinCapLai.TabIndex = 2
        Me.rbXinCapLai.Text = "Xin cấp lại"
        Me.rbXinCapLai.UseVisualStyleBackColor = True
        '
        'rbChuaCoThe
        '
        Me.rbChuaCoThe.AutoSize = True
        Me.rbChuaCoThe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbChuaCoThe.Location = New System.Drawing.Point(277, 4)
        Me.rbChuaCoThe.Margin = New System.Windows.Forms.Padding(4)
        Me.rbChuaCoThe.Name = "rbChuaCoThe"
        Me.rbChuaCoThe.Size = New System.Drawing.Size(120, 24)
        Me.rbChuaCoThe.TabIndex = 1
        Me.rbChuaCoThe.Text = "Chưa có thẻ"
        Me.rbChuaCoThe.UseVisualStyleBackColor = True
        '
        'rbDaCoThe
        '
        Me.rbDaCoThe.AutoSize = True
        Me.rbDaCoThe.Checked = True
        Me.rbDaCoThe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDaCoThe.Location = New System.Drawing.Point(33, 4)
        Me.rbDaCoThe.Margin = New System.Windows.Forms.Padding(4)
        Me.rbDaCoThe.Name = "rbDaCoThe"
        Me.rbDaCoThe.Size = New System.Drawing.Size(102, 24)
        Me.rbDaCoThe.TabIndex = 0
        Me.rbDaCoThe.TabStop = True
        Me.rbDaCoThe.Text = "Đã có thẻ"
        Me.rbDaCoThe.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.btnInTheSinhVien)
        Me.Panel2.Controls.Add(Me.cmdDelete)
        Me.Panel2.Controls.Add(Me.cmdSave)
        Me.Panel2.Controls.Add(Me.cmdExport)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Location = New System.Drawing.Point(320, 430)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(821, 35)
        Me.Panel2.TabIndex = 5
        '
        'btnInTheSinhVien
        '
        Me.btnInTheSinhVien.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInTheSinhVien.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInTheSinhVien.Appearance.Options.UseFont = True
        Me.btnInTheSinhVien.Enabled = False
        Me.btnInTheSinhVien.Image = My.Resources.Resources.Print
        Me.btnInTheSinhVien.ImageIndex = 16
        Me.btnInTheSinhVien.ImageList = Me.ImgMain
        Me.btnInTheSinhVien.Location = New System.Drawing.Point(408, 1)
        Me.btnInTheSinhVien.Margin = New System.Windows.Forms.Padding(4)
        Me.btnInTheSinhVien.Name = "btnInTheSinhVien"
        Me.btnInTheSinhVien.Size = New System.Drawing.Size(152, 30)
        Me.btnInTheSinhVien.TabIndex = 233
        Me.btnInTheSinhVien.Text = "In thẻ sinh viên"
        '
        'ImgMain
        '
        Me.ImgMain.ImageStream = CType(resources.GetObject("ImgMain.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.Image = My.Resources.Resources.Delete
        Me.cmdDelete.ImageIndex = 4
        Me.cmdDelete.ImageList = Me.ImgMain
        Me.cmdDelete.Location = New System.Drawing.Point(146, 0)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(123, 29)
        Me.cmdDelete.TabIndex = 232
        Me.cmdDelete.Text = "Xóa"
        Me.cmdDelete.Visible = False
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.Image = My.Resources.Resources.HosoSV
        Me.cmdSave.ImageIndex = 10
        Me.cmdSave.ImageList = Me.ImgMain
        Me.cmdSave.Location = New System.Drawing.Point(277, 0)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(123, 30)
        Me.cmdSave.TabIndex = 229
        Me.cmdSave.Text = "Cấp thẻ"
        '
        'cmdExport
        '
        Me.cmdExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExport.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExport.Appearance.Options.UseFont = True
        Me.cmdExport.Image = My.Resources.Resources.Edit
        Me.cmdExport.ImageIndex = 6
        Me.cmdExport.ImageList = Me.ImgMain
        Me.cmdExport.Location = New System.Drawing.Point(568, 1)
        Me.cmdExport.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(123, 30)
        Me.cmdExport.TabIndex = 231
        Me.cmdExport.Text = "Xuất Excel"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.Image = My.Resources.Resources.Close
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(694, 1)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(123, 30)
        Me.cmdClose.TabIndex = 228
        Me.cmdClose.Text = "Thoát"
        '
        'grcDanhSach
        '
        Me.grcDanhSach.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSach.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.grcDanhSach.Location = New System.Drawing.Point(320, 62)
        Me.grcDanhSach.MainView = Me.grvDanhSach
        Me.grcDanhSach.Margin = New System.Windows.Forms.Padding(4)
        Me.grcDanhSach.Name = "grcDanhSach"
        Me.grcDanhSach.Size = New System.Drawing.Size(821, 361)
        Me.grcDanhSach.TabIndex = 6
        Me.grcDanhSach.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSach})
        '
        'grvDanhSach
        '
        Me.grvDanhSach.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChon, Me.colMa_sv, Me.colHo_ten, Me.colNgay_sinh, Me.colGioi_tinh, Me.colNgay_cap_the_sv})
        Me.grvDanhSach.GridControl = Me.grcDanhSach
        Me.grvDanhSach.Name = "grvDanhSach"
        Me.grvDanhSach.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvDanhSach.OptionsSelection.MultiSelect = True
        Me.grvDanhSach.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSach.OptionsView.ShowGroupPanel = False
        Me.grvDanhSach.OptionsView.ShowViewCaption = True
        Me.grvDanhSach.ViewCaption = "DANH SÁCH SINH VIÊN"
        '
        'colChon
        '
        Me.colChon.Caption = "Chọn"
        Me.colChon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colChon.FieldName = "Chon"
        Me.colChon.Name = "colChon"
        Me.colChon.Visible = True
        Me.colChon.VisibleIndex = 0
        Me.colChon.Width = 43
        '
        'colMa_sv
        '
        Me.colMa_sv.Caption = "Mã sinh viên"
        Me.colMa_sv.FieldName = "Ma_sv"
        Me.colMa_sv.Name = "colMa_sv"
        Me.colMa_sv.Visible = True
        Me.colMa_sv.VisibleIndex = 1
        Me.colMa_sv.Width = 110
        '
        'colHo_ten
        '
        Me.colHo_ten.Caption = "Họ tên"
        Me.colHo_ten.FieldName = "Ho_ten"
        Me.colHo_ten.Name = "colHo_ten"
        Me.colHo_ten.Visible = True
        Me.colHo_ten.VisibleIndex = 2
        Me.colHo_ten.Width = 88
        '
        'colNgay_sinh
        '
        Me.colNgay_sinh.Caption = "Ngày sinh"
        Me.colNgay_sinh.FieldName = "Ngay_sinh"
        Me.colNgay_sinh.Name = "colNgay_sinh"
        Me.colNgay_sinh.Visible = True
        Me.colNgay_sinh.VisibleIndex = 3
        Me.colNgay_sinh.Width = 88
        '
        'colGioi_tinh
        '
        Me.colGioi_tinh.Caption = "Giới tính"
        Me.colGioi_tinh.FieldName = "Gioi_tinh"
        Me.colGioi_tinh.Name = "colGioi_tinh"
        Me.colGioi_tinh.Visible = True
        Me.colGioi_tinh.VisibleIndex = 4
        Me.colGioi_tinh.Width = 88
        '
        'colNgay_cap_the_sv
        '
        Me.colNgay_cap_the_sv.Caption = "Ngày cấp thẻ"
        Me.colNgay_cap_the_sv.FieldName = "Ngay_cap_the_sv"
        Me.colNgay_cap_the_sv.Name = "colNgay_cap_the_sv"
        Me.colNgay_cap_the_sv.Visible = True
        Me.colNgay_cap_the_sv.VisibleIndex = 5
        Me.colNgay_cap_the_sv.Width = 96
        '
        'trvLop
        '
        Me.trvLop.dtLop = Nothing
        Me.trvLop.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.trvLop.Location = New System.Drawing.Point(2, 0)
        Me.trvLop.Name = "trvLop"
        Me.trvLop.Size = New System.Drawing.Size(311, 465)
        Me.trvLop.TabIndex = 7
        '
        'chkChon_tat_ca
        '
        Me.chkChon_tat_ca.AutoSize = True
        Me.chkChon_tat_ca.Location = New System.Drawing.Point(320, 42)
        Me.chkChon_tat_ca.Name = "chkChon_tat_ca"
        Me.chkChon_tat_ca.Size = New System.Drawing.Size(102, 21)
        Me.chkChon_tat_ca.TabIndex = 8
        Me.chkChon_tat_ca.Text = "Chọn tất cả"
        Me.chkChon_tat_ca.UseVisualStyleBackColor = True
        '
        'lorlaVia_QuanLyTheSinhVien
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1141, 465)
        Me.Controls.Add(Me.chkChon_tat_ca)
        Me.Controls.Add(Me.trvLop)
        Me.Controls.Add(Me.grcDanhSach)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "lorlaVia_QuanLyTheSinhVien"
        Me.Text = "lorlaVia_QuanLyTheSinhVien"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents rbXinCapLai As RadioButton
    Friend WithEvents rbChuaCoThe As RadioButton
    Friend WithEvents rbDaCoThe As RadioButton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents grcDanhSach As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSach As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colHo_ten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNgay_sinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGioi_tinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNgay_cap_the_sv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colChon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colMa_sv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents trvLop As TreeViewLop
    Friend WithEvents chkChon_tat_ca As CheckBox
    Friend WithEvents btnInTheSinhVien As DevExpress.XtraEditors.SimpleButton
End Class
