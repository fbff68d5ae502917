<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_ChonTinhHuyenXa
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
        Me.cbxXa = New System.Windows.Forms.ComboBox()
        Me.cbxTinh = New System.Windows.Forms.ComboBox()
        Me.cbxHuyen = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cbxXa
        '
        Me.cbxXa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxXa.FormattingEnabled = True
        Me.cbxXa.Location = New System.Drawing.Point(89, 64)
        Me.cbxXa.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbxXa.Name = "cbxXa"
        Me.cbxXa.Size = New System.Drawing.Size(205, 24)
        Me.cbxXa.TabIndex = 247
        '
        'cbxTinh
        '
        Me.cbxTinh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTinh.FormattingEnabled = True
        Me.cbxTinh.Location = New System.Drawing.Point(89, 10)
        Me.cbxTinh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbxTinh.Name = "cbxTinh"
        Me.cbxTinh.Size = New System.Drawing.Size(205, 24)
        Me.cbxTinh.TabIndex = 248
        '
        'cbxHuyen
        '
        Me.cbxHuyen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxHuyen.FormattingEnabled = True
        Me.cbxHuyen.Location = New System.Drawing.Point(89, 37)
        Me.cbxHuyen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbxHuyen.Name = "cbxHuyen"
        Me.cbxHuyen.Size = New System.Drawing.Size(205, 24)
        Me.cbxHuyen.TabIndex = 249
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 250
        Me.Label1.Text = "Tỉnh: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 16)
        Me.Label2.TabIndex = 250
        Me.Label2.Text = "Huyện: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 250
        Me.Label3.Text = "Xã: "
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = My.Resources.Resources.Search
        Me.Button1.Location = New System.Drawing.Point(219, 95)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 251
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lorlaVia_ChonTinhHuyenXa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 123)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbxXa)
        Me.Controls.Add(Me.cbxTinh)
        Me.Controls.Add(Me.cbxHuyen)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "lorlaVia_ChonTinhHuyenXa"
        Me.Text = "lorlaVia_ChonTinhHuyenXa"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbxXa As System.Windows.Forms.ComboBox
    Friend WithEvents cbxTinh As System.Windows.Forms.ComboBox
    Friend WithEvents cbxHuyen As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
