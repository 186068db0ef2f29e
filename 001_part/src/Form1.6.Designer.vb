Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button54.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button54.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button54.Location = New System.Drawing.Point(42, 90)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(33, 23)
        Me.Button54.TabIndex = 19
        Me.Button54.Text = "T"
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button55.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button55.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button55.Location = New System.Drawing.Point(81, 90)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(33, 23)
        Me.Button55.TabIndex = 20
        Me.Button55.Text = "U"
        Me.Button55.UseVisualStyleBackColor = True
        '
        'Button56
        '
        Me.Button56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button56.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button56.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button56.Location = New System.Drawing.Point(120, 90)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(33, 23)
        Me.Button56.TabIndex = 21
        Me.Button56.Text = "V"
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button57.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button57.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button57.Location = New System.Drawing.Point(159, 90)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(33, 23)
        Me.Button57.TabIndex = 22
        Me.Button57.Text = "W"
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button58.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button58.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button58.Location = New System.Drawing.Point(198, 90)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(33, 23)
        Me.Button58.TabIndex = 23
        Me.Button58.Text = "X"
        Me.Button58.UseVisualStyleBackColor = True
        '
        'Button59
        '
        Me.Button59.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button59.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button59.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button59.Location = New System.Drawing.Point(3, 119)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(33, 23)
        Me.Button59.TabIndex = 24
        Me.Button59.Text = "Y"
        Me.Button59.UseVisualStyleBackColor = True
        '
        'Button60
        '
        Me.Button60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button60.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button60.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button60.Location = New System.Drawing.Point(42, 119)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(33, 23)
        Me.Button60.TabIndex = 25
        Me.Button60.Text = "Z"
        Me.Button60.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Location = New System.Drawing.Point(3, 148)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(201, 23)
        Me.TextBox4.TabIndex = 26
        '
        'ListBoxzczz
        '
        Me.ListBoxzczz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBoxzczz.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBoxzczz.FormattingEnabled = True
        Me.ListBoxzczz.HorizontalScrollbar = True
        Me.ListBoxzczz.ItemHeight = 12
        Me.ListBoxzczz.Location = New System.Drawing.Point(7, 20)
        Me.ListBoxzczz.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBoxzczz.Name = "ListBoxzczz"
        Me.ListBoxzczz.Size = New System.Drawing.Size(188, 98)
        Me.ListBoxzczz.Sorted = True
        Me.ListBoxzczz.TabIndex = 70
        '
        'ListBoxyxzz
        '
        Me.ListBoxyxzz.AllowDrop = True
        Me.ListBoxyxzz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBoxyxzz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBoxyxzz.FormattingEnabled = True
        Me.ListBoxyxzz.HorizontalScrollbar = True
        Me.ListBoxyxzz.ItemHeight = 12
        Me.ListBoxyxzz.Location = New System.Drawing.Point(7, 155)
        Me.ListBoxyxzz.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBoxyxzz.Name = "ListBoxyxzz"
        Me.ListBoxyxzz.Size = New System.Drawing.Size(188, 62)
        Me.ListBoxyxzz.Sorted = True
        Me.ListBoxyxzz.TabIndex = 72
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Location = New System.Drawing.Point(256, 32)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(65, 122)
        Me.TextBox5.TabIndex = 188
        '
        'Label90
        '
        Me.Label90.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(8, 226)
        Me.Label90.Margin = New System.Windows.Forms.Padding(3)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(65, 12)
        Me.Label90.TabIndex = 195
        Me.Label90.Text = "治则治法："
        '
        'Label89
        '
        Me.Label89.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(6, 169)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(65, 12)
        Me.Label89.TabIndex = 194
        Me.Label89.Text = "方剂名称："
        '
        'Label88
        '
        Me.Label88.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(261, 17)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(65, 12)
        Me.Label88.TabIndex = 193
        Me.Label88.Text = "病机说明："
        '
        'Label87
        '
        Me.Label87.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(8, 197)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(59, 12)
        Me.Label87.TabIndex = 192
        Me.Label87.Text = "中医证型:"
        '
        'TextBox_zxzx
        '
        Me.TextBox_zxzx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox_zxzx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_zxzx.Location = New System.Drawing.Point(73, 195)
        Me.TextBox_zxzx.Name = "TextBox_zxzx"
        Me.TextBox_zxzx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_zxzx.Size = New System.Drawing.Size(248, 21)
        Me.TextBox_zxzx.TabIndex = 191
        '
        'TextBox1_zzzf
        '
        Me.TextBox1_zzzf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox1_zzzf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_zzzf.Location = New System.Drawing.Point(76, 223)
        Me.TextBox1_zzzf.Name = "TextBox1_zzzf"
        Me.TextBox1_zzzf.Size = New System.Drawing.Size(245, 21)
        Me.TextBox1_zzzf.TabIndex = 189
        '
        'ListBoxzyzx
        '
        Me.ListBoxzyzx.ForeColor = System.Drawing.Color.Black
        Me.ListBoxzyzx.FormattingEnabled = True
        Me.ListBoxzyzx.HorizontalScrollbar = True
        Me.ListBoxzyzx.ItemHeight = 12
        Me.ListBoxzyzx.Location = New System.Drawing.Point(0, 20)
        Me.ListBoxzyzx.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBoxzyzx.Name = "ListBoxzyzx"
        Me.ListBoxzyzx.ScrollAlwaysVisible = True
        Me.ListBoxzyzx.Size = New System.Drawing.Size(249, 136)
        Me.ListBoxzyzx.TabIndex = 1
        '
        'TabPage16
        '
        Me.TabPage16.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage16.Controls.Add(Me.FlowLayoutPanel14)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(1075, 574)
        Me.TabPage16.TabIndex = 5
        Me.TabPage16.Text = "病历/处方"
        '
        'FlowLayoutPanel14
        '
        Me.FlowLayoutPanel14.BackColor = System.Drawing.Color.Gainsboro
        Me.FlowLayoutPanel14.Controls.Add(Me.Panel_zymzbl)
        Me.FlowLayoutPanel14.Controls.Add(Me.Panel_zymzcf)
        Me.FlowLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel14.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel14.Name = "FlowLayoutPanel14"
        Me.FlowLayoutPanel14.Size = New System.Drawing.Size(1075, 574)
        Me.FlowLayoutPanel14.TabIndex = 243
        '
        'Panel_zymzbl
        '
        Me.Panel_zymzbl.BackColor = System.Drawing.Color.White
        Me.Panel_zymzbl.Controls.Add(Me.FlowLayoutPanel7)
        Me.Panel_zymzbl.Controls.Add(Me.ComboBox17)
        Me.Panel_zymzbl.Controls.Add(Me.TextBox_zybz)
        Me.Panel_zymzbl.Controls.Add(Me.TextBox_zysz)
        Me.Panel_zymzbl.Controls.Add(Me.TextBox_xbs)
        Me.Panel_zymzbl.Controls.Add(Me.TextBox23)
        Me.Panel_zymzbl.Controls.Add(Me.TextBox_blxyzd)
        Me.Panel_zymzbl.Controls.Add(Me.Label108)
        Me.Panel_zymzbl.Controls.Add(Me.Label109)
        Me.Panel_zymzbl.Controls.Add(Me.Label110)
        Me.Panel_zymzbl.Controls.Add(Me.Label111)
        Me.Panel_zymzbl.Controls.Add(Me.Label112)
        Me.Panel_zymzbl.Controls.Add(Me.Label113)
        Me.Panel_zymzbl.Controls.Add(Me.TextBox_zs)
        Me.Panel_zymzbl.Controls.Add(Me.TextBox25)
        Me.Panel_zymzbl.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel_zymzbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Panel_zymzbl.Location = New System.Drawing.Point(3, 6)
        Me.Panel_zymzbl.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel_zymzbl.Name = "Panel_zymzbl"
        Me.Panel_zymzbl.Size = New System.Drawing.Size(493, 505)
        Me.Panel_zymzbl.TabIndex = 241
        Me.Panel_zymzbl.TabStop = True
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.Controls.Add(Me.Label78)
        Me.FlowLayoutPanel7.Controls.Add(Me.ComboBox_zhxm1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label80)
        Me.FlowLayoutPanel7.Controls.Add(Me.ComboBox_xb1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label83)
        Me.FlowLayoutPanel7.Controls.Add(Me.ComboBox_NL1)
        Me.FlowLayoutPanel7.Controls.Add(Me.ComboBox2_1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label86)
        Me.FlowLayoutPanel7.Controls.Add(Me.ComboBox_jg1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label91)
        Me.FlowLayoutPanel7.Controls.Add(Me.ComboBox_mz1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label96)
        Me.FlowLayoutPanel7.Controls.Add(Me.ComboBox_Hｙ1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label97)
        Me.FlowLayoutPanel7.Controls.Add(Me.ComboBox_ZYE1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label102)
        Me.FlowLayoutPanel7.Controls.Add(Me.ComboBox_zuzi1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label104)
        Me.FlowLayoutPanel7.Controls.Add(Me.ComboBo_lxfs1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label105)
        Me.FlowLayoutPanel7.Controls.Add(Me.TextBox_sfzh1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label106)
        Me.FlowLayoutPanel7.Controls.Add(Me.TextBox_yegms1)
        Me.FlowLayoutPanel7.Controls.Add(Me.Label107)
        Me.FlowLayoutPanel7.Controls.Add(Me.TextBox_GQBS1)
        Me.FlowLayoutPanel7.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(-1, 66)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(491, 114)
        Me.FlowLayoutPanel7.TabIndex = 250
        Me.FlowLayoutPanel7.TabStop = True
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(4, 6)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(35, 14)
        Me.Label78.TabIndex = 210
        Me.Label78.Text = "姓名"
        '
        'ComboBox_zhxm1
        '
        Me.ComboBox_zhxm1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_zhxm1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_zhxm1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox_zhxm1.FormattingEnabled = True
        Me.ComboBox_zhxm1.Location = New System.Drawing.Point(47, 4)
        Me.ComboBox_zhxm1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zhxm1.Name = "ComboBox_zhxm1"
        Me.ComboBox_zhxm1.Size = New System.Drawing.Size(72, 22)
        Me.ComboBox_zhxm1.TabIndex = 1
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(127, 6)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(35, 14)
        Me.Label80.TabIndex = 211
        Me.Label80.Text = "性别"
        '
        'ComboBox_xb1
        '
        Me.ComboBox_xb1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_xb1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox_xb1.FormattingEnabled = True
        Me.ComboBox_xb1.Items.AddRange(New Object() {"男", "女"})
        Me.ComboBox_xb1.Location = New System.Drawing.Point(169, 3)
        Me.ComboBox_xb1.Name = "ComboBox_xb1"
        Me.ComboBox_xb1.Size = New System.Drawing.Size(43, 22)
        Me.ComboBox_xb1.TabIndex = 2
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(219, 6)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(35, 14)
        Me.Label83.TabIndex = 212
        Me.Label83.Text = "年龄"
        '
        'ComboBox_NL1
        '
        Me.ComboBox_NL1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_NL1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox_NL1.FormattingEnabled = True
        Me.ComboBox_NL1.Location = New System.Drawing.Point(262, 4)
        Me.ComboBox_NL1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_NL1.Name = "ComboBox_NL1"
        Me.ComboBox_NL1.Size = New System.Drawing.Size(47, 22)
        Me.ComboBox_NL1.TabIndex = 3
        '
        'ComboBox2_1
        '
        Me.ComboBox2_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox2_1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2_1.FormattingEnabled = True
        Me.ComboBox2_1.Items.AddRange(New Object() {"天", "月", "岁"})
        Me.ComboBox2_1.Location = New System.Drawing.Point(317, 4)
        Me.ComboBox2_1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox2_1.Name = "ComboBox2_1"
        Me.ComboBox2_1.Size = New System.Drawing.Size(41, 22)
        Me.ComboBox2_1.TabIndex = 4
        Me.ComboBox2_1.Text = "岁"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(366, 6)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(35, 14)
        Me.Label86.TabIndex = 217
        Me.Label86.Text = "籍贯"
        '
        'ComboBox_jg1
        '
        Me.ComboBox_jg1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_jg1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_jg1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox_jg1.FormattingEnabled = True
        Me.ComboBox_jg1.Location = New System.Drawing.Point(409, 4)
        Me.ComboBox_jg1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_jg1.Name = "ComboBox_jg1"
        Me.ComboBox_jg1.Size = New System.Drawing.Size(65, 22)
        Me.ComboBox_jg1.TabIndex = 5
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(4, 36)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(35, 14)
        Me.Label91.TabIndex = 216
        Me.Label91.Text = "民族"
        '
        'ComboBox_mz1
        '
        Me.ComboBox_mz1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_mz1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_mz1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox_mz1.FormattingEnabled = True
        Me.ComboBox_mz1.Items.AddRange(New Object() {"阿昌族", "白族", "保安族", "布朗族", "布依族", "藏族", "朝鲜族", "达斡尔族", "傣族", "德昂族", "东乡族", "侗族", "独龙族", "俄罗斯族", "鄂伦春族", "鄂温克族", "高山族", "哈尼族", "哈萨克族", "汉族", "赫哲族", "回族", "基诺族", "京族", "景颇族", "克尔克孜族", "拉祜族", "黎族", "珞巴族", "满族", "毛南族", "门巴族", "蒙古族", "苗族", "仫佬族", "纳西族", "怒族", "普米族", "羌族", "撒拉族", "畲族", "水族", "僳族", "塔吉克族", "塔塔尔族", "土家族", "土族", "佤族", "维吾尔族", "乌兹别克族", "锡伯族", "瑶族", "彝族", "仡佬族", "裕固族", "壮族"})
        Me.ComboBox_mz1.Location = New System.Drawing.Point(47, 34)
        Me.ComboBox_mz1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_mz1.Name = "ComboBox_mz1"
        Me.ComboBox_mz1.Size = New System.Drawing.Size(52, 22)
        Me.ComboBox_mz1.Sorted = True
        Me.ComboBox_mz1.TabIndex = 6
        Me.ComboBox_mz1.Text = "汉族"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(107, 36)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(35, 14)
        Me.Label96.TabIndex = 220
        Me.Label96.Text = "婚否"
        '
        'ComboBox_Hｙ1
        '
        Me.ComboBox_Hｙ1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_Hｙ1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_Hｙ1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox_Hｙ1.FormattingEnabled = True
        Me.ComboBox_Hｙ1.Items.AddRange(New Object() {"", "未婚", "已婚"})
        Me.ComboBox_Hｙ1.Location = New System.Drawing.Point(150, 34)
        Me.ComboBox_Hｙ1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_Hｙ1.Name = "ComboBox_Hｙ1"
        Me.ComboBox_Hｙ1.Size = New System.Drawing.Size(33, 22)
        Me.ComboBox_Hｙ1.TabIndex = 7
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(191, 36)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(35, 14)
        Me.Label97.TabIndex = 221
        Me.Label97.Text = "职业"
        '
        'ComboBox_ZYE1
        '
        Me.ComboBox_ZYE1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_ZYE1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_ZYE1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox_ZYE1.FormattingEnabled = True
        Me.ComboBox_ZYE1.Location = New System.Drawing.Point(234, 34)
        Me.ComboBox_ZYE1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZYE1.Name = "ComboBox_ZYE1"
        Me.ComboBox_ZYE1.Size = New System.Drawing.Size(81, 22)
        Me.ComboBox_ZYE1.TabIndex = 8
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(323, 36)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(14, 14)
        Me.Label102.TabIndex = 223
        Me.Label102.Text = " "
        '
        'ComboBox_zuzi1
        '
        Me.ComboBox_zuzi1.DropDownWidth = 360
        Me.ComboBox_zuzi1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_zuzi1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox_zuzi1.FormattingEnabled = True
        Me.ComboBox_zuzi1.Location = New System.Drawing.Point(345, 34)
        Me.ComboBox_zuzi1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zuzi1.Name = "ComboBox_zuzi1"
        Me.ComboBox_zuzi1.Size = New System.Drawing.Size(105, 22)
        Me.ComboBox_zuzi1.Sorted = True
        Me.ComboBox_zuzi1.TabIndex = 9
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(4, 66)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(63, 14)
        Me.Label104.TabIndex = 227
        Me.Label104.Text = "联系方式"
        '
        'ComboBo_lxfs1
        '
        Me.ComboBo_lxfs1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBo_lxfs1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBo_lxfs1.FormattingEnabled = True
        Me.ComboBo_lxfs1.Location = New System.Drawing.Point(74, 63)
        Me.ComboBo_lxfs1.Name = "ComboBo_lxfs1"
        Me.ComboBo_lxfs1.Size = New System.Drawing.Size(106, 22)
        Me.ComboBo_lxfs1.TabIndex = 10
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(187, 65)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(63, 14)
        Me.Label105.TabIndex = 225
        Me.Label105.Text = "身份证号"
        '
        'TextBox_sfzh1
        '
        Me.TextBox_sfzh1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_sfzh1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox_sfzh1.Location = New System.Drawing.Point(258, 64)
        Me.TextBox_sfzh1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_sfzh1.Name = "TextBox_sfzh1"
        Me.TextBox_sfzh1.Size = New System.Drawing.Size(206, 16)
        Me.TextBox_sfzh1.TabIndex = 11
        Me.TextBox_sfzh1.Text = "未带"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(4, 93)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(49, 14)
        Me.Label106.TabIndex = 231
        Me.Label106.Text = "过敏史"
        '
        'TextBox_yegms1
        '
        Me.TextBox_yegms1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_yegms1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_yegms1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox_yegms1.Location = New System.Drawing.Point(61, 92)
        Me.TextBox_yegms1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_yegms1.Name = "TextBox_yegms1"
        Me.TextBox_yegms1.Size = New System.Drawing.Size(127, 16)
        Me.TextBox_yegms1.TabIndex = 12
        Me.TextBox_yegms1.Text = "未发现"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(196, 93)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(63, 14)
        Me.Label107.TabIndex = 229
        Me.Label107.Text = "过去病史"
        '
        'TextBox_GQBS1
        '
        Me.TextBox_GQBS1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_GQBS1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox_GQBS1.Location = New System.Drawing.Point(267, 92)
        Me.TextBox_GQBS1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_GQBS1.Name = "TextBox_GQBS1"
        Me.TextBox_GQBS1.Size = New System.Drawing.Size(196, 16)
        Me.TextBox_GQBS1.TabIndex = 13
        Me.TextBox_GQBS1.Text = "无"
        '
        'ComboBox17
        '
        Me.ComboBox17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(326, 34)
        Me.ComboBox17.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(147, 20)
        Me.ComboBox17.TabIndex = 247
        Me.ComboBox17.Text = "就诊日期"
        '
        'TextBox_zybz
        '
        Me.TextBox_zybz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_zybz.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.TextBox_zybz.Location = New System.Drawing.Point(71, 437)
        Me.TextBox_zybz.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_zybz.Multiline = True
        Me.TextBox_zybz.Name = "TextBox_zybz"
        Me.TextBox_zybz.Size = New System.Drawing.Size(385, 61)
        Me.TextBox_zybz.TabIndex = 246
        '
        'TextBox_zysz
        '
        Me.TextBox_zysz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_zysz.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.TextBox_zysz.Location = New System.Drawing.Point(71, 281)
        Me.TextBox_zysz.Multiline = True
        Me.TextBox_zysz.Name = "TextBox_zysz"
        Me.TextBox_zysz.Size = New System.Drawing.Size(386, 68)
        Me.TextBox_zysz.TabIndex = 245
        '
        'TextBox_xbs
        '
        Me.TextBox_xbs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_xbs.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.TextBox_xbs.Location = New System.Drawing.Point(71, 232)
        Me.TextBox_xbs.Multiline = True
        Me.TextBox_xbs.Name = "TextBox_xbs"
        Me.TextBox_xbs.Size = New System.Drawing.Size(386, 34)
        Me.TextBox_xbs.TabIndex = 244
        '
        'TextBox23
        '
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Font = New System.Drawing.Font("宋体", 4.8!)
        Me.TextBox23.ForeColor = System.Drawing.Color.Black
        Me.TextBox23.Location = New System.Drawing.Point(0, 185)
        Me.TextBox23.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(505, 8)
        Me.TextBox23.TabIndex = 243
        Me.TextBox23.Text = "——————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————" & vbCrLf & vbCrLf & vbCrLf & vbCrLf
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_blxyzd
        '
        Me.TextBox_blxyzd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_blxyzd.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.TextBox_blxyzd.Location = New System.Drawing.Point(72, 386)
        Me.TextBox_blxyzd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_blxyzd.Multiline = True
        Me.TextBox_blxyzd.Name = "TextBox_blxyzd"
        Me.TextBox_blxyzd.Size = New System.Drawing.Size(384, 38)
        Me.TextBox_blxyzd.TabIndex = 241
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label108.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(3, 388)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(67, 15)
        Me.Label108.TabIndex = 17
        Me.Label108.Text = "疾病参考"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label109.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(3, 440)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(67, 15)
        Me.Label109.TabIndex = 18
        Me.Label109.Text = "中医辨治"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label110.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(3, 232)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(60, 15)
        Me.Label110.TabIndex = 15
        Me.Label110.Text = "现病史:"
        '
        'Label111
        '
        Me.Label111.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(151, 5)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(181, 29)
        Me.Label111.TabIndex = 0
        Me.Label111.Text = "门 诊 病 历"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label112.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(3, 207)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(52, 15)
        Me.Label112.TabIndex = 14
        Me.Label112.Text = "主诉："
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label113.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(3, 284)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(67, 15)
        Me.Label113.TabIndex = 16
        Me.Label113.Text = "中医四诊"
        '
        'TextBox_zs
        '
        Me.TextBox_zs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_zs.Font = New System.Drawing.Font("宋体", 10.8!)
        Me.TextBox_zs.Location = New System.Drawing.Point(71, 207)
        Me.TextBox_zs.Name = "TextBox_zs"
        Me.TextBox_zs.Size = New System.Drawing.Size(409, 17)
        Me.TextBox_zs.TabIndex = 234
        '
        'TextBox25
        '
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Font = New System.Drawing.Font("宋体", 5.25!)
        Me.TextBox25.Location = New System.Drawing.Point(2, 54)
        Me.TextBox25.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(679, 8)
        Me.TextBox25.TabIndex = 213
        Me.TextBox25.Text = resources.GetString("TextBox25.Text")
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel_zymzcf
        '
        Me.Panel_zymzcf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_zymzcf.BackColor = System.Drawing.Color.White
        Me.Panel_zymzcf.Controls.Add(Me.FlowLayoutPanel8)
        Me.Panel_zymzcf.Controls.Add(Me.TextBox3)
        Me.Panel_zymzcf.Controls.Add(Me.Label71)
        Me.Panel_zymzcf.Controls.Add(Me.ComboBox19)
        Me.Panel_zymzcf.Controls.Add(Me.TextBox22)
        Me.Panel_zymzcf.Controls.Add(Me.TextBox26)
        Me.Panel_zymzcf.Controls.Add(Me.TextBox27)
        Me.Panel_zymzcf.Controls.Add(Me.TextBox28)
        Me.Panel_zymzcf.Controls.Add(Me.DiagnosisBox)
        Me.Panel_zymzcf.Controls.Add(Me.TextBox30)
        Me.Panel_zymzcf.Controls.Add(Me.TextBox_cfzysx)
        Me.Panel_zymzcf.Controls.Add(Me.Label126)
        Me.Panel_zymzcf.Controls.Add(Me.Label129)
        Me.Panel_zymzcf.Controls.Add(Me.Label147)
        Me.Panel_zymzcf.Controls.Add(Me.Label_cfxsqm)
        Me.Panel_zymzcf.Controls.Add(Me.Label134)
        Me.Panel_zymzcf.Controls.Add(Me.Label132)
        Me.Panel_zymzcf.Controls.Add(Me.Label_cfxm)
        Me.Panel_zymzcf.Controls.Add(Me.Label_cfxb)
        Me.Panel_zymzcf.Controls.Add(Me.Label135)
        Me.Panel_zymzcf.Controls.Add(Me.Label137)
        Me.Panel_zymzcf.Controls.Add(Me.Label_cfnl)
        Me.Panel_zymzcf.Controls.Add(Me.Label138)
        Me.Panel_zymzcf.Controls.Add(Me.Label140)
        Me.Panel_zymzcf.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel_zymzcf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Panel_zymzcf.Location = New System.Drawing.Point(502, 6)
        Me.Panel_zymzcf.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel_zymzcf.Name = "Panel_zymzcf"
        Me.Panel_zymzcf.Size = New System.Drawing.Size(493, 505)
        Me.Panel_zymzcf.TabIndex = 242
        '
        'FlowLayoutPanel8
        '
        Me.FlowLayoutPanel8.Location = New System.Drawing.Point(16, 181)
        Me.FlowLayoutPanel8.Margin = New System.Windows.Forms.Padding(2)
        Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
        Me.FlowLayoutPanel8.Size = New System.Drawing.Size(465, 243)
        Me.FlowLayoutPanel8.TabIndex = 255
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(141, 437)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(301, 14)
        Me.TextBox3.TabIndex = 254
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(34, 437)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(101, 12)
        Me.Label71.TabIndex = 226
        Me.Label71.Text = "中药付数及用法："
        '
        'ComboBox19
        '
        Me.ComboBox19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(4, 554)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(196, 20)
        Me.ComboBox19.Sorted = True
        Me.ComboBox19.TabIndex = 252
        Me.ComboBox19.Visible = False
        '
        'TextBox22
        '
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Font = New System.Drawing.Font("宋体", 5.25!)
        Me.TextBox22.Location = New System.Drawing.Point(14, 463)
        Me.TextBox22.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(452, 8)
        Me.TextBox22.TabIndex = 222
        Me.TextBox22.Text = resources.GetString("TextBox22.Text")
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox26
        '
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.Font = New System.Drawing.Font("宋体", 5.25!)
        Me.TextBox26.Location = New System.Drawing.Point(4, 143)
        Me.TextBox26.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(522, 8)
        Me.TextBox26.TabIndex = 221
        Me.TextBox26.Text = resources.GetString("TextBox26.Text")
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox27
        '
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Font = New System.Drawing.Font("宋体", 5.25!)
        Me.TextBox27.Location = New System.Drawing.Point(2, 102)
        Me.TextBox27.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(489, 8)
        Me.TextBox27.TabIndex = 220
        Me.TextBox27.Text = resources.GetString("TextBox27.Text")
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox28
        '
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Font = New System.Drawing.Font("宋体", 5.25!)
        Me.TextBox28.Location = New System.Drawing.Point(-1, 54)
        Me.TextBox28.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(490, 8)
        Me.TextBox28.TabIndex = 219
        Me.TextBox28.Text = resources.GetString("TextBox28.Text")
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DiagnosisBox
        '
        Me.DiagnosisBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DiagnosisBox.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.DiagnosisBox.Location = New System.Drawing.Point(75, 125)
        Me.DiagnosisBox.Name = "DiagnosisBox"
        Me.DiagnosisBox.Size = New System.Drawing.Size(406, 16)
        Me.DiagnosisBox.TabIndex = 56
        '
        'TextBox30
        '
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox30.Location = New System.Drawing.Point(334, 38)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(147, 16)
        Me.TextBox30.TabIndex = 55
        '
        'TextBox_cfzysx
        '
        Me.TextBox_cfzysx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_cfzysx.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TextBox_cfzysx.Location = New System.Drawing.Point(325, 477)
        Me.TextBox_cfzysx.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_cfzysx.Name = "TextBox_cfzysx"
        Me.TextBox_cfzysx.Size = New System.Drawing.Size(100, 14)
        Me.TextBox_cfzysx.TabIndex = 54
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(11, 35)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(35, 14)
        Me.Label126.TabIndex = 53
        Me.Label126.Text = "专科"
        '
        'Label129
        '
        Me.Label129.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label129.Location = New System.Drawing.Point(129, 5)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(239, 29)
        Me.Label129.TabIndex = 36
        Me.Label129.Text = "中　医　门　诊 "
        '
        'Label147
        '
        Me.Label147.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label147.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label147.Location = New System.Drawing.Point(10, 160)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(20, 19)
        Me.Label147.TabIndex = 51
        Me.Label147.Text = "R"
        '
        'Label_cfxsqm
        '
        Me.Label_cfxsqm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_cfxsqm.AutoSize = True
        Me.Label_cfxsqm.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label_cfxsqm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_cfxsqm.Location = New System.Drawing.Point(306, 478)
    End Sub
End Class
