<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_Import_DanhSachCuuSinhVien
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbChonFile = New System.Windows.Forms.ComboBox()
        Me.btnDong_bo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTaiTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label2.Location = New System.Drawing.Point(671, 44)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 17)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = ">>"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label1.Location = New System.Drawing.Point(435, 44)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 17)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = ">>"
        '
        'cmbChonFile
        '
        Me.cmbChonFile.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChonFile.FormattingEnabled = True
        Me.cmbChonFile.Location = New System.Drawing.Point(482, 36)
        Me.cmbChonFile.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbChonFile.Name = "cmbChonFile"
        Me.cmbChonFile.Size = New System.Drawing.Size(160, 30)
        Me.cmbChonFile.TabIndex = 12
        Me.cmbChonFile.Text = "Chọn Sheet"
        '
        'btnDong_bo
        '
        Me.btnDong_bo.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDong_bo.Appearance.Options.UseFont = True
        Me.btnDong_bo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDong_bo.Image = Global.MeldaDex.My.Resources.Resources.ChuyenLop
        Me.btnDong_bo.Location = New System.Drawing.Point(723, 36)
        Me.btnDong_bo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDong_bo.Name = "btnDong_bo"
        Me.btnDong_bo.Size = New System.Drawing.Size(177, 33)
        Me.btnDong_bo.TabIndex = 10
        Me.btnDong_bo.Text = "Import"
        '
        'btnImport
        '
        Me.btnImport.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Appearance.Options.UseFont = True
        Me.btnImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImport.Image = Global.MeldaDex.My.Resources.Resources.Folder
        Me.btnImport.Location = New System.Drawing.Point(295, 36)
        Me.btnImport.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(117, 33)
        Me.btnImport.TabIndex = 11
        Me.btnImport.Text = "Open"
        '
        'btnTaiTemplate
        '
        Me.btnTaiTemplate.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTaiTemplate.Appearance.Options.UseFont = True
        Me.btnTaiTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTaiTemplate.Image = Global.MeldaDex.My.Resources.Resources.Excel
        Me.btnTaiTemplate.Location = New System.Drawing.Point(14, 36)
        Me.btnTaiTemplate.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTaiTemplate.Name = "btnTaiTemplate"
        Me.btnTaiTemplate.Size = New System.Drawing.Size(228, 33)
        Me.btnTaiTemplate.TabIndex = 15
        Me.btnTaiTemplate.Text = "Tải Template Import"
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "OpenFileDialog1"
        '
        'lorlaVia_Import_DanhSachCuuSinhVien
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(983, 127)
        Me.Controls.Add(Me.btnTaiTemplate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbChonFile)
        Me.Controls.Add(Me.btnDong_bo)
        Me.Controls.Add(Me.btnImport)
        Me.Name = "lorlaVia_Import_DanhSachCuuSinhVien"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import Danh sách cựu sinh viên"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbChonFile As ComboBox
    Friend WithEvents btnDong_bo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTaiTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dlgOpenFile As OpenFileDialog
End Class
