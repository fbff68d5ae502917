<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DeleteReport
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuXoa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuThoat = New System.Windows.Forms.ToolStripMenuItem()
        Me.grcDanhSach = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSach = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTenBaoCao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label1.Location = New System.Drawing.Point(143, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 22)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Danh sách Report"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuXoa, Me.mnuThoat})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(443, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuXoa
        '
        Me.mnuXoa.Image = My.Resources.Resources.Delete
        Me.mnuXoa.Name = "mnuXoa"
        Me.mnuXoa.Size = New System.Drawing.Size(55, 20)
        Me.mnuXoa.Text = "Xóa"
        '
        'mnuThoat
        '
        Me.mnuThoat.Image = My.Resources.Resources.NhapTruong
        Me.mnuThoat.Name = "mnuThoat"
        Me.mnuThoat.Size = New System.Drawing.Size(66, 20)
        Me.mnuThoat.Text = "Thoát"
        '
        'grcDanhSach
        '
        Me.grcDanhSach.Location = New System.Drawing.Point(0, 60)
        Me.grcDanhSach.MainView = Me.grvDanhSach
        Me.grcDanhSach.Name = "grcDanhSach"
        Me.grcDanhSach.Size = New System.Drawing.Size(443, 280)
        Me.grcDanhSach.TabIndex = 5
        Me.grcDanhSach.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSach})
        '
        'grvDanhSach
        '
        Me.grvDanhSach.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTenBaoCao, Me.colChon})
        Me.grvDanhSach.GridControl = Me.grcDanhSach
        Me.grvDanhSach.IndicatorWidth = 30
        Me.grvDanhSach.Name = "grvDanhSach"
        Me.grvDanhSach.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSach.OptionsView.ShowGroupPanel = False
        Me.grvDanhSach.OptionsView.ShowViewCaption = True
        '
        'colTenBaoCao
        '
        Me.colTenBaoCao.Caption = "Tên báo cáo"
        Me.colTenBaoCao.FieldName = "Ten_bao_cao"
        Me.colTenBaoCao.Name = "colTenBaoCao"
        Me.colTenBaoCao.Visible = True
        Me.colTenBaoCao.VisibleIndex = 1
        Me.colTenBaoCao.Width = 342
        '
        'colChon
        '
        Me.colChon.Caption = "Chọn"
        Me.colChon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colChon.FieldName = "Chon"
        Me.colChon.Name = "colChon"
        Me.colChon.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colChon.Visible = True
        Me.colChon.VisibleIndex = 0
        Me.colChon.Width = 80
        '
        'frm_DeleteReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 342)
        Me.Controls.Add(Me.grcDanhSach)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_DeleteReport"
        Me.Text = "frm_DeleteReport"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuXoa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuThoat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grcDanhSach As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSach As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTenBaoCao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChon As DevExpress.XtraGrid.Columns.GridColumn
End Class
