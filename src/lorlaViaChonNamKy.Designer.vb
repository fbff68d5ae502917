<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaViaChonNamKy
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
        Me.txtNamHoc = New System.Windows.Forms.TextBox()
        Me.txtHocKy = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Năm học:"
        '
        'txtNamHoc
        '
        Me.txtNamHoc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNamHoc.Location = New System.Drawing.Point(87, 24)
        Me.txtNamHoc.Name = "txtNamHoc"
        Me.txtNamHoc.Size = New System.Drawing.Size(107, 13)
        Me.txtNamHoc.TabIndex = 1
        '
        'txtHocKy
        '
        Me.txtHocKy.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHocKy.Location = New System.Drawing.Point(283, 24)
        Me.txtHocKy.Name = "txtHocKy"
        Me.txtHocKy.Size = New System.Drawing.Size(107, 13)
        Me.txtHocKy.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(218, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Học kỳ:"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(425, 22)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(93, 24)
        Me.SimpleButton1.TabIndex = 4
        Me.SimpleButton1.Text = "In"
        '
        'lorlaViaChonNamKy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 75)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.txtHocKy)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNamHoc)
        Me.Controls.Add(Me.Label1)
        Me.Name = "lorlaViaChonNamKy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "lorlaViaChonNamKy"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNamHoc As System.Windows.Forms.TextBox
    Friend WithEvents txtHocKy As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
