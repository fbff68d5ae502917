Partial Class lorlaVia_HoSoSinhVien
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label117.Location = New System.Drawing.Point(466, 108)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(62, 23)
        Me.Label117.TabIndex = 213
        Me.Label117.Text = "Dân tộc"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ComboBox14.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox14.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox14.Location = New System.Drawing.Point(531, 107)
        Me.ComboBox14.MaxDropDownItems = 9
        Me.ComboBox14.MaxLength = 30
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(101, 27)
        Me.ComboBox14.TabIndex = 8
        Me.TextBox32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox32.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox32.ForeColor = System.Drawing.Color.Navy
        Me.TextBox32.Location = New System.Drawing.Point(139, 108)
        Me.TextBox32.MaxLength = 20
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(134, 27)
        Me.TextBox32.TabIndex = 6
        Me.TextBox33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox33.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox33.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox33.ForeColor = System.Drawing.Color.Navy
        Me.TextBox33.Location = New System.Drawing.Point(139, 163)
        Me.TextBox33.MaxLength = 500
        Me.TextBox33.Multiline = True
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(636, 27)
        Me.TextBox33.TabIndex = 11
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(6, 161)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(127, 31)
        Me.Label118.TabIndex = 208
        Me.Label118.Text = "Hoạt động XH,CT"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TextBox34.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox34.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox34.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox34.ForeColor = System.Drawing.Color.Navy
        Me.TextBox34.Location = New System.Drawing.Point(139, 135)
        Me.TextBox34.MaxLength = 1000
        Me.TextBox34.Multiline = True
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(636, 24)
        Me.TextBox34.TabIndex = 10
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(6, 111)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(136, 16)
        Me.Label119.TabIndex = 206
        Me.Label119.Text = "Họ tên mẹ"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(7, 44)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(127, 23)
        Me.Label120.TabIndex = 205
        Me.Label120.Text = "Hộ khẩu TT"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(276, 18)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(68, 23)
        Me.Label121.TabIndex = 204
        Me.Label121.Text = "Quốc tịch"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ComboBox15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox15.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox15.Location = New System.Drawing.Point(350, 17)
        Me.ComboBox15.MaxDropDownItems = 9
        Me.ComboBox15.MaxLength = 30
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(111, 27)
        Me.ComboBox15.TabIndex = 1
        Me.TextBox35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox35.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox35.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox35.ForeColor = System.Drawing.Color.Navy
        Me.TextBox35.Location = New System.Drawing.Point(722, 17)
        Me.TextBox35.MaxLength = 30
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(53, 27)
        Me.TextBox35.TabIndex = 3
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(649, 18)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(68, 23)
        Me.Label122.TabIndex = 202
        Me.Label122.Text = "Tôn giáo"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(467, 18)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(62, 23)
        Me.Label123.TabIndex = 201
        Me.Label123.Text = "Dân tộc"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ComboBox16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox16.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox16.Location = New System.Drawing.Point(532, 17)
        Me.ComboBox16.MaxDropDownItems = 9
        Me.ComboBox16.MaxLength = 30
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(101, 27)
        Me.ComboBox16.TabIndex = 2
        Me.TextBox36.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox36.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox36.ForeColor = System.Drawing.Color.Navy
        Me.TextBox36.Location = New System.Drawing.Point(140, 18)
        Me.TextBox36.MaxLength = 20
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(134, 27)
        Me.TextBox36.TabIndex = 0
        Me.TextBox37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox37.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox37.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox37.ForeColor = System.Drawing.Color.Navy
        Me.TextBox37.Location = New System.Drawing.Point(139, 77)
        Me.TextBox37.MaxLength = 1000
        Me.TextBox37.Multiline = True
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(636, 27)
        Me.TextBox37.TabIndex = 5
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(7, 76)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(127, 22)
        Me.Label124.TabIndex = 190
        Me.Label124.Text = "Hoạt động XH,CT"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TextBox38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox38.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox38.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox38.ForeColor = System.Drawing.Color.Navy
        Me.TextBox38.Location = New System.Drawing.Point(139, 45)
        Me.TextBox38.MaxLength = 500
        Me.TextBox38.Multiline = True
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(636, 27)
        Me.TextBox38.TabIndex = 4
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(7, 21)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(136, 16)
        Me.Label125.TabIndex = 173
        Me.Label125.Text = "Họ tên cha"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TabPage3.Controls.Add(Me.ComboBox17)
        Me.TabPage3.Controls.Add(Me.Label126)
        Me.TabPage3.Controls.Add(Me.DataGridView1)
        Me.TabPage3.Controls.Add(Me.Label127)
        Me.TabPage3.Controls.Add(Me.Label128)
        Me.TabPage3.Controls.Add(Me.Label129)
        Me.TabPage3.Controls.Add(Me.Label130)
        Me.TabPage3.Controls.Add(Me.Label131)
        Me.TabPage3.Controls.Add(Me.Label132)
        Me.TabPage3.Controls.Add(Me.Label133)
        Me.TabPage3.Controls.Add(Me.Label134)
        Me.TabPage3.Controls.Add(Me.Label135)
        Me.TabPage3.Controls.Add(Me.Label136)
        Me.TabPage3.Controls.Add(Me.Label137)
        Me.TabPage3.Controls.Add(Me.Label138)
        Me.TabPage3.Controls.Add(Me.Label139)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(784, 512)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Học tập"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.Items.AddRange(New Object() {"Bảng điểm chuyên ngành chính", "Bảng điểm chuyên ngành 2"})
        Me.ComboBox17.Location = New System.Drawing.Point(154, 73)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(213, 25)
        Me.ComboBox17.TabIndex = 116
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.Color.Transparent
        Me.Label126.Location = New System.Drawing.Point(1, 73)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(154, 24)
        Me.Label126.TabIndex = 115
        Me.Label126.Text = "Bảng điểm:"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.DataGridView1.Location = New System.Drawing.Point(3, 100)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(778, 412)
        Me.DataGridView1.TabIndex = 105
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Ky_hieu"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn1.FillWeight = 67.32655!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Ký hiệu"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Ten_mon"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn2.FillWeight = 271.7191!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tên học phần"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "So_hoc_trinh"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn3.FillWeight = 78.51758!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Số tín chỉ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "TBCMH1"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn4.FillWeight = 62.53429!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Điểm lần1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "TBCMH"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.9137!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Điểm cao nhất"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Diem_chu"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn6.FillWeight = 58.98875!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Điểm chữ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.Transparent
        Me.Label127.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Brown
        Me.Label127.Location = New System.Drawing.Point(704, 51)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(72, 24)
        Me.Label127.TabIndex = 34
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Navy
        Me.Label128.Location = New System.Drawing.Point(554, 51)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(154, 24)
        Me.Label128.TabIndex = 33
        Me.Label128.Text = "Số Học phần thi lại:"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Brown
        Me.Label129.Location = New System.Drawing.Point(704, 27)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(72, 24)
        Me.Label129.TabIndex = 32
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Navy
        Me.Label130.Location = New System.Drawing.Point(554, 27)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(154, 24)
        Me.Label130.TabIndex = 31
        Me.Label130.Text = "Số Học phần chờ điểm:"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Brown
        Me.Label131.Location = New System.Drawing.Point(704, 3)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(72, 24)
        Me.Label131.TabIndex = 30
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Navy
        Me.Label132.Location = New System.Drawing.Point(554, 3)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(154, 24)
        Me.Label132.TabIndex = 29
        Me.Label132.Text = "Xếp hạng học lực:"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Brown
        Me.Label133.Location = New System.Drawing.Point(154, 51)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(72, 24)
        Me.Label133.TabIndex = 28
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Navy
        Me.Label134.Location = New System.Drawing.Point(4, 51)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(154, 24)
        Me.Label134.TabIndex = 27
        Me.Label134.Text = "Số Học phần học lại:"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Brown
        Me.Label135.Location = New System.Drawing.Point(154, 27)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(72, 24)
        Me.Label135.TabIndex = 26
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Navy
        Me.Label136.Location = New System.Drawing.Point(4, 27)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(154, 24)
        Me.Label136.TabIndex = 25
        Me.Label136.Text = "Số tín chỉ đã tích lũy:"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.Transparent
        Me.Label137.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.Brown
        Me.Label137.Location = New System.Drawing.Point(154, 3)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(72, 24)
        Me.Label137.TabIndex = 24
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.Navy
        Me.Label138.Location = New System.Drawing.Point(4, 3)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(154, 24)
        Me.Label138.TabIndex = 23
        Me.Label138.Text = "TBC tích lũy:"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.Brown
        Me.Label139.Location = New System.Drawing.Point(140, 166)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(48, 24)
        Me.Label139.TabIndex = 21
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label140)
        Me.TabPage4.Controls.Add(Me.Label141)
        Me.TabPage4.Controls.Add(Me.Label142)
        Me.TabPage4.Controls.Add(Me.Label143)
        Me.TabPage4.Controls.Add(Me.Label144)
        Me.TabPage4.Controls.Add(Me.DataGridView2)
        Me.TabPage4.Controls.Add(Me.DataGridView3)
        Me.TabPage4.Controls.Add(Me.DataGridView4)
        Me.TabPage4.Controls.Add(Me.DataGridView5)
        Me.TabPage4.ImageIndex = 3
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(784, 512)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Rèn luyện"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(318, 237)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(80, 32)
        Me.Label140.TabIndex = 39
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(126, 237)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(36, 32)
        Me.Label141.TabIndex = 38
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.Location = New System.Drawing.Point(166, 237)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(148, 32)
        Me.Label142.TabIndex = 37
        Me.Label142.Text = "Xếp loại RL toàn khoá:"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Location = New System.Drawing.Point(-6, 237)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(128, 32)
        Me.Label143.TabIndex = 36
        Me.Label143.Text = "Điểm RL toàn khoá:"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.Location = New System.Drawing.Point(402, 237)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(388, 32)
        Me.Label144.TabIndex = 35
        Me.Label144.Text = "Nhận xét"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.DataGridView2.Location = New System.Drawing.Point(3, 272)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(392, 236)
        Me.DataGridView2.TabIndex = 3
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "So_qd"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn7.HeaderText = "Số QĐ"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 80
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Ngay_qd"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn8.HeaderText = "Ngày QĐ"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Hinh_thuc"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Nội dung khen thưởng"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 200
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13})
        Me.DataGridView3.Location = New System.Drawing.Point(396, 272)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.Size = New System.Drawing.Size(392, 236)
        Me.DataGridView3.TabIndex = 2
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "So_qd"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn10.HeaderText = "Số QĐ"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 80
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Ngay_qd"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn11.HeaderText = "Ngày QĐ"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Hanh_vi"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Hành vi"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 110
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 110
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Xu_ly"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Xử lý"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17})
        Me.DataGridView4.Location = New System.Drawing.Point(396, 2)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.RowHeadersVisible = False
        Me.DataGridView4.Size = New System.Drawing.Size(392, 232)
        Me.DataGridView4.TabIndex = 1
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Nam_hoc"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Năm học"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 90
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 90
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Hoc_ky1"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Học kỳ 1"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Hoc_ky2"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Học kỳ 2"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Ca_nam"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Cả năm"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.AllowUserToDeleteRows = False
        Me.DataGridView5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22})
        Me.DataGridView5.Location = New System.Drawing.Point(-4, 2)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.RowHeadersVisible = False
        Me.DataGridView5.Size = New System.Drawing.Size(399, 232)
        Me.DataGridView5.TabIndex = 0
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Nam_hoc"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Năm học"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 90
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 90
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Hoc_ky1"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn19.HeaderText = "Kỳ 1"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 60
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Hoc_ky2"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn20.HeaderText = "Kỳ 2"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 60
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Ca_nam"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn21.HeaderText = "Cả năm"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 90
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 90
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "XEP_LOAI"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Xếp loại"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 90
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 90
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label145)
        Me.TabPage5.Controls.Add(Me.Label146)
        Me.TabPage5.Controls.Add(Me.Label147)
        Me.TabPage5.Controls.Add(Me.Label148)
        Me.TabPage5.Controls.Add(Me.Label149)
        Me.TabPage5.Controls.Add(Me.Label150)
        Me.TabPage5.Controls.Add(Me.Label151)
        Me.TabPage5.Controls.Add(Me.Label152)
        Me.TabPage5.Controls.Add(Me.Label153)
        Me.TabPage5.Controls.Add(Me.Label154)
        Me.TabPage5.Controls.Add(Me.DataGridView6)
        Me.TabPage5.Controls.Add(Me.DataGridView7)
        Me.TabPage5.Controls.Add(Me.DataGridView8)
        Me.TabPage5.ImageIndex = 4
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(784, 512)
        Me.TabPage5.TabIndex = 3
        Me.TabPage5.Text = "Tài chính"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.Transparent
        Me.Label145.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(550, 150)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(87, 24)
        Me.Label145.TabIndex = 33
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(485, 150)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(69, 24)
        Me.Label146.TabIndex = 32
        Me.Label146.Text = "Hoàn trả:"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        Me.Label147.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(242, 150)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(83, 24)
        Me.Label147.TabIndex = 31
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        Me.Label148.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(165, 150)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(80, 24)
        Me.Label148.TabIndex = 30
        Me.Label148.Text = "Miễn giảm:"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(705, 150)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(84, 24)
        Me.Label149.TabIndex = 29
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        Me.Label150.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(645, 150)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(63, 24)
        Me.Label150.TabIndex = 28
        Me.Label150.Text = "Còn nợ:"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(394, 150)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(83, 24)
        Me.Label151.TabIndex = 27
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(333, 150)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(65, 24)
        Me.Label152.TabIndex = 26
        Me.Label152.Text = "Đã nộp:"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.Transparent
        Me.Label153.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(78, 150)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(79, 24)
        Me.Label153.TabIndex = 25
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(5, 150)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(76, 24)
        Me.Label154.TabIndex = 24
        Me.Label154.Text = "Phải nộp:"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridView6
        '
        Me.DataGridView6.AllowUserToAddRows = False
        Me.DataGridView6.AllowUserToDeleteRows = False
        Me.DataGridView6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26})
        Me.DataGridView6.Location = New System.Drawing.Point(3, 330)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.ReadOnly = True
        Me.DataGridView6.RowHeadersVisible = False
        Me.DataGridView6.Size = New System.Drawing.Size(788, 192)
        Me.DataGridView6.TabIndex = 2
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Nam_hoc"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Năm học"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 110
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 110
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Ten_thu_chi"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Khoản thu chi"
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 410
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 410
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "So_tien"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "###,###"
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn25.HeaderText = "Số tiền"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 120
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Thu_chi"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn26.HeaderText = "Thu / chi"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 120
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 120
        '
        'DataGridView7
        '
        Me.DataGridView7.AllowUserToAddRows = False
        Me.DataGridView7.AllowUserToDeleteRows = False
        Me.DataGridView7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32})
        Me.DataGridView7.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView7.Name = "DataGridView7"
        Me.DataGridView7.ReadOnly = True
        Me.DataGridView7.RowHeadersVisible = False
        Me.DataGridView7.Size = New System.Drawing.Size(788, 144)
        Me.DataGridView7.TabIndex = 1
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Nam_hoc"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Năm học"
        Me.DataGridViewTextBoxColumn27.MinimumWidth = 110
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 110
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "So_tien_nop"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "###,###"
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn28.HeaderText = "Số tiền phải nộp"
        Me.DataGridViewTextBoxColumn28.MinimumWidth = 140
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 140
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "So_tien_hoan_tra"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "###,###"
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn29.HeaderText = "Số tiền hoàn trả"
        Me.DataGridViewTextBoxColumn29.MinimumWidth = 140
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 140
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "So_tien_giam"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "###,###"
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn30.HeaderText = "Số tiền giảm"
        Me.DataGridViewTextBoxColumn30.MinimumWidth = 120
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 120
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "So_tien_da_nop"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "###,###"
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn31.HeaderText = "Số tiền đã nộp"
        Me.DataGridViewTextBoxColumn31.MinimumWidth = 125
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 125
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "So_tien_con_no"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Format = "###,###"
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn32.HeaderText = "Số tiền còn nợ"
        Me.DataGridViewTextBoxColumn32.MinimumWidth = 130
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 130
        '
        'DataGridView8
        '
        Me.DataGridView8.AllowUserToAddRows = False
        Me.DataGridView8.AllowUserToDeleteRows = False
        Me.DataGridView8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38})
        Me.DataGridView8.Location = New System.Drawing.Point(3, 180)
        Me.DataGridView8.Name = "DataGridView8"
        Me.DataGridView8.ReadOnly = True
        Me.DataGridView8.RowHeadersVisible = False
        Me.DataGridView8.Size = New System.Drawing.Size(788, 144)
        Me.DataGridView8.TabIndex = 0
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Nam_hoc"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Năm học"
        Me.DataGridViewTextBoxColumn33.MinimumWidth = 110
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 110
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "HBCS1"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Format = "###,###"
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn34.HeaderText = "Tiền HBCS kỳ1"
        Me.DataGridViewTextBoxColumn34.MinimumWidth = 130
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 130
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "HBHT1"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle37.Format = "###,###"
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn35.HeaderText = "Tiền HBHT kỳ1"
        Me.DataGridViewTextBoxColumn35.MinimumWidth = 130
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Width = 130
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "HBCS2"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.Format = "###,###"
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn36.HeaderText = "Tiền HBCS kỳ2"
        Me.DataGridViewTextBoxColumn36.MinimumWidth = 130
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 130
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "HBHT2"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "###,###"
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn37.HeaderText = "Tiền HBHT kỳ2"
        Me.DataGridViewTextBoxColumn37.MinimumWidth = 130
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Width = 130
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Tong_cong"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Format = "###,###"
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn38.HeaderText = "Tổng cộng"
        Me.DataGridViewTextBoxColumn38.MinimumWidth = 130
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Width = 130
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.DataGridView9)
        Me.TabPage6.Controls.Add(Me.DataGridView10)
        Me.TabPage6.Controls.Add(Me.DataGridView11)
        Me.TabPage6.Controls.Add(Me.DataGridView12)
        Me.TabPage6.ImageIndex = 5
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(784, 512)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "Hoạt động khác"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'DataGridView9
        '
        Me.DataGridView9.AllowUserToAddRows = False
        Me.DataGridView9.AllowUserToDeleteRows = False
        Me.DataGridView9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView9.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41})
        Me.DataGridView9.Location = New System.Drawing.Point(3, 339)
        Me.DataGridView9.Name = "DataGridView9"
        Me.DataGridView9.ReadOnly = True
        Me.DataGridView9.RowHeadersVisible = False
        Me.DataGridView9.Size = New System.Drawing.Size(778, 170)
        Me.DataGridView9.TabIndex = 3
    End Sub
End Class
