<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_TraLog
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
        Me.grcDanhSach = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSach = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colUserName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMay_tram = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colThoi_diem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNoi_dung = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grcDanhSach
        '
        Me.grcDanhSach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grcDanhSach.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.grcDanhSach.Location = New System.Drawing.Point(0, 0)
        Me.grcDanhSach.MainView = Me.grvDanhSach
        Me.grcDanhSach.Margin = New System.Windows.Forms.Padding(4)
        Me.grcDanhSach.Name = "grcDanhSach"
        Me.grcDanhSach.Size = New System.Drawing.Size(1359, 571)
        Me.grcDanhSach.TabIndex = 222
        Me.grcDanhSach.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSach})
        '
        'grvDanhSach
        '
        Me.grvDanhSach.Appearance.GroupPanel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.grvDanhSach.Appearance.GroupPanel.Options.UseFont = True
        Me.grvDanhSach.Appearance.HeaderPanel.Font = New System.Drawing.Font("Times New Roman", 11.25!)
        Me.grvDanhSach.Appearance.HeaderPanel.Options.UseFont = True
        Me.grvDanhSach.Appearance.Row.Font = New System.Drawing.Font("Times New Roman", 11.25!)
        Me.grvDanhSach.Appearance.Row.Options.UseFont = True
        Me.grvDanhSach.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUserName, Me.colMay_tram, Me.colThoi_diem, Me.colNoi_dung})
        Me.grvDanhSach.GridControl = Me.grcDanhSach
        Me.grvDanhSach.Name = "grvDanhSach"
        Me.grvDanhSach.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.[Single]
        Me.grvDanhSach.OptionsFind.AllowFindPanel = False
        Me.grvDanhSach.OptionsFind.AlwaysVisible = True
        Me.grvDanhSach.OptionsFind.FindDelay = 500
        Me.grvDanhSach.OptionsFind.FindNullPrompt = "Nhập từ khóa để tìm kiếm"
        Me.grvDanhSach.OptionsPrint.EnableAppearanceEvenRow = True
        Me.grvDanhSach.OptionsSelection.MultiSelect = True
        Me.grvDanhSach.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSach.OptionsView.ShowGroupPanel = False
        '
        'colUserName
        '
        Me.colUserName.AppearanceHeader.Options.UseTextOptions = True
        Me.colUserName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colUserName.Caption = "Tên tài khoản"
        Me.colUserName.FieldName = "UserName"
        Me.colUserName.Name = "colUserName"
        Me.colUserName.Visible = True
        Me.colUserName.VisibleIndex = 0
        Me.colUserName.Width = 115
        '
        'colMay_tram
        '
        Me.colMay_tram.AppearanceHeader.Options.UseTextOptions = True
        Me.colMay_tram.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMay_tram.Caption = "Địa chỉ IP"
        Me.colMay_tram.FieldName = "May_tram"
        Me.colMay_tram.Name = "colMay_tram"
        Me.colMay_tram.Visible = True
        Me.colMay_tram.VisibleIndex = 1
        Me.colMay_tram.Width = 118
        '
        'colThoi_diem
        '
        Me.colThoi_diem.AppearanceHeader.Options.UseTextOptions = True
        Me.colThoi_diem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colThoi_diem.Caption = "Thời gian"
        Me.colThoi_diem.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.colThoi_diem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colThoi_diem.FieldName = "Thoi_diem"
        Me.colThoi_diem.Name = "colThoi_diem"
        Me.colThoi_diem.Visible = True
        Me.colThoi_diem.VisibleIndex = 2
        Me.colThoi_diem.Width = 103
        '
        'colNoi_dung
        '
        Me.colNoi_dung.AppearanceHeader.Options.UseTextOptions = True
        Me.colNoi_dung.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNoi_dung.Caption = "Nội dung"
        Me.colNoi_dung.FieldName = "Noi_dung"
        Me.colNoi_dung.Name = "colNoi_dung"
        Me.colNoi_dung.Visible = True
        Me.colNoi_dung.VisibleIndex = 3
        Me.colNoi_dung.Width = 344
        '
        'lorlaVia_TraLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1359, 571)
        Me.Controls.Add(Me.grcDanhSach)
        Me.Name = "lorlaVia_TraLog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "lorlaVia_TraLog"
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grcDanhSach As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSach As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUserName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMay_tram As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colThoi_diem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNoi_dung As DevExpress.XtraGrid.Columns.GridColumn
End Class
