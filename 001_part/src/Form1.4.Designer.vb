Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'ComboBox_MAIX11
        '
        Me.ComboBox_MAIX11.Items.AddRange(New Object() {"", "滑", "涩", "洪", "紧", "缓", "弦", "濡", "细", "伏", "促", "结", "代"})
        Me.ComboBox_MAIX11.Location = New System.Drawing.Point(105, 30)
        Me.ComboBox_MAIX11.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIX11.Name = "ComboBox_MAIX11"
        Me.ComboBox_MAIX11.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_MAIX11.TabIndex = 34
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(38, 35)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 12)
        Me.Label29.TabIndex = 113
        Me.Label29.Text = "脉形1"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(38, 62)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 12)
        Me.Label30.TabIndex = 114
        Me.Label30.Text = "脉形2"
        '
        'ComboBox_MAIX12
        '
        Me.ComboBox_MAIX12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MAIX12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_MAIX12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_MAIX12.FormattingEnabled = True
        Me.ComboBox_MAIX12.Items.AddRange(New Object() {"", "滑", "涩", "洪", "紧", "缓", "弦", "濡", "细", "伏", "促", "结", "代"})
        Me.ComboBox_MAIX12.Location = New System.Drawing.Point(105, 58)
        Me.ComboBox_MAIX12.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIX12.Name = "ComboBox_MAIX12"
        Me.ComboBox_MAIX12.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_MAIX12.TabIndex = 35
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage6.Controls.Add(Me.Panel2)
        Me.TabPage6.Controls.Add(Me.Panel1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(465, 147)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "完整脉象"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.CheckBox16)
        Me.Panel2.Controls.Add(Me.CheckBox17)
        Me.Panel2.Controls.Add(Me.CheckBox18)
        Me.Panel2.Controls.Add(Me.CheckBox19)
        Me.Panel2.Controls.Add(Me.CheckBox20)
        Me.Panel2.Controls.Add(Me.CheckBox21)
        Me.Panel2.Controls.Add(Me.CheckBox22)
        Me.Panel2.Controls.Add(Me.CheckBox23)
        Me.Panel2.Controls.Add(Me.CheckBox24)
        Me.Panel2.Controls.Add(Me.CheckBox25)
        Me.Panel2.Controls.Add(Me.CheckBox26)
        Me.Panel2.Controls.Add(Me.CheckBox27)
        Me.Panel2.Controls.Add(Me.CheckBox28)
        Me.Panel2.Controls.Add(Me.CheckBox29)
        Me.Panel2.Controls.Add(Me.CheckBox30)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.ComboBox_zsmaiwei)
        Me.Panel2.Controls.Add(Me.ComboBox_xs)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.ComboBox_ysmx)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.ComboBox_ysmail)
        Me.Panel2.Controls.Add(Me.ComboBox_ysmx1)
        Me.Panel2.Location = New System.Drawing.Point(6, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(231, 144)
        Me.Panel2.TabIndex = 112
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 146
        Me.Label31.Text = "脉位"
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(186, 124)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox16.TabIndex = 145
        Me.CheckBox16.Text = "尺"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(153, 124)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox17.TabIndex = 144
        Me.CheckBox17.Text = "关"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(119, 123)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox18.TabIndex = 143
        Me.CheckBox18.Text = "寸"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(186, 101)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox19.TabIndex = 142
        Me.CheckBox19.Text = "尺"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(153, 101)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox20.TabIndex = 141
        Me.CheckBox20.Text = "关"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(119, 100)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox21.TabIndex = 140
        Me.CheckBox21.Text = "寸"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(186, 77)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox22.TabIndex = 139
        Me.CheckBox22.Text = "尺"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(153, 77)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox23.TabIndex = 138
        Me.CheckBox23.Text = "关"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(119, 76)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox24.TabIndex = 137
        Me.CheckBox24.Text = "寸"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(186, 50)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox25.TabIndex = 136
        Me.CheckBox25.Text = "尺"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(153, 50)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox26.TabIndex = 135
        Me.CheckBox26.Text = "关"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(119, 49)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox27.TabIndex = 134
        Me.CheckBox27.Text = "寸"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(186, 25)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox28.TabIndex = 133
        Me.CheckBox28.Text = "尺"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(153, 25)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox29.TabIndex = 132
        Me.CheckBox29.Text = "关"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(119, 24)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox30.TabIndex = 131
        Me.CheckBox30.Text = "寸"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label32.Location = New System.Drawing.Point(82, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(57, 12)
        Me.Label32.TabIndex = 105
        Me.Label32.Text = "左手脉象"
        '
        'ComboBox_zsmaiwei
        '
        Me.ComboBox_zsmaiwei.AutoCompleteCustomSource.AddRange(New String() {"", "春季", "夏季", "长夏", "秋季", "冬季"})
        Me.ComboBox_zsmaiwei.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_zsmaiwei.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_zsmaiwei.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_zsmaiwei.FormattingEnabled = True
        Me.ComboBox_zsmaiwei.Items.AddRange(New Object() {"", "浮", "芤", "散", "沉", "伏"})
        Me.ComboBox_zsmaiwei.Location = New System.Drawing.Point(60, 23)
        Me.ComboBox_zsmaiwei.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zsmaiwei.Name = "ComboBox_zsmaiwei"
        Me.ComboBox_zsmaiwei.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_zsmaiwei.TabIndex = 38
        '
        'ComboBox_xs
        '
        Me.ComboBox_xs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_xs.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_xs.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_xs.FormattingEnabled = True
        Me.ComboBox_xs.Items.AddRange(New Object() {"", "实", "虚", "弱", "微"})
        Me.ComboBox_xs.Location = New System.Drawing.Point(60, 119)
        Me.ComboBox_xs.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_xs.Name = "ComboBox_xs"
        Me.ComboBox_xs.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_xs.TabIndex = 42
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 51)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(35, 12)
        Me.Label33.TabIndex = 129
        Me.Label33.Text = "脉形1"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 122)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(29, 12)
        Me.Label34.TabIndex = 128
        Me.Label34.Text = "脉力"
        '
        'ComboBox_ysmx
        '
        Me.ComboBox_ysmx.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_ysmx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ysmx.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_ysmx.FormattingEnabled = True
        Me.ComboBox_ysmx.Items.AddRange(New Object() {"滑", "涩", "紧", "弦", "革", "牢", "濡", "洪", "细", "促", "结", "代"})
        Me.ComboBox_ysmx.Location = New System.Drawing.Point(60, 47)
        Me.ComboBox_ysmx.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ysmx.Name = "ComboBox_ysmx"
        Me.ComboBox_ysmx.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_ysmx.TabIndex = 39
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(3, 99)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 12)
        Me.Label37.TabIndex = 127
        Me.Label37.Text = "脉率"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 77)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(35, 12)
        Me.Label38.TabIndex = 130
        Me.Label38.Text = "脉形2"
        '
        'ComboBox_ysmail
        '
        Me.ComboBox_ysmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_ysmail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ysmail.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_ysmail.FormattingEnabled = True
        Me.ComboBox_ysmail.Items.AddRange(New Object() {"缓", "迟", "数", "疾"})
        Me.ComboBox_ysmail.Location = New System.Drawing.Point(60, 96)
        Me.ComboBox_ysmail.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ysmail.Name = "ComboBox_ysmail"
        Me.ComboBox_ysmail.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_ysmail.TabIndex = 41
        '
        'ComboBox_ysmx1
        '
        Me.ComboBox_ysmx1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_ysmx1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ysmx1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_ysmx1.FormattingEnabled = True
        Me.ComboBox_ysmx1.Items.AddRange(New Object() {"", "滑", "涩", "紧", "弦", "革", "牢", "濡", "洪", "细", "促", "结", "代"})
        Me.ComboBox_ysmx1.Location = New System.Drawing.Point(60, 73)
        Me.ComboBox_ysmx1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ysmx1.Name = "ComboBox_ysmx1"
        Me.ComboBox_ysmx1.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_ysmx1.TabIndex = 40
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CheckBox13)
        Me.Panel1.Controls.Add(Me.CheckBox14)
        Me.Panel1.Controls.Add(Me.CheckBox15)
        Me.Panel1.Controls.Add(Me.CheckBox10)
        Me.Panel1.Controls.Add(Me.CheckBox11)
        Me.Panel1.Controls.Add(Me.CheckBox12)
        Me.Panel1.Controls.Add(Me.CheckBox7)
        Me.Panel1.Controls.Add(Me.CheckBox8)
        Me.Panel1.Controls.Add(Me.CheckBox9)
        Me.Panel1.Controls.Add(Me.CheckBox4)
        Me.Panel1.Controls.Add(Me.CheckBox5)
        Me.Panel1.Controls.Add(Me.CheckBox6)
        Me.Panel1.Controls.Add(Me.CheckBox3)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.ComboBox_MAIWEI)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.ComboBox_MAIYLWL)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.ComboBox_MAIX1)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.ComboBox_MAIL)
        Me.Panel1.Controls.Add(Me.ComboBox_MAIX2)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Location = New System.Drawing.Point(243, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(213, 140)
        Me.Panel1.TabIndex = 111
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(169, 125)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox13.TabIndex = 120
        Me.CheckBox13.Text = "尺"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(136, 125)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox14.TabIndex = 119
        Me.CheckBox14.Text = "关"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(100, 124)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox15.TabIndex = 118
        Me.CheckBox15.Text = "寸"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(169, 102)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox10.TabIndex = 117
        Me.CheckBox10.Text = "尺"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(136, 102)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox11.TabIndex = 116
        Me.CheckBox11.Text = "关"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(100, 101)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox12.TabIndex = 115
        Me.CheckBox12.Text = "寸"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(169, 78)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox7.TabIndex = 114
        Me.CheckBox7.Text = "尺"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(136, 78)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox8.TabIndex = 113
        Me.CheckBox8.Text = "关"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(100, 77)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox9.TabIndex = 112
        Me.CheckBox9.Text = "寸"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(169, 51)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox4.TabIndex = 111
        Me.CheckBox4.Text = "尺"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(136, 51)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox5.TabIndex = 110
        Me.CheckBox5.Text = "关"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(100, 50)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox6.TabIndex = 109
        Me.CheckBox6.Text = "寸"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(169, 26)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox3.TabIndex = 108
        Me.CheckBox3.Text = "尺"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(136, 26)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox2.TabIndex = 107
        Me.CheckBox2.Text = "关"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(100, 25)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox1.TabIndex = 106
        Me.CheckBox1.Text = "寸"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox_MAIWEI
        '
        Me.ComboBox_MAIWEI.AutoCompleteCustomSource.AddRange(New String() {"", "春季", "夏季", "长夏", "秋季", "冬季"})
        Me.ComboBox_MAIWEI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MAIWEI.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_MAIWEI.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_MAIWEI.FormattingEnabled = True
        Me.ComboBox_MAIWEI.Items.AddRange(New Object() {"", "浮", "芤", "散", "沉", "伏"})
        Me.ComboBox_MAIWEI.Location = New System.Drawing.Point(44, 26)
        Me.ComboBox_MAIWEI.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIWEI.Name = "ComboBox_MAIWEI"
        Me.ComboBox_MAIWEI.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_MAIWEI.TabIndex = 43
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 30)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(29, 12)
        Me.Label40.TabIndex = 100
        Me.Label40.Text = "脉位"
        '
        'ComboBox_MAIYLWL
        '
        Me.ComboBox_MAIYLWL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MAIYLWL.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_MAIYLWL.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_MAIYLWL.FormattingEnabled = True
        Me.ComboBox_MAIYLWL.Items.AddRange(New Object() {"", "实", "虚", "弱", "微"})
        Me.ComboBox_MAIYLWL.Location = New System.Drawing.Point(44, 123)
        Me.ComboBox_MAIYLWL.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIYLWL.Name = "ComboBox_MAIYLWL"
        Me.ComboBox_MAIYLWL.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_MAIYLWL.TabIndex = 47
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 56)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 12)
        Me.Label39.TabIndex = 103
        Me.Label39.Text = "脉形1"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 126)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 12)
        Me.Label41.TabIndex = 102
        Me.Label41.Text = "脉力"
        '
        'ComboBox_MAIX1
        '
        Me.ComboBox_MAIX1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_MAIX1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_MAIX1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_MAIX1.FormattingEnabled = True
        Me.ComboBox_MAIX1.Items.AddRange(New Object() {"", "滑", "涩", "紧", "弦", "革", "牢", "濡", "洪", "细", "促", "结", "代"})
        Me.ComboBox_MAIX1.Location = New System.Drawing.Point(44, 50)
        Me.ComboBox_MAIX1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIX1.Name = "ComboBox_MAIX1"
        Me.ComboBox_MAIX1.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_MAIX1.TabIndex = 44
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(8, 104)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(29, 12)
        Me.Label43.TabIndex = 101
        Me.Label43.Text = "脉率"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(8, 82)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(35, 12)
        Me.Label44.TabIndex = 104
        Me.Label44.Text = "脉形2"
        '
        'ComboBox_MAIL
        '
        Me.ComboBox_MAIL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MAIL.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_MAIL.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_MAIL.FormattingEnabled = True
        Me.ComboBox_MAIL.Items.AddRange(New Object() {"缓", "迟", "数", "疾"})
        Me.ComboBox_MAIL.Location = New System.Drawing.Point(44, 100)
        Me.ComboBox_MAIL.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIL.Name = "ComboBox_MAIL"
        Me.ComboBox_MAIL.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_MAIL.TabIndex = 46
        '
        'ComboBox_MAIX2
        '
        Me.ComboBox_MAIX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MAIX2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_MAIX2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_MAIX2.FormattingEnabled = True
        Me.ComboBox_MAIX2.Items.AddRange(New Object() {"", "滑", "涩", "紧", "弦", "革", "牢", "濡", "洪", "细", "促", "结", "代"})
        Me.ComboBox_MAIX2.Location = New System.Drawing.Point(44, 77)
        Me.ComboBox_MAIX2.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIX2.Name = "ComboBox_MAIX2"
        Me.ComboBox_MAIX2.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_MAIX2.TabIndex = 45
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label45.Location = New System.Drawing.Point(71, 4)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(57, 12)
        Me.Label45.TabIndex = 105
        Me.Label45.Text = "右手脉象"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(16, 49)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 12)
        Me.Label46.TabIndex = 93
        Me.Label46.Text = "舌苔"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(16, 77)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 88
        Me.Label47.Text = "舌色"
        '
        'Button8
        '
        Me.Button8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.Location = New System.Drawing.Point(769, 13)
        Me.Button8.Margin = New System.Windows.Forms.Padding(3, 3, 3, 9)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(69, 102)
        Me.Button8.TabIndex = 113
        Me.Button8.Text = "确定"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'ComboBox_setai
        '
        Me.ComboBox_setai.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_setai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_setai.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_setai.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_setai.FormattingEnabled = True
        Me.ComboBox_setai.Items.AddRange(New Object() {"", "薄白润", "薄白滑腻", "薄白欠润", "薄白干", "白厚粘腻", "白厚腻干", "白厚腻滑", "白厚干燥", "白厚糙裂", "白腐", "白腻灰黑", "白如积粉", "白霉苔", "白如雪花", "黄白夹杂", "薄黄滑腻", "薄黄干", "淡黄厚", "黄厚粘腻", "黄厚腻干", "黄厚腻滑", "黄厚干燥", "黄厚糙裂", "焦黄", "灰黄", "灰滑", "灰黑薄润", "灰黑厚腻", "灰黑厚滑", "黑滑腻", "灰黑燥", "黑干燥", "花剥", "类剥", "少苔", "无苔"})
        Me.ComboBox_setai.Location = New System.Drawing.Point(48, 41)
        Me.ComboBox_setai.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox_setai.MaxDropDownItems = 31
        Me.ComboBox_setai.Name = "ComboBox_setai"
        Me.ComboBox_setai.Size = New System.Drawing.Size(109, 20)
        Me.ComboBox_setai.TabIndex = 26
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(16, 103)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 89
        Me.Label48.Text = "舌形"
        '
        'ComboBox_ses
        '
        Me.ComboBox_ses.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ComboBox_ses.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_ses.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ses.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_ses.FormattingEnabled = True
        Me.ComboBox_ses.Items.AddRange(New Object() {"淡白", "淡白挟红", "淡白青紫", "淡红", "红", "红（降）芒刺", "绛", "绛紫", "瘀斑(点)", "青暗晦"})
        Me.ComboBox_ses.Location = New System.Drawing.Point(49, 71)
        Me.ComboBox_ses.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox_ses.Name = "ComboBox_ses"
        Me.ComboBox_ses.Size = New System.Drawing.Size(109, 20)
        Me.ComboBox_ses.TabIndex = 28
        '
        'ComboBox_sesfb
        '
        Me.ComboBox_sesfb.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ComboBox_sesfb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_sesfb.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_sesfb.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_sesfb.FormattingEnabled = True
        Me.ComboBox_sesfb.Items.AddRange(New Object() {"全部", "舌尖", "舌边", "舌边尖"})
        Me.ComboBox_sesfb.Location = New System.Drawing.Point(170, 71)
        Me.ComboBox_sesfb.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox_sesfb.Name = "ComboBox_sesfb"
        Me.ComboBox_sesfb.Size = New System.Drawing.Size(80, 20)
        Me.ComboBox_sesfb.TabIndex = 29
        '
        'ComboBox_SEXING
        '
        Me.ComboBox_SEXING.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ComboBox_SEXING.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_SEXING.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_SEXING.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_SEXING.FormattingEnabled = True
        Me.ComboBox_SEXING.Items.AddRange(New Object() {"", "苍老", "娇嫩", "胖大边有齿痕 ", "肿胀", "瘦薄", "裂纹", "有点刺"})
        Me.ComboBox_SEXING.Location = New System.Drawing.Point(48, 100)
        Me.ComboBox_SEXING.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_SEXING.Name = "ComboBox_SEXING"
        Me.ComboBox_SEXING.Size = New System.Drawing.Size(110, 20)
        Me.ComboBox_SEXING.TabIndex = 30
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(16, 132)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 90
        Me.Label49.Text = "舌态"
        '
        'ComboBox_SEXTAI
        '
        Me.ComboBox_SEXTAI.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ComboBox_SEXTAI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_SEXTAI.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_SEXTAI.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_SEXTAI.FormattingEnabled = True
        Me.ComboBox_SEXTAI.Items.AddRange(New Object() {"", "萎软", "强硬", "歪斜", "颤动", "短缩"})
        Me.ComboBox_SEXTAI.Location = New System.Drawing.Point(48, 130)
        Me.ComboBox_SEXTAI.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_SEXTAI.Name = "ComboBox_SEXTAI"
        Me.ComboBox_SEXTAI.Size = New System.Drawing.Size(110, 20)
        Me.ComboBox_SEXTAI.TabIndex = 31
        '
        'ComboBox_stfb
        '
        Me.ComboBox_stfb.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ComboBox_stfb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_stfb.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_stfb.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_stfb.FormattingEnabled = True
        Me.ComboBox_stfb.Items.AddRange(New Object() {"全舌", "舌中", "舌两边", "舌根"})
        Me.ComboBox_stfb.Location = New System.Drawing.Point(170, 41)
        Me.ComboBox_stfb.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox_stfb.Name = "ComboBox_stfb"
        Me.ComboBox_stfb.Size = New System.Drawing.Size(80, 20)
        Me.ComboBox_stfb.TabIndex = 27
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(18, 164)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 12)
        Me.Label50.TabIndex = 99
        Me.Label50.Text = "津液"
        '
        'ComboBox_SEYJWJ
        '
        Me.ComboBox_SEYJWJ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_SEYJWJ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_SEYJWJ.FormattingEnabled = True
        Me.ComboBox_SEYJWJ.Items.AddRange(New Object() {"有津", "少津", "无津"})
        Me.ComboBox_SEYJWJ.Location = New System.Drawing.Point(50, 160)
        Me.ComboBox_SEYJWJ.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_SEYJWJ.Name = "ComboBox_SEYJWJ"
        Me.ComboBox_SEYJWJ.Size = New System.Drawing.Size(110, 20)
        Me.ComboBox_SEYJWJ.TabIndex = 32
        '
        'Button63
        '
        Me.Button63.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button63.BackColor = System.Drawing.Color.Gainsboro
        Me.Button63.Location = New System.Drawing.Point(3, 523)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(847, 32)
        Me.Button63.TabIndex = 68
        Me.Button63.Text = "下一步 辨证"
        Me.Button63.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel12
        '
        Me.FlowLayoutPanel12.BackColor = System.Drawing.Color.Gainsboro
        Me.FlowLayoutPanel12.Controls.Add(Me.GroupBox10)
        Me.FlowLayoutPanel12.Controls.Add(Me.GroupBox5)
        Me.FlowLayoutPanel12.Controls.Add(Me.GroupBox4)
        Me.FlowLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel12.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel12.Name = "FlowLayoutPanel12"
        Me.FlowLayoutPanel12.Size = New System.Drawing.Size(206, 555)
        Me.FlowLayoutPanel12.TabIndex = 76
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.FlowLayoutPanel5)
        Me.GroupBox10.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(210, 206)
        Me.GroupBox10.TabIndex = 66
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "病位："
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(3, 19)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(196, 181)
        Me.FlowLayoutPanel5.TabIndex = 11
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.FlowLayoutPanel2)
        Me.GroupBox5.Controls.Add(Me.FlowLayoutPanel3)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 215)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(203, 262)
        Me.GroupBox5.TabIndex = 64
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "病因："
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanel2.Controls.Add(Me.Label54)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label56)
        Me.FlowLayoutPanel2.Controls.Add(Me.NumericUpDown1)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 17)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(197, 161)
        Me.FlowLayoutPanel2.TabIndex = 10
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(3, 3)
        Me.Label54.Margin = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(65, 12)
        Me.Label54.TabIndex = 66
        Me.Label54.Text = "致病因素："
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(71, 6)
        Me.Label56.Margin = New System.Windows.Forms.Padding(3, 6, 0, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(47, 12)
        Me.Label56.TabIndex = 64
        Me.Label56.Text = "Label56"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label56.Visible = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(118, 3)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDown1.TabIndex = 65
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Visible = False
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(3, 184)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(196, 78)
        Me.FlowLayoutPanel3.TabIndex = 12
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.FlowLayoutPanel4)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 483)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(194, 67)
        Me.GroupBox4.TabIndex = 67
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "病性："
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    End Sub

End Class
