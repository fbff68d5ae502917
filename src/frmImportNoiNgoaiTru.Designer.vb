<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportNoiNgoaiTru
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
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbChonFile = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDong_bo = New DevExpress.XtraEditors.SimpleButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnTaiFileNoiTru = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMoFileNgoaiTru = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTaiFileNgoaiTru = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDong_bo_ngoai_tru = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbChonFileNgoaiTru = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnImport
        '
        Me.btnImport.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Appearance.Options.UseFont = True
        Me.btnImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImport.Image = Global.MeldaDex.My.Resources.Resources.open_16x16
        Me.btnImport.Location = New System.Drawing.Point(155, 36)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(88, 27)
        Me.btnImport.TabIndex = 0
        Me.btnImport.Text = "Open"
        '
        'cmbChonFile
        '
        Me.cmbChonFile.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChonFile.FormattingEnabled = True
        Me.cmbChonFile.Location = New System.Drawing.Point(295, 36)
        Me.cmbChonFile.Name = "cmbChonFile"
        Me.cmbChonFile.Size = New System.Drawing.Size(121, 27)
        Me.cmbChonFile.TabIndex = 1
        Me.cmbChonFile.Text = "Chọn Sheet"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label1.Location = New System.Drawing.Point(260, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = ">>"
        '
        'btnDong_bo
        '
        Me.btnDong_bo.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDong_bo.Appearance.Options.UseFont = True
        Me.btnDong_bo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDong_bo.Image = Global.MeldaDex.My.Resources.Resources.movedown_16x16
        Me.btnDong_bo.Location = New System.Drawing.Point(476, 36)
        Me.btnDong_bo.Name = "btnDong_bo"
        Me.btnDong_bo.Size = New System.Drawing.Size(133, 27)
        Me.btnDong_bo.TabIndex = 0
        Me.btnDong_bo.Text = "Import"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label2.Location = New System.Drawing.Point(437, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = ">>"
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "OpenFileDialog1"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Panel1.Location = New System.Drawing.Point(12, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(633, 1)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Panel2.Location = New System.Drawing.Point(12, 102)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(633, 1)
        Me.Panel2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nội trú"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Ngoại trú"
        '
        'btnTaiFileNoiTru
        '
        Me.btnTaiFileNoiTru.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTaiFileNoiTru.Appearance.Options.UseFont = True
        Me.btnTaiFileNoiTru.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTaiFileNoiTru.Image = Global.MeldaDex.My.Resources.Resources.exporttoxls_16x16
        Me.btnTaiFileNoiTru.Location = New System.Drawing.Point(12, 36)
        Me.btnTaiFileNoiTru.Name = "btnTaiFileNoiTru"
        Me.btnTaiFileNoiTru.Size = New System.Drawing.Size(88, 27)
        Me.btnTaiFileNoiTru.TabIndex = 0
        Me.btnTaiFileNoiTru.Text = "Tải file"
        '
        'btnMoFileNgoaiTru
        '
        Me.btnMoFileNgoaiTru.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoFileNgoaiTru.Appearance.Options.UseFont = True
        Me.btnMoFileNgoaiTru.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoFileNgoaiTru.Image = Global.MeldaDex.My.Resources.Resources.open_16x16
        Me.btnMoFileNgoaiTru.Location = New System.Drawing.Point(155, 118)
        Me.btnMoFileNgoaiTru.Name = "btnMoFileNgoaiTru"
        Me.btnMoFileNgoaiTru.Size = New System.Drawing.Size(88, 27)
        Me.btnMoFileNgoaiTru.TabIndex = 0
        Me.btnMoFileNgoaiTru.Text = "Open"
        '
        'btnTaiFileNgoaiTru
        '
        Me.btnTaiFileNgoaiTru.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTaiFileNgoaiTru.Appearance.Options.UseFont = True
        Me.btnTaiFileNgoaiTru.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTaiFileNgoaiTru.Image = Global.MeldaDex.My.Resources.Resources.Folder
        Me.btnTaiFileNgoaiTru.Location = New System.Drawing.Point(12, 118)
        Me.btnTaiFileNgoaiTru.Name = "btnTaiFileNgoaiTru"
        Me.btnTaiFileNgoaiTru.Size = New System.Drawing.Size(88, 27)
        Me.btnTaiFileNgoaiTru.TabIndex = 0
        Me.btnTaiFileNgoaiTru.Text = "Tải file"
        '
        'btnDong_bo_ngoai_tru
        '
        Me.btnDong_bo_ngoai_tru.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDong_bo_ngoai_tru.Appearance.Options.UseFont = True
        Me.btnDong_bo_ngoai_tru.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDong_bo_ngoai_tru.Image = Global.MeldaDex.My.Resources.Resources.Import
        Me.btnDong_bo_ngoai_tru.Location = New System.Drawing.Point(476, 118)
        Me.btnDong_bo_ngoai_tru.Name = "btnDong_bo_ngoai_tru"
        Me.btnDong_bo_ngoai_tru.Size = New System.Drawing.Size(133, 27)
        Me.btnDong_bo_ngoai_tru.TabIndex = 0
        Me.btnDong_bo_ngoai_tru.Text = "Import"
        '
        'cmbChonFileNgoaiTru
        '
        Me.cmbChonFileNgoaiTru.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChonFileNgoaiTru.FormattingEnabled = True
        Me.cmbChonFileNgoaiTru.Location = New System.Drawing.Point(295, 118)
        Me.cmbChonFileNgoaiTru.Name = "cmbChonFileNgoaiTru"
        Me.cmbChonFileNgoaiTru.Size = New System.Drawing.Size(121, 27)
        Me.cmbChonFileNgoaiTru.TabIndex = 1
        Me.cmbChonFileNgoaiTru.Text = "Chọn Sheet"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label5.Location = New System.Drawing.Point(260, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = ">>"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label6.Location = New System.Drawing.Point(437, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = ">>"
        '
        'frmImportNoiNgoaiTru
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(655, 164)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbChonFileNgoaiTru)
        Me.Controls.Add(Me.cmbChonFile)
        Me.Controls.Add(Me.btnDong_bo_ngoai_tru)
        Me.Controls.Add(Me.btnTaiFileNgoaiTru)
        Me.Controls.Add(Me.btnDong_bo)
        Me.Controls.Add(Me.btnMoFileNgoaiTru)
        Me.Controls.Add(Me.btnTaiFileNoiTru)
        Me.Controls.Add(Me.btnImport)
        Me.MaximizeBox = False
        Me.Name = "frmImportNoiNgoaiTru"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ĐỒNG BỘ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbChonFile As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDong_bo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnTaiFileNoiTru As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMoFileNgoaiTru As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTaiFileNgoaiTru As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDong_bo_ngoai_tru As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbChonFileNgoaiTru As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
