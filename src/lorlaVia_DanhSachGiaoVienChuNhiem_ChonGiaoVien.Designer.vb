<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_DanhSachGiaoVienChuNhiem_ChonGiaoVien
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
        Me.cmdGiaoVien = New System.Windows.Forms.ComboBox()
        Me.btnChon = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'cmdGiaoVien
        '
        Me.cmdGiaoVien.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGiaoVien.FormattingEnabled = True
        Me.cmdGiaoVien.Location = New System.Drawing.Point(12, 12)
        Me.cmdGiaoVien.Name = "cmdGiaoVien"
        Me.cmdGiaoVien.Size = New System.Drawing.Size(374, 24)
        Me.cmdGiaoVien.TabIndex = 0
        '
        'btnChon
        '
        Me.btnChon.Appearance.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChon.Appearance.Options.UseFont = True
        Me.btnChon.Location = New System.Drawing.Point(291, 42)
        Me.btnChon.Name = "btnChon"
        Me.btnChon.Size = New System.Drawing.Size(95, 37)
        Me.btnChon.TabIndex = 1
        Me.btnChon.Text = "Chọn"
        '
        'lorlaVia_DanhSachGiaoVienChuNhiem_ChonGiaoVien
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(406, 91)
        Me.Controls.Add(Me.btnChon)
        Me.Controls.Add(Me.cmdGiaoVien)
        Me.Name = "lorlaVia_DanhSachGiaoVienChuNhiem_ChonGiaoVien"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CHỌN GIÁO VIÊN"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdGiaoVien As ComboBox
    Friend WithEvents btnChon As DevExpress.XtraEditors.SimpleButton
End Class
