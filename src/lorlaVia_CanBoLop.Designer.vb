<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_CanBoLop
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_CanBoLop))
        Me.cmbTu_nam = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbDen_nam = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbChucDanh = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbChucDanhKiem = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.grcDanhSachChon = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSachChon = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colChon1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMa_sv1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHo_ten1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNgay_sinh1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChuc_danh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChuc_danh_kiem = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcDanhSachChon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSachChon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbTu_nam
        '
        Me.cmbTu_nam.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbTu_nam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTu_nam.Location = New System.Drawing.Point(161, 4)
        Me.cmbTu_nam.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbTu_nam.Name = "cmbTu_nam"
        Me.cmbTu_nam.Size = New System.Drawing.Size(175, 27)
        Me.cmbTu_nam.TabIndex = 39
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(6, 3)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(154, 29)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Từ năm:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbDen_nam
        '
        Me.cmbDen_nam.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbDen_nam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDen_nam.Location = New System.Drawing.Point(525, 3)
        Me.cmbDen_nam.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbDen_nam.Name = "cmbDen_nam"
        Me.cmbDen_nam.Size = New System.Drawing.Size(190, 27)
        Me.cmbDen_nam.TabIndex = 41
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(402, 1)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 29)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Đến năm:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbChucDanh
        '
        Me.cmbChucDanh.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbChucDanh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChucDanh.Location = New System.Drawing.Point(161, 39)
        Me.cmbChucDanh.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbChucDanh.Name = "cmbChucDanh"
        Me.cmbChucDanh.Size = New System.Drawing.Size(554, 27)
        Me.cmbChucDanh.TabIndex = 43
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(-1, 38)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(162, 29)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Chức danh chính:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbChucDanhKiem
        '
        Me.cmbChucDanhKiem.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbChucDanhKiem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChucDanhKiem.Location = New System.Drawing.Point(161, 75)
        Me.cmbChucDanhKiem.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbChucDanhKiem.Name = "cmbChucDanhKiem"
        Me.cmbChucDanhKiem.Size = New System.Drawing.Size(554, 27)
        Me.cmbChucDanhKiem.TabIndex = 45
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(-1, 73)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(162, 29)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Chức danh kiêm:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(724, 4)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 28)
        Me.Label4.TabIndex = 84
        Me.Label4.Text = "(*)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(724, 42)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 28)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "(*)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(661, 425)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(108, 30)
        Me.cmdClose.TabIndex = 202
        Me.cmdClose.Text = "Thoát"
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
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageIndex = 10
        Me.cmdSave.ImageList = Me.ImgMain
        Me.cmdSave.Location = New System.Drawing.Point(328, 425)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(108, 30)
        Me.cmdSave.TabIndex = 201
        Me.cmdSave.Text = "Lưu"
        '
        'cmdRemove
        '
        Me.cmdRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRemove.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.Appearance.Options.UseFont = True
        Me.cmdRemove.ImageIndex = 4
        Me.cmdRemove.ImageList = Me.ImgMain
        Me.cmdRemove.Location = New System.Drawing.Point(550, 425)
        Me.cmdRemove.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(108, 30)
        Me.cmdRemove.TabIndex = 203
        Me.cmdRemove.Text = "Loại SV"
        '
        'cmdAdd
        '
        Me.cmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Appearance.Options.UseFont = True
        Me.cmdAdd.ImageIndex = 0
        Me.cmdAdd.ImageList = Me.ImgMain
        Me.cmdAdd.Location = New System.Drawing.Point(438, 425)
        Me.cmdAdd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(108, 30)
        Me.cmdAdd.TabIndex = 201
        Me.cmdAdd.Text = "Thêm SV"
        '
        'grcDanhSachChon
        '
        Me.grcDanhSachChon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'grcDanhSachChon.EmbeddedNavigator
        '
        Me.grcDanhSachChon.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grcDanhSachChon.Location = New System.Drawing.Point(3, 111)
        Me.grcDanhSachChon.MainView = Me.grvDanhSachChon
        Me.grcDanhSachChon.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grcDanhSachChon.Name = "grcDanhSachChon"
        Me.grcDanhSachChon.Size = New System.Drawing.Size(768, 306)
        Me.grcDanhSachChon.TabIndex = 210
        Me.grcDanhSachChon.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSachChon})
        '
        'grvDanhSachChon
        '
        Me.grvDanhSachChon.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChon1, Me.colMa_sv1, Me.colHo_ten1, Me.colNgay_sinh1, Me.colChuc_danh, Me.colChuc_danh_kiem})
        Me.grvDanhSachChon.GridControl = Me.grcDanhSachChon
        Me.grvDanhSachChon.Name = "grvDanhSachChon"
        Me.grvDanhSachChon.OptionsSelection.MultiSelect = True
        Me.grvDanhSachChon.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSachChon.OptionsView.ShowFooter = True
        Me.grvDanhSachChon.OptionsView.ShowGroupPanel = False
        '
        'colChon1
        '
        Me.colChon1.Caption = "Chọn"
        Me.colChon1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colChon1.FieldName = "Chon"
        Me.colChon1.Name = "colChon1"
        Me.colChon1.Visible = True
        Me.colChon1.VisibleIndex = 0
        Me.colChon1.Width = 47
        '
        'colMa_sv1
        '
        Me.colMa_sv1.Caption = "Mã SV"
        Me.colMa_sv1.FieldName = "Ma_sv"
        Me.colMa_sv1.Name = "colMa_sv1"
        Me.colMa_sv1.OptionsColumn.ReadOnly = True
        Me.colMa_sv1.Visible = True
        Me.colMa_sv1.VisibleIndex = 1
        Me.colMa_sv1.Width = 80
        '
        'colHo_ten1
        '
        Me.colHo_ten1.Caption = "Họ tên"
        Me.colHo_ten1.FieldName = "Ho_ten"
        Me.colHo_ten1.Name = "colHo_ten1"
        Me.colHo_ten1.OptionsColumn.ReadOnly = True
        Me.colHo_ten1.Visible = True
        Me.colHo_ten1.VisibleIndex = 2
        Me.colHo_ten1.Width = 120
        '
        'colNgay_sinh1
        '
        Me.colNgay_sinh1.Caption = "Ngày sinh"
        Me.colNgay_sinh1.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.colNgay_sinh1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colNgay_sinh1.FieldName = "Ngay_sinh"
        Me.colNgay_sinh1.Name = "colNgay_sinh1"
        Me.colNgay_sinh1.OptionsColumn.ReadOnly = True
        Me.colNgay_sinh1.Visible = True
        Me.colNgay_sinh1.VisibleIndex = 3
        Me.colNgay_sinh1.Width = 100
        '
        'colChuc_danh
        '
        Me.colChuc_danh.Caption = "Chức danh"
        Me.colChuc_danh.FieldName = "Chuc_danh"
        Me.colChuc_danh.Name = "colChuc_danh"
        Me.colChuc_danh.OptionsColumn.ReadOnly = True
        Me.colChuc_danh.Visible = True
        Me.colChuc_danh.VisibleIndex = 4
        Me.colChuc_danh.Width = 61
        '
        'colChuc_danh_kiem
        '
        Me.colChuc_danh_kiem.Caption = "Chức danh kiêm"
        Me.colChuc_danh_kiem.FieldName = "Chuc_danh_kiem"
        Me.colChuc_danh_kiem.Name = "colChuc_danh_kiem"
        Me.colChuc_danh_kiem.Visible = True
        Me.colChuc_danh_kiem.VisibleIndex = 5
        '
        'lorlaVia_CanBoLop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(773, 461)
        Me.Controls.Add(Me.grcDanhSachChon)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbTu_nam)
        Me.Controls.Add(Me.cmbChucDanhKiem)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbChucDanh)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbDen_nam)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "lorlaVia_CanBoLop"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CAN BO LOP"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDanhSachChon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSachChon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbTu_nam As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbDen_nam As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbChucDanh As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbChucDanhKiem As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRemove As DevExpress.XtraEditors.SimpleButton
    Public WithEvents grcDanhSachChon As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSachChon As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colChon1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMa_sv1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHo_ten1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNgay_sinh1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChuc_danh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChuc_danh_kiem As DevExpress.XtraGrid.Columns.GridColumn
End Class
