<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_DanhSachSinhVien_NVQS_XoaQD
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
        Me.cmbSoDangKyNVQS = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbXoa = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmbSoDangKyNVQS
        '
        Me.cmbSoDangKyNVQS.FormattingEnabled = True
        Me.cmbSoDangKyNVQS.Location = New System.Drawing.Point(156, 12)
        Me.cmbSoDangKyNVQS.Name = "cmbSoDangKyNVQS"
        Me.cmbSoDangKyNVQS.Size = New System.Drawing.Size(204, 24)
        Me.cmbSoDangKyNVQS.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 22)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Chọn số ĐK để xóa"
        '
        'cmbXoa
        '
        Me.cmbXoa.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbXoa.Image = My.Resources.Resources.Delete
        Me.cmbXoa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmbXoa.Location = New System.Drawing.Point(268, 42)
        Me.cmbXoa.Name = "cmbXoa"
        Me.cmbXoa.Size = New System.Drawing.Size(92, 29)
        Me.cmbXoa.TabIndex = 2
        Me.cmbXoa.Text = "Xóa"
        Me.cmbXoa.UseVisualStyleBackColor = True
        '
        'lorlaVia_DanhSachSinhVien_NVQS_XoaQD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(372, 83)
        Me.Controls.Add(Me.cmbXoa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbSoDangKyNVQS)
        Me.Name = "lorlaVia_DanhSachSinhVien_NVQS_XoaQD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XÓA ĐĂNG KÝ NVQS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbSoDangKyNVQS As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbXoa As Button
End Class
