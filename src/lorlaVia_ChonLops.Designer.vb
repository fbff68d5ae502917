<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_ChonLops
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbKhoa_hoc = New System.Windows.Forms.ComboBox()
        Me.cmbKhoa = New System.Windows.Forms.ComboBox()
        Me.cmbHe = New System.Windows.Forms.ComboBox()
        Me.grcDanhSachLop = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSachLop = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colChon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTenLop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.btnLuu = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnThoat = New System.Windows.Forms.ToolStripMenuItem()
        Me.grcDanhSachLopChon = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSachLopChon = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colChon1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.ckAll = New System.Windows.Forms.CheckBox()
        Me.ckAll1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grcDanhSachLop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSachLop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.grcDanhSachLopChon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSachLopChon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbKhoa_hoc)
        Me.GroupBox1.Controls.Add(Me.cmbKhoa)
        Me.GroupBox1.Controls.Add(Me.cmbHe)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 29)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(859, 53)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lọc"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(622, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Khóa:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(310, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Khoa: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Hệ : "
        '
        'cmbKhoa_hoc
        '
        Me.cmbKhoa_hoc.FormattingEnabled = True
        Me.cmbKhoa_hoc.Location = New System.Drawing.Point(671, 25)
        Me.cmbKhoa_hoc.Name = "cmbKhoa_hoc"
        Me.cmbKhoa_hoc.Size = New System.Drawing.Size(180, 24)
        Me.cmbKhoa_hoc.TabIndex = 0
        '
        'cmbKhoa
        '
        Me.cmbKhoa.FormattingEnabled = True
        Me.cmbKhoa.Location = New System.Drawing.Point(364, 22)
        Me.cmbKhoa.Name = "cmbKhoa"
        Me.cmbKhoa.Size = New System.Drawing.Size(248, 24)
        Me.cmbKhoa.TabIndex = 0
        '
        'cmbHe
        '
        Me.cmbHe.FormattingEnabled = True
        Me.cmbHe.Location = New System.Drawing.Point(50, 22)
        Me.cmbHe.Name = "cmbHe"
        Me.cmbHe.Size = New System.Drawing.Size(248, 24)
        Me.cmbHe.TabIndex = 0
        '
        'grcDanhSachLop
        '
        Me.grcDanhSachLop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSachLop.Location = New System.Drawing.Point(6, 102)
        Me.grcDanhSachLop.MainView = Me.grvDanhSachLop
        Me.grcDanhSachLop.Name = "grcDanhSachLop"
        Me.grcDanhSachLop.Size = New System.Drawing.Size(400, 471)
        Me.grcDanhSachLop.TabIndex = 1
        Me.grcDanhSachLop.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSachLop})
        '
        'grvDanhSachLop
        '
        Me.grvDanhSachLop.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChon, Me.colTenLop, Me.GridColumn1})
        Me.grvDanhSachLop.GridControl = Me.grcDanhSachLop
        Me.grvDanhSachLop.Name = "grvDanhSachLop"
        Me.grvDanhSachLop.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSachLop.OptionsView.ShowGroupPanel = False
        Me.grvDanhSachLop.OptionsView.ShowViewCaption = True
        Me.grvDanhSachLop.ViewCaption = "DANH SÁCH LỚP"
        '
        'colChon
        '
        Me.colChon.Caption = "Chọn"
        Me.colChon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colChon.FieldName = "Chon"
        Me.colChon.Name = "colChon"
        Me.colChon.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        Me.colChon.Visible = True
        Me.colChon.VisibleIndex = 0
        '
        'colTenLop
        '
        Me.colTenLop.Caption = "Tên lớp"
        Me.colTenLop.FieldName = "Ten_lop"
        Me.colTenLop.Name = "colTenLop"
        Me.colTenLop.Visible = True
        Me.colTenLop.VisibleIndex = 1
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "ID_lop"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnLuu, Me.btnThoat})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(864, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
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
        Me.btnThoat.Image = My.Resources.Resources.Cancel
        Me.btnThoat.Name = "btnThoat"
        Me.btnThoat.Size = New System.Drawing.Size(66, 20)
        Me.btnThoat.Text = "Thoát"
        '
        'grcDanhSachLopChon
        '
        Me.grcDanhSachLopChon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSachLopChon.Location = New System.Drawing.Point(457, 102)
        Me.grcDanhSachLopChon.MainView = Me.grvDanhSachLopChon
        Me.grcDanhSachLopChon.Name = "grcDanhSachLopChon"
        Me.grcDanhSachLopChon.Size = New System.Drawing.Size(400, 471)
        Me.grcDanhSachLopChon.TabIndex = 1
        Me.grcDanhSachLopChon.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSachLopChon})
        '
        'grvDanhSachLopChon
        '
        Me.grvDanhSachLopChon.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChon1, Me.GridColumn2, Me.GridColumn3})
        Me.grvDanhSachLopChon.GridControl = Me.grcDanhSachLopChon
        Me.grvDanhSachLopChon.Name = "grvDanhSachLopChon"
        Me.grvDanhSachLopChon.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSachLopChon.OptionsView.ShowGroupPanel = False
        Me.grvDanhSachLopChon.OptionsView.ShowViewCaption = True
        Me.grvDanhSachLopChon.ViewCaption = "DANH SÁCH LỚP ĐÃ CHỌN"
        '
        'colChon1
        '
        Me.colChon1.Caption = "Chọn"
        Me.colChon1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colChon1.FieldName = "Chon"
        Me.colChon1.Name = "colChon1"
        Me.colChon1.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        Me.colChon1.Visible = True
        Me.colChon1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tên lớp"
        Me.GridColumn2.FieldName = "Ten_lop"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "ID_lop"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.BackgroundImage = My.Resources.Resources.Add
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Location = New System.Drawing.Point(413, 236)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(38, 23)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.Color.Transparent
        Me.btnRemove.BackgroundImage = My.Resources.Resources.Delete
        Me.btnRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRemove.FlatAppearance.BorderSize = 0
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove.Location = New System.Drawing.Point(413, 278)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(38, 23)
        Me.btnRemove.TabIndex = 3
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'ckAll
        '
        Me.ckAll.AutoSize = True
        Me.ckAll.Location = New System.Drawing.Point(6, 81)
        Me.ckAll.Name = "ckAll"
        Me.ckAll.Size = New System.Drawing.Size(99, 21)
        Me.ckAll.TabIndex = 4
        Me.ckAll.Text = "Chọn tất cả"
        Me.ckAll.UseVisualStyleBackColor = True
        '
        'ckAll1
        '
        Me.ckAll1.AutoSize = True
        Me.ckAll1.Location = New System.Drawing.Point(457, 81)
        Me.ckAll1.Name = "ckAll1"
        Me.ckAll1.Size = New System.Drawing.Size(99, 21)
        Me.ckAll1.TabIndex = 4
        Me.ckAll1.Text = "Chọn tất cả"
        Me.ckAll1.UseVisualStyleBackColor = True
        '
        'lorlaVia_ChonLops
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 578)
        Me.Controls.Add(Me.ckAll1)
        Me.Controls.Add(Me.ckAll)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.grcDanhSachLopChon)
        Me.Controls.Add(Me.grcDanhSachLop)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "lorlaVia_ChonLops"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "False"
        Me.Text = "Chọn danh sách lớp"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grcDanhSachLop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSachLop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.grcDanhSachLopChon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSachLopChon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbHe As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbKhoa_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents cmbKhoa As System.Windows.Forms.ComboBox
    Friend WithEvents grcDanhSachLop As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSachLop As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents btnLuu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnThoat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grcDanhSachLopChon As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSachLopChon As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents colChon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTenLop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChon1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckAll As System.Windows.Forms.CheckBox
    Friend WithEvents ckAll1 As System.Windows.Forms.CheckBox
End Class
