<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEDU_NhatKyIn_DanhSach
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEDU_NhatKyIn_DanhSach))
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdPrintList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExport = New DevExpress.XtraEditors.SimpleButton()
        Me.grcDanhSachChon = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSachChon = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMa_sv1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHo_ten1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNgay_sinh1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTenLop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FullName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_lop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcDanhSachChon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSachChon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(822, 528)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(102, 28)
        Me.cmdClose.TabIndex = 206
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
        'cmdPrintList
        '
        Me.cmdPrintList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrintList.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintList.Appearance.Options.UseFont = True
        Me.cmdPrintList.ImageIndex = 16
        Me.cmdPrintList.ImageList = Me.ImgMain
        Me.cmdPrintList.Location = New System.Drawing.Point(602, 528)
        Me.cmdPrintList.Name = "cmdPrintList"
        Me.cmdPrintList.Size = New System.Drawing.Size(102, 28)
        Me.cmdPrintList.TabIndex = 207
        Me.cmdPrintList.Text = "In danh sách"
        '
        'cmdExport
        '
        Me.cmdExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExport.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExport.Appearance.Options.UseFont = True
        Me.cmdExport.ImageIndex = 6
        Me.cmdExport.ImageList = Me.ImgMain
        Me.cmdExport.Location = New System.Drawing.Point(712, 528)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(102, 28)
        Me.cmdExport.TabIndex = 207
        Me.cmdExport.Text = "Xuất Excel"
        '
        'grcDanhSachChon
        '
        Me.grcDanhSachChon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSachChon.Location = New System.Drawing.Point(2, 0)
        Me.grcDanhSachChon.MainView = Me.grvDanhSachChon
        Me.grcDanhSachChon.Name = "grcDanhSachChon"
        Me.grcDanhSachChon.Size = New System.Drawing.Size(923, 522)
        Me.grcDanhSachChon.TabIndex = 209
        Me.grcDanhSachChon.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSachChon})
        '
        'grvDanhSachChon
        '
        Me.grvDanhSachChon.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMa_sv1, Me.colHo_ten1, Me.colNgay_sinh1, Me.colTenLop, Me.FullName, Me.colTen_lop, Me.colEmail})
        Me.grvDanhSachChon.GridControl = Me.grcDanhSachChon
        Me.grvDanhSachChon.Name = "grvDanhSachChon"
        Me.grvDanhSachChon.OptionsSelection.MultiSelect = True
        Me.grvDanhSachChon.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSachChon.OptionsView.ShowFooter = True
        Me.grvDanhSachChon.OptionsView.ShowGroupPanel = False
        '
        'colMa_sv1
        '
        Me.colMa_sv1.Caption = "Mã SV"
        Me.colMa_sv1.FieldName = "Ma_sv"
        Me.colMa_sv1.Name = "colMa_sv1"
        Me.colMa_sv1.OptionsColumn.ReadOnly = True
        Me.colMa_sv1.Visible = True
        Me.colMa_sv1.VisibleIndex = 0
        Me.colMa_sv1.Width = 123
        '
        'colHo_ten1
        '
        Me.colHo_ten1.Caption = "Họ tên"
        Me.colHo_ten1.FieldName = "Ho_ten"
        Me.colHo_ten1.Name = "colHo_ten1"
        Me.colHo_ten1.OptionsColumn.ReadOnly = True
        Me.colHo_ten1.Visible = True
        Me.colHo_ten1.VisibleIndex = 1
        Me.colHo_ten1.Width = 184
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
        Me.colNgay_sinh1.VisibleIndex = 2
        Me.colNgay_sinh1.Width = 80
        '
        'colTenLop
        '
        Me.colTenLop.Caption = "Tên lớp"
        Me.colTenLop.FieldName = "Ten_lop"
        Me.colTenLop.Name = "colTenLop"
        Me.colTenLop.OptionsColumn.ReadOnly = True
        Me.colTenLop.Visible = True
        Me.colTenLop.VisibleIndex = 3
        Me.colTenLop.Width = 108
        '
        'FullName
        '
        Me.FullName.Caption = "Người in"
        Me.FullName.FieldName = "FullName"
        Me.FullName.Name = "FullName"
        Me.FullName.Visible = True
        Me.FullName.VisibleIndex = 4
        Me.FullName.Width = 133
        '
        'colTen_lop
        '
        Me.colTen_lop.Caption = "Thời điểm in"
        Me.colTen_lop.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.colTen_lop.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTen_lop.FieldName = "Ngay_in"
        Me.colTen_lop.Name = "colTen_lop"
        Me.colTen_lop.Visible = True
        Me.colTen_lop.VisibleIndex = 5
        Me.colTen_lop.Width = 100
        '
        'colEmail
        '
        Me.colEmail.Caption = "Mã mấu in"
        Me.colEmail.FieldName = "Ma_Mau"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 6
        Me.colEmail.Width = 174
        '
        'frmEDU_NhatKyIn_DanhSach
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(927, 562)
        Me.Controls.Add(Me.grcDanhSachChon)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.cmdPrintList)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEDU_NhatKyIn_DanhSach"
        Me.Text = "DANH SACH CAN BO LOP"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDanhSachChon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSachChon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdPrintList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExport As DevExpress.XtraEditors.SimpleButton
    Public WithEvents grcDanhSachChon As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSachChon As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMa_sv1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHo_ten1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNgay_sinh1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTenLop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_lop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FullName As DevExpress.XtraGrid.Columns.GridColumn
End Class
