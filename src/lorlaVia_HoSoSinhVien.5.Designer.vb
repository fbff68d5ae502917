Partial Class lorlaVia_HoSoSinhVien
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_HoSoSinhVien))
        Me.Label64.TabIndex = 235
        Me.Label64.Text = "Ngành tuyển sinh"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox2.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox2.Location = New System.Drawing.Point(144, 18)
        Me.ComboBox2.MaxDropDownItems = 5
        Me.ComboBox2.MaxLength = 30
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(232, 27)
        Me.ComboBox2.TabIndex = 0
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(2, 18)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(130, 23)
        Me.Label66.TabIndex = 232
        Me.Label66.Text = "Khu vực tuyển sinh"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox3.ForeColor = System.Drawing.Color.Navy
        Me.TextBox3.Location = New System.Drawing.Point(488, 21)
        Me.TextBox3.MaxLength = 100
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(290, 27)
        Me.TextBox3.TabIndex = 1
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(378, 19)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(106, 23)
        Me.Label68.TabIndex = 211
        Me.Label68.Text = "Đối tương dự thi"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox4.ForeColor = System.Drawing.Color.Navy
        Me.TextBox4.Location = New System.Drawing.Point(488, 50)
        Me.TextBox4.MaxLength = 4
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(67, 27)
        Me.TextBox4.TabIndex = 4
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox5.ForeColor = System.Drawing.Color.Navy
        Me.TextBox5.Location = New System.Drawing.Point(689, 82)
        Me.TextBox5.MaxLength = 5
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(89, 27)
        Me.TextBox5.TabIndex = 8
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(584, 82)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(79, 23)
        Me.Label70.TabIndex = 225
        Me.Label70.Text = "Khối thi"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(67, 55)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(68, 18)
        Me.Label71.TabIndex = 214
        Me.Label71.Text = "Điểm M1"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox6.ForeColor = System.Drawing.Color.Navy
        Me.TextBox6.Location = New System.Drawing.Point(144, 50)
        Me.TextBox6.MaxLength = 4
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(67, 27)
        Me.TextBox6.TabIndex = 2
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox7.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox7.ForeColor = System.Drawing.Color.Navy
        Me.TextBox7.Location = New System.Drawing.Point(144, 84)
        Me.TextBox7.MaxLength = 100
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(232, 27)
        Me.TextBox7.TabIndex = 6
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(3, 87)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(136, 16)
        Me.Label72.TabIndex = 220
        Me.Label72.Text = "Số báo danh"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(229, 53)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(70, 16)
        Me.Label73.TabIndex = 216
        Me.Label73.Text = "Điểm M2"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox8.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox8.ForeColor = System.Drawing.Color.Navy
        Me.TextBox8.Location = New System.Drawing.Point(309, 50)
        Me.TextBox8.MaxLength = 4
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(67, 27)
        Me.TextBox8.TabIndex = 3
        '
        'TextBox9
        '
        Me.TextBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox9.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox9.ForeColor = System.Drawing.Color.Navy
        Me.TextBox9.Location = New System.Drawing.Point(689, 50)
        Me.TextBox9.MaxLength = 4
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(89, 27)
        Me.TextBox9.TabIndex = 5
        '
        'Label74
        '
        Me.Label74.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(584, 55)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(125, 16)
        Me.Label74.TabIndex = 212
        Me.Label74.Text = "Tổng điểm TS"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(378, 55)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(70, 16)
        Me.Label75.TabIndex = 218
        Me.Label75.Text = "Điểm M3"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(596, 128)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(72, 23)
        Me.Label76.TabIndex = 230
        Me.Label76.Text = "Đảng"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(378, 128)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(104, 23)
        Me.Label77.TabIndex = 229
        Me.Label77.Text = "Đoàn"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CalendarMonthBackground = System.Drawing.SystemColors.HighlightText
        Me.DateTimePicker2.CalendarTrailingForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DateTimePicker2.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(674, 128)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowCheckBox = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(104, 27)
        Me.DateTimePicker2.TabIndex = 13
        Me.DateTimePicker2.Value = New Date(2011, 6, 20, 0, 0, 0, 0)
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(6, 131)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(162, 16)
        Me.Label78.TabIndex = 204
        Me.Label78.Text = "Thành phần xuất thân"
        '
        'ComboBox3
        '
        Me.ComboBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox3.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox3.Location = New System.Drawing.Point(488, 249)
        Me.ComboBox3.MaxDropDownItems = 5
        Me.ComboBox3.MaxLength = 50
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(288, 27)
        Me.ComboBox3.TabIndex = 21
        '
        'Label79
        '
        Me.Label79.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label79.ForeColor = System.Drawing.Color.Red
        Me.Label79.Location = New System.Drawing.Point(764, 13)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(25, 23)
        Me.Label79.TabIndex = 200
        Me.Label79.Text = "(*)"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label80.ForeColor = System.Drawing.Color.Red
        Me.Label80.Location = New System.Drawing.Point(357, 14)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(24, 23)
        Me.Label80.TabIndex = 199
        Me.Label80.Text = "(*)"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(96, 99)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(82, 23)
        Me.Label81.TabIndex = 198
        Me.Label81.Text = "Quốc tịch"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox4.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox4.Location = New System.Drawing.Point(186, 98)
        Me.ComboBox4.MaxDropDownItems = 9
        Me.ComboBox4.MaxLength = 30
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(190, 27)
        Me.ComboBox4.TabIndex = 8
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(378, 221)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(106, 23)
        Me.Label82.TabIndex = 195
        Me.Label82.Text = "Đối tượng TC"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox5
        '
        Me.ComboBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox5.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox5.Location = New System.Drawing.Point(488, 220)
        Me.ComboBox5.MaxDropDownItems = 5
        Me.ComboBox5.MaxLength = 50
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(288, 27)
        Me.ComboBox5.TabIndex = 19
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox10.ForeColor = System.Drawing.Color.Navy
        Me.TextBox10.Location = New System.Drawing.Point(144, 162)
        Me.TextBox10.MaxLength = 100
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(232, 27)
        Me.TextBox10.TabIndex = 14
        '
        'TextBox11
        '
        Me.TextBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox11.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox11.ForeColor = System.Drawing.Color.Navy
        Me.TextBox11.Location = New System.Drawing.Point(488, 13)
        Me.TextBox11.MaxLength = 30
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(272, 27)
        Me.TextBox11.TabIndex = 1
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox12.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox12.ForeColor = System.Drawing.Color.Navy
        Me.TextBox12.Location = New System.Drawing.Point(144, 250)
        Me.TextBox12.MaxLength = 15
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(232, 27)
        Me.TextBox12.TabIndex = 20
        '
        'TextBox13
        '
        Me.TextBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox13.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox13.ForeColor = System.Drawing.Color.Navy
        Me.TextBox13.Location = New System.Drawing.Point(674, 99)
        Me.TextBox13.MaxLength = 30
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(104, 27)
        Me.TextBox13.TabIndex = 10
        '
        'TextBox14
        '
        Me.TextBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox14.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox14.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox14.ForeColor = System.Drawing.Color.Navy
        Me.TextBox14.Location = New System.Drawing.Point(488, 162)
        Me.TextBox14.MaxLength = 30
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(288, 27)
        Me.TextBox14.TabIndex = 15
        '
        'TextBox15
        '
        Me.TextBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox15.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox15.ForeColor = System.Drawing.Color.Navy
        Me.TextBox15.Location = New System.Drawing.Point(488, 42)
        Me.TextBox15.MaxLength = 50
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(288, 27)
        Me.TextBox15.TabIndex = 3
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox16.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox16.ForeColor = System.Drawing.Color.Navy
        Me.TextBox16.Location = New System.Drawing.Point(184, 13)
        Me.TextBox16.MaxLength = 20
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(173, 27)
        Me.TextBox16.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 115)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 194
        Me.PictureBox1.TabStop = False
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.CalendarMonthBackground = System.Drawing.SystemColors.HighlightText
        Me.DateTimePicker3.CalendarTrailingForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DateTimePicker3.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(184, 70)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowCheckBox = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(192, 27)
        Me.DateTimePicker3.TabIndex = 4
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(378, 250)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(106, 23)
        Me.Label83.TabIndex = 180
        Me.Label83.Text = "Nhóm đối tượng"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(8, 221)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(126, 23)
        Me.Label84.TabIndex = 178
        Me.Label84.Text = "Đối tượng CS"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(378, 192)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(105, 23)
        Me.Label85.TabIndex = 172
        Me.Label85.Text = "Huyện/Quận"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(8, 195)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(136, 16)
        Me.Label86.TabIndex = 171
        Me.Label86.Text = "Tỉnh/T.Phố"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(8, 165)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(136, 16)
        Me.Label87.TabIndex = 193
        Me.Label87.Text = "Địa chỉ thường trú"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(378, 70)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(72, 23)
        Me.Label88.TabIndex = 157
        Me.Label88.Text = "Giới tính"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(596, 99)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(65, 23)
        Me.Label89.TabIndex = 155
        Me.Label89.Text = "Tôn giáo"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(378, 99)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(72, 23)
        Me.Label90.TabIndex = 153
        Me.Label90.Text = "Dân tộc"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(378, 42)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(72, 23)
        Me.Label91.TabIndex = 150
        Me.Label91.Text = "Quê quán"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(378, 13)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(72, 23)
        Me.Label92.TabIndex = 148
        Me.Label92.Text = "Họ và tên"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(96, 70)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(82, 23)
        Me.Label93.TabIndex = 146
        Me.Label93.Text = "Ngày sinh"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(96, 42)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(82, 23)
        Me.Label94.TabIndex = 145
        Me.Label94.Text = "Nơi sinh"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(96, 13)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(88, 23)
        Me.Label95.TabIndex = 134
        Me.Label95.Text = "Mã SV"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(8, 250)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(136, 23)
        Me.Label96.TabIndex = 179
        Me.Label96.Text = "Điện thoại nhà riêng "
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox6
        '
        Me.ComboBox6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox6.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox6.Location = New System.Drawing.Point(144, 220)
        Me.ComboBox6.MaxDropDownItems = 5
        Me.ComboBox6.MaxLength = 50
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(232, 27)
        Me.ComboBox6.TabIndex = 18
        '
        'ComboBox7
        '
        Me.ComboBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox7.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox7.Location = New System.Drawing.Point(488, 191)
        Me.ComboBox7.MaxDropDownItems = 5
        Me.ComboBox7.MaxLength = 30
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(288, 27)
        Me.ComboBox7.TabIndex = 17
        '
        'ComboBox8
        '
        Me.ComboBox8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox8.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox8.Location = New System.Drawing.Point(144, 191)
        Me.ComboBox8.MaxDropDownItems = 9
        Me.ComboBox8.MaxLength = 30
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(232, 27)
        Me.ComboBox8.TabIndex = 16
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox9.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox9.Location = New System.Drawing.Point(488, 99)
        Me.ComboBox9.MaxDropDownItems = 9
        Me.ComboBox9.MaxLength = 30
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(104, 27)
        Me.ComboBox9.TabIndex = 9
        '
        'ComboBox10
        '
        Me.ComboBox10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox10.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox10.Location = New System.Drawing.Point(186, 41)
        Me.ComboBox10.MaxDropDownItems = 9
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(190, 27)
        Me.ComboBox10.TabIndex = 2
        '
        'RadioButton1
        '
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(552, 70)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 23)
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.Text = "Nữ"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.RadioButton2.Location = New System.Drawing.Point(488, 70)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(62, 23)
        Me.RadioButton2.TabIndex = 5
        Me.RadioButton2.Text = "Nam"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(378, 162)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(105, 23)
        Me.Label97.TabIndex = 173
        Me.Label97.Text = "Xã/Phường"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox17
        '
        Me.TextBox17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox17.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox17.ForeColor = System.Drawing.Color.Navy
        Me.TextBox17.Location = New System.Drawing.Point(144, 279)
        Me.TextBox17.MaxLength = 200
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(632, 103)
        Me.TextBox17.TabIndex = 22
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(9, 282)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(136, 16)
        Me.Label98.TabIndex = 192
        Me.Label98.Text = "Địa chỉ báo tin"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(788, 399)
        Me.GroupBox6.TabIndex = 236
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Lý lịch sinh viên"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(784, 512)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Lý lịch bổ sung"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.TextBox18)
        Me.GroupBox7.Controls.Add(Me.TextBox19)
        Me.GroupBox7.Controls.Add(Me.TextBox20)
        Me.GroupBox7.Controls.Add(Me.TextBox21)
        Me.GroupBox7.Controls.Add(Me.Label99)
        Me.GroupBox7.Controls.Add(Me.Label100)
        Me.GroupBox7.Controls.Add(Me.TextBox22)
        Me.GroupBox7.Controls.Add(Me.TextBox23)
        Me.GroupBox7.Controls.Add(Me.Label101)
        Me.GroupBox7.Controls.Add(Me.TextBox24)
        Me.GroupBox7.Controls.Add(Me.Label102)
        Me.GroupBox7.Controls.Add(Me.TextBox25)
        Me.GroupBox7.Controls.Add(Me.Label103)
        Me.GroupBox7.Controls.Add(Me.Label104)
        Me.GroupBox7.Controls.Add(Me.Label105)
        Me.GroupBox7.Controls.Add(Me.Label106)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GroupBox7.Location = New System.Drawing.Point(3, -1)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(781, 163)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Kết quả học tập cuối cấp"
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox18.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox18.ForeColor = System.Drawing.Color.Navy
        Me.TextBox18.Location = New System.Drawing.Point(539, 14)
        Me.TextBox18.MaxLength = 20
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(120, 27)
        Me.TextBox18.TabIndex = 1
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox19.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox19.ForeColor = System.Drawing.Color.Navy
        Me.TextBox19.Location = New System.Drawing.Point(138, 42)
        Me.TextBox19.MaxLength = 20
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(120, 27)
        Me.TextBox19.TabIndex = 2
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox20.ForeColor = System.Drawing.Color.Navy
        Me.TextBox20.Location = New System.Drawing.Point(138, 14)
        Me.TextBox20.MaxLength = 20
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(120, 27)
        Me.TextBox20.TabIndex = 0
        '
        'TextBox21
        '
        Me.TextBox21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox21.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox21.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox21.ForeColor = System.Drawing.Color.Navy
        Me.TextBox21.Location = New System.Drawing.Point(140, 131)
        Me.TextBox21.MaxLength = 1000
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(637, 27)
        Me.TextBox21.TabIndex = 7
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(7, 131)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(136, 39)
        Me.Label99.TabIndex = 190
        Me.Label99.Text = "TT quá trình HT,LĐ"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(7, 98)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(127, 39)
        Me.Label100.TabIndex = 188
        Me.Label100.Text = "Khen thưởng / Kỷ luật"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox22
        '
        Me.TextBox22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox22.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox22.ForeColor = System.Drawing.Color.Navy
        Me.TextBox22.Location = New System.Drawing.Point(140, 98)
        Me.TextBox22.MaxLength = 1000
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(637, 30)
        Me.TextBox22.TabIndex = 6
        '
        'TextBox23
        '
        Me.TextBox23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox23.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox23.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox23.ForeColor = System.Drawing.Color.Navy
        Me.TextBox23.Location = New System.Drawing.Point(539, 72)
        Me.TextBox23.MaxLength = 20
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(238, 27)
        Me.TextBox23.TabIndex = 5
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(400, 76)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(136, 16)
        Me.Label101.TabIndex = 182
        Me.Label101.Text = "Lý do thưởng điểm"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox24.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox24.ForeColor = System.Drawing.Color.Navy
        Me.TextBox24.Location = New System.Drawing.Point(139, 72)
        Me.TextBox24.MaxLength = 4
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(120, 27)
        Me.TextBox24.TabIndex = 4
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(7, 76)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(126, 16)
        Me.Label102.TabIndex = 180
        Me.Label102.Text = "Điểm thưởng"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox25.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox25.ForeColor = System.Drawing.Color.Navy
        Me.TextBox25.Location = New System.Drawing.Point(539, 45)
        Me.TextBox25.MaxLength = 4
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(120, 27)
        Me.TextBox25.TabIndex = 3
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(400, 49)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(136, 16)
        Me.Label103.TabIndex = 178
        Me.Label103.Text = "Năm tốt nghiệp"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(7, 49)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(126, 16)
        Me.Label104.TabIndex = 177
        Me.Label104.Text = "Xếp loại loại TN"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(400, 21)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(136, 16)
        Me.Label105.TabIndex = 175
        Me.Label105.Text = "Xếp loại hạnh kiểm"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(7, 21)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(126, 16)
        Me.Label106.TabIndex = 173
        Me.Label106.Text = "Xếp loại học tập"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.TextBox26)
        Me.GroupBox8.Controls.Add(Me.Label107)
        Me.GroupBox8.Controls.Add(Me.Label108)
        Me.GroupBox8.Controls.Add(Me.Label109)
        Me.GroupBox8.Controls.Add(Me.ComboBox11)
        Me.GroupBox8.Controls.Add(Me.TextBox27)
        Me.GroupBox8.Controls.Add(Me.Label110)
        Me.GroupBox8.Controls.Add(Me.Label111)
        Me.GroupBox8.Controls.Add(Me.ComboBox12)
        Me.GroupBox8.Controls.Add(Me.TextBox28)
        Me.GroupBox8.Controls.Add(Me.TextBox29)
        Me.GroupBox8.Controls.Add(Me.Label112)
        Me.GroupBox8.Controls.Add(Me.TextBox30)
        Me.GroupBox8.Controls.Add(Me.Label113)
        Me.GroupBox8.Controls.Add(Me.Label114)
        Me.GroupBox8.Controls.Add(Me.Label115)
        Me.GroupBox8.Controls.Add(Me.ComboBox13)
        Me.GroupBox8.Controls.Add(Me.TextBox31)
        Me.GroupBox8.Controls.Add(Me.Label116)
        Me.GroupBox8.Controls.Add(Me.Label117)
        Me.GroupBox8.Controls.Add(Me.ComboBox14)
        Me.GroupBox8.Controls.Add(Me.TextBox32)
        Me.GroupBox8.Controls.Add(Me.TextBox33)
        Me.GroupBox8.Controls.Add(Me.Label118)
        Me.GroupBox8.Controls.Add(Me.TextBox34)
        Me.GroupBox8.Controls.Add(Me.Label119)
        Me.GroupBox8.Controls.Add(Me.Label120)
        Me.GroupBox8.Controls.Add(Me.Label121)
        Me.GroupBox8.Controls.Add(Me.ComboBox15)
        Me.GroupBox8.Controls.Add(Me.TextBox35)
        Me.GroupBox8.Controls.Add(Me.Label122)
        Me.GroupBox8.Controls.Add(Me.Label123)
        Me.GroupBox8.Controls.Add(Me.ComboBox16)
        Me.GroupBox8.Controls.Add(Me.TextBox36)
        Me.GroupBox8.Controls.Add(Me.TextBox37)
        Me.GroupBox8.Controls.Add(Me.Label124)
        Me.GroupBox8.Controls.Add(Me.TextBox38)
        Me.GroupBox8.Controls.Add(Me.Label125)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 163)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(781, 353)
        Me.GroupBox8.TabIndex = 192
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Thông tin gia đình"
        '
        'TextBox26
        '
        Me.TextBox26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox26.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox26.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox26.ForeColor = System.Drawing.Color.Navy
        Me.TextBox26.Location = New System.Drawing.Point(140, 283)
        Me.TextBox26.MaxLength = 1000
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(634, 64)
        Me.TextBox26.TabIndex = 18
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(6, 283)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(136, 33)
        Me.Label107.TabIndex = 230
        Me.Label107.Text = "Họ tên nghề nghiệp Anh/chị/em"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(6, 224)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(127, 21)
        Me.Label108.TabIndex = 229
        Me.Label108.Text = "Hộ khẩu TT"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(275, 194)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(68, 23)
        Me.Label109.TabIndex = 228
        Me.Label109.Text = "Quốc tịch"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox11
        '
        Me.ComboBox11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox11.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox11.Location = New System.Drawing.Point(349, 193)
        Me.ComboBox11.MaxDropDownItems = 9
        Me.ComboBox11.MaxLength = 30
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(111, 27)
        Me.ComboBox11.TabIndex = 13
        '
        'TextBox27
        '
        Me.TextBox27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox27.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox27.ForeColor = System.Drawing.Color.Navy
        Me.TextBox27.Location = New System.Drawing.Point(722, 193)
        Me.TextBox27.MaxLength = 30
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(53, 27)
        Me.TextBox27.TabIndex = 15
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(648, 194)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(68, 23)
        Me.Label110.TabIndex = 226
        Me.Label110.Text = "Tôn giáo"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(466, 194)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(62, 23)
        Me.Label111.TabIndex = 225
        Me.Label111.Text = "Dân tộc"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox12
        '
        Me.ComboBox12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox12.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox12.Location = New System.Drawing.Point(531, 193)
        Me.ComboBox12.MaxDropDownItems = 9
        Me.ComboBox12.MaxLength = 30
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(101, 27)
        Me.ComboBox12.TabIndex = 14
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox28.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox28.ForeColor = System.Drawing.Color.Navy
        Me.TextBox28.Location = New System.Drawing.Point(139, 194)
        Me.TextBox28.MaxLength = 20
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(134, 27)
        Me.TextBox28.TabIndex = 12
        '
        'TextBox29
        '
        Me.TextBox29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox29.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox29.ForeColor = System.Drawing.Color.Navy
        Me.TextBox29.Location = New System.Drawing.Point(138, 221)
        Me.TextBox29.MaxLength = 500
        Me.TextBox29.Multiline = True
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(636, 26)
        Me.TextBox29.TabIndex = 16
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(6, 247)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(127, 31)
        Me.Label112.TabIndex = 220
        Me.Label112.Text = "Hoạt động XH,CT"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox30
        '
        Me.TextBox30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox30.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox30.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox30.ForeColor = System.Drawing.Color.Navy
        Me.TextBox30.Location = New System.Drawing.Point(139, 251)
        Me.TextBox30.MaxLength = 1000
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(636, 27)
        Me.TextBox30.TabIndex = 17
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(6, 197)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(136, 16)
        Me.Label113.TabIndex = 218
        Me.Label113.Text = "Họ tên vợ chồng"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(6, 138)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(127, 21)
        Me.Label114.TabIndex = 217
        Me.Label114.Text = "Hộ khẩu TT"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(275, 108)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(68, 23)
        Me.Label115.TabIndex = 216
        Me.Label115.Text = "Quốc tịch"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox13
        '
        Me.ComboBox13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox13.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox13.Location = New System.Drawing.Point(349, 107)
        Me.ComboBox13.MaxDropDownItems = 9
        Me.ComboBox13.MaxLength = 30
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(111, 27)
        Me.ComboBox13.TabIndex = 7
        '
        'TextBox31
        '
        Me.TextBox31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox31.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox31.ForeColor = System.Drawing.Color.Navy
        Me.TextBox31.Location = New System.Drawing.Point(722, 107)
        Me.TextBox31.MaxLength = 30
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(53, 27)
        Me.TextBox31.TabIndex = 9
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(648, 108)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(68, 23)
        Me.Label116.TabIndex = 214
        Me.Label116.Text = "Tôn giáo"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label117.ForeColor = System.Drawing.Color.Black
    End Sub
End Class
