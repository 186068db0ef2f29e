Partial Class Form1
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。 
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Me.Button19.Text = "L"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button20.Location = New System.Drawing.Point(67, 35)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(26, 26)
        Me.Button20.TabIndex = 11
        Me.Button20.Text = "M"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button21.Location = New System.Drawing.Point(99, 35)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(26, 26)
        Me.Button21.TabIndex = 12
        Me.Button21.Text = "N"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button22.Location = New System.Drawing.Point(131, 35)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(26, 26)
        Me.Button22.TabIndex = 13
        Me.Button22.Text = "O"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button23.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button23.Location = New System.Drawing.Point(163, 35)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(26, 26)
        Me.Button23.TabIndex = 14
        Me.Button23.Text = "P"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button24.Location = New System.Drawing.Point(195, 35)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(26, 26)
        Me.Button24.TabIndex = 15
        Me.Button24.Text = "Q"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button25.Location = New System.Drawing.Point(227, 35)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(26, 26)
        Me.Button25.TabIndex = 16
        Me.Button25.Text = "R"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button26.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button26.Location = New System.Drawing.Point(259, 35)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(26, 26)
        Me.Button26.TabIndex = 17
        Me.Button26.Text = "S"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button27.Location = New System.Drawing.Point(291, 35)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(26, 26)
        Me.Button27.TabIndex = 18
        Me.Button27.Text = "T"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button29.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button29.Location = New System.Drawing.Point(3, 67)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(26, 26)
        Me.Button29.TabIndex = 20
        Me.Button29.Text = "U"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button30.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button30.Location = New System.Drawing.Point(35, 67)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(26, 26)
        Me.Button30.TabIndex = 21
        Me.Button30.Text = "V"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button31.Location = New System.Drawing.Point(67, 67)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(26, 26)
        Me.Button31.TabIndex = 22
        Me.Button31.Text = "W"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button32.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button32.Location = New System.Drawing.Point(99, 67)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(26, 26)
        Me.Button32.TabIndex = 23
        Me.Button32.Text = "X"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button33.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button33.Location = New System.Drawing.Point(131, 67)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(26, 26)
        Me.Button33.TabIndex = 24
        Me.Button33.Text = "Y"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button34.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button34.Location = New System.Drawing.Point(163, 67)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(26, 26)
        Me.Button34.TabIndex = 25
        Me.Button34.Text = "Z"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(195, 67)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(122, 21)
        Me.TextBox2.TabIndex = 26
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label53.Location = New System.Drawing.Point(6, 104)
        Me.Label53.Margin = New System.Windows.Forms.Padding(6, 8, 3, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(53, 12)
        Me.Label53.TabIndex = 27
        Me.Label53.Text = "选择症状"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.LightGray
        Me.TabPage5.Controls.Add(Me.Label6)
        Me.TabPage5.Controls.Add(Me.ComboBox_xyjbmc)
        Me.TabPage5.Controls.Add(Me.ComboBox_xyjbfk)
        Me.TabPage5.Controls.Add(Me.TextBox1)
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.Button3)
        Me.TabPage5.Controls.Add(Me.Label20)
        Me.TabPage5.Controls.Add(Me.Label21)
        Me.TabPage5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Size = New System.Drawing.Size(356, 101)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "西医疾病"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(153, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 12)
        Me.Label6.TabIndex = 184
        Me.Label6.Text = "0"
        '
        'ComboBox_xyjbmc
        '
        Me.ComboBox_xyjbmc.FormattingEnabled = True
        Me.ComboBox_xyjbmc.Location = New System.Drawing.Point(139, 47)
        Me.ComboBox_xyjbmc.MaxDropDownItems = 36
        Me.ComboBox_xyjbmc.Name = "ComboBox_xyjbmc"
        Me.ComboBox_xyjbmc.Size = New System.Drawing.Size(189, 20)
        Me.ComboBox_xyjbmc.Sorted = True
        Me.ComboBox_xyjbmc.TabIndex = 183
        '
        'ComboBox_xyjbfk
        '
        Me.ComboBox_xyjbfk.FormattingEnabled = True
        Me.ComboBox_xyjbfk.Location = New System.Drawing.Point(5, 47)
        Me.ComboBox_xyjbfk.MaxDropDownItems = 22
        Me.ComboBox_xyjbfk.Name = "ComboBox_xyjbfk"
        Me.ComboBox_xyjbfk.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox_xyjbfk.TabIndex = 182
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(254, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(74, 21)
        Me.TextBox1.TabIndex = 178
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(86, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 12)
        Me.Label10.TabIndex = 177
        Me.Label10.Text = "Label10"
        Me.Label10.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(5, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 175
        Me.Button3.Text = "载入疾病"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(144, 8)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 12)
        Me.Label20.TabIndex = 174
        Me.Label20.Text = "西医疾病拼音查找"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 29)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 172
        Me.Label21.Text = "专科疾病"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(271, 78)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 245
        Me.Label19.Text = "治疗"
        '
        'ComboBox_ZLXG
        '
        Me.ComboBox_ZLXG.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ZLXG.FormattingEnabled = True
        Me.ComboBox_ZLXG.Items.AddRange(New Object() {"", "无缓解", "缓解"})
        Me.ComboBox_ZLXG.Location = New System.Drawing.Point(308, 72)
        Me.ComboBox_ZLXG.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZLXG.Name = "ComboBox_ZLXG"
        Me.ComboBox_ZLXG.Size = New System.Drawing.Size(167, 20)
        Me.ComboBox_ZLXG.TabIndex = 6
        '
        'ComboBox_ZLFF
        '
        Me.ComboBox_ZLFF.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ZLFF.FormattingEnabled = True
        Me.ComboBox_ZLFF.Location = New System.Drawing.Point(39, 73)
        Me.ComboBox_ZLFF.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZLFF.Name = "ComboBox_ZLFF"
        Me.ComboBox_ZLFF.Size = New System.Drawing.Size(191, 20)
        Me.ComboBox_ZLFF.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 78)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 242
        Me.Label13.Text = "予"
        '
        'ComboBox_ZQZD
        '
        Me.ComboBox_ZQZD.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ZQZD.FormattingEnabled = True
        Me.ComboBox_ZQZD.Location = New System.Drawing.Point(308, 46)
        Me.ComboBox_ZQZD.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZQZD.Name = "ComboBox_ZQZD"
        Me.ComboBox_ZQZD.Size = New System.Drawing.Size(167, 20)
        Me.ComboBox_ZQZD.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(271, 49)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 240
        Me.Label12.Text = "诊为"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 52)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 239
        Me.Label11.Text = "经"
        '
        'ComboBox_ZLDD
        '
        Me.ComboBox_ZLDD.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ZLDD.FormattingEnabled = True
        Me.ComboBox_ZLDD.Location = New System.Drawing.Point(39, 47)
        Me.ComboBox_ZLDD.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZLDD.Name = "ComboBox_ZLDD"
        Me.ComboBox_ZLDD.Size = New System.Drawing.Size(191, 20)
        Me.ComboBox_ZLDD.TabIndex = 3
        '
        'ComboBox_FBZZ
        '
        Me.ComboBox_FBZZ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FBZZ.FormattingEnabled = True
        Me.ComboBox_FBZZ.Location = New System.Drawing.Point(308, 17)
        Me.ComboBox_FBZZ.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_FBZZ.Name = "ComboBox_FBZZ"
        Me.ComboBox_FBZZ.Size = New System.Drawing.Size(167, 20)
        Me.ComboBox_FBZZ.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(237, 23)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 235
        Me.Label7.Text = "后"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(271, 23)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 236
        Me.Label9.Text = "出现"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 23)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 234
        Me.Label23.Text = "因"
        '
        'ComboBox_FBYY
        '
        Me.ComboBox_FBYY.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FBYY.FormattingEnabled = True
        Me.ComboBox_FBYY.Items.AddRange(New Object() {"感寒", "劳累", "饮食不慎", "情志不遂", "久居湿地"})
        Me.ComboBox_FBYY.Location = New System.Drawing.Point(39, 20)
        Me.ComboBox_FBYY.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_FBYY.Name = "ComboBox_FBYY"
        Me.ComboBox_FBYY.Size = New System.Drawing.Size(191, 20)
        Me.ComboBox_FBYY.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox6.Controls.Add(Me.ComboBox64)
        Me.GroupBox6.Controls.Add(Me.Label82)
        Me.GroupBox6.Controls.Add(Me.ComboBox63)
        Me.GroupBox6.Controls.Add(Me.Label81)
        Me.GroupBox6.Controls.Add(Me.ComboBox49)
        Me.GroupBox6.Controls.Add(Me.Label58)
        Me.GroupBox6.Controls.Add(Me.ComboBox26)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.ComboBox27)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.ComboBox32)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.Label68)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Controls.Add(Me.ComboBox50)
        Me.GroupBox6.Controls.Add(Me.Label69)
        Me.GroupBox6.Controls.Add(Me.ComboBox51)
        Me.GroupBox6.Controls.Add(Me.ComboBox57)
        Me.GroupBox6.Controls.Add(Me.Label76)
        Me.GroupBox6.Controls.Add(Me.ComboBox56)
        Me.GroupBox6.Controls.Add(Me.Label73)
        Me.GroupBox6.Controls.Add(Me.Label74)
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox6.Location = New System.Drawing.Point(0, 179)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(849, 150)
        Me.GroupBox6.TabIndex = 111
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "一般情况"
        '
        'ComboBox64
        '
        Me.ComboBox64.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBox64.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox64.FormattingEnabled = True
        Me.ComboBox64.Items.AddRange(New Object() {"小便量多", "小便清长", "小便量少", "小便频数", "小便不通", "小便涩痛", "小便短黄", "尿血", "小便混浊"})
        Me.ComboBox64.Location = New System.Drawing.Point(371, 118)
        Me.ComboBox64.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox64.Name = "ComboBox64"
        Me.ComboBox64.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox64.TabIndex = 22
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(280, 123)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(83, 12)
        Me.Label82.TabIndex = 133
        Me.Label82.Text = "10.小便情况  "
        '
        'ComboBox63
        '
        Me.ComboBox63.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBox63.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox63.FormattingEnabled = True
        Me.ComboBox63.Items.AddRange(New Object() {"便秘", "泄泻", "完谷不化", "大便时干时稀", "大便先干后稀", "脓血便", "肛门灼热", "里急后重", "排便不爽", "大便失禁", "肛门气坠", "大便清稀如水样", "大便黄褐如糜而臭", "完谷不化", "便溏", "粘冻便", "便脓血", "便色灰白", "大便燥结如羊屎", "便血"})
        Me.ComboBox63.Location = New System.Drawing.Point(75, 120)
        Me.ComboBox63.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox63.Name = "ComboBox63"
        Me.ComboBox63.Size = New System.Drawing.Size(162, 20)
        Me.ComboBox63.TabIndex = 21
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(4, 123)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(71, 12)
        Me.Label81.TabIndex = 131
        Me.Label81.Text = "9.大便情况 "
        '
        'ComboBox49
        '
        Me.ComboBox49.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBox49.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox49.FormattingEnabled = True
        Me.ComboBox49.Items.AddRange(New Object() {"头形增大", "头形狭小", "头呈方形", "囟门凸起", "囟门凹陷", "囟门闭迟", "头摇"})
        Me.ComboBox49.Location = New System.Drawing.Point(371, 37)
        Me.ComboBox49.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox49.Name = "ComboBox49"
        Me.ComboBox49.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox49.TabIndex = 16
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(278, 45)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(59, 12)
        Me.Label58.TabIndex = 96
        Me.Label58.Text = "4.头部   "
        '
        'ComboBox26
        '
        Me.ComboBox26.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBox26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {"", "体强", "体弱", "形体肥胖", "形体消瘦"})
        Me.ComboBox26.Location = New System.Drawing.Point(75, 37)
        Me.ComboBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(162, 20)
        Me.ComboBox26.TabIndex = 15
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 43)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(59, 12)
        Me.Label36.TabIndex = 92
        Me.Label36.Text = "3.形体   "
        '
        'ComboBox27
        '
        Me.ComboBox27.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBox27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Items.AddRange(New Object() {"", "面色淡白", "面色晄白", "面色苍白", "面色萎黄", "面色黄胖", "黄疸", "满面通红", "午后两颧潮红", "面红如妆", "面色青", "面，口唇青紫", "面色青黄", "面黑暗淡", "面黑焦干", "眼眶周围发黑", "面色黎黑"})
        Me.ComboBox27.Location = New System.Drawing.Point(371, 11)
        Me.ComboBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox27.TabIndex = 14
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(278, 18)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(59, 12)
        Me.Label42.TabIndex = 90
        Me.Label42.Text = "2.面色   "
        '
        'ComboBox32
        '
        Me.ComboBox32.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBox32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.Items.AddRange(New Object() {"有神", "神气不足", "无神", "假神"})
        Me.ComboBox32.Location = New System.Drawing.Point(75, 10)
        Me.ComboBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(162, 20)
        Me.ComboBox32.TabIndex = 13
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 18)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 12)
        Me.Label35.TabIndex = 88
        Me.Label35.Text = "1.望神     "
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(8, 70)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(53, 12)
        Me.Label68.TabIndex = 26
        Me.Label68.Text = "5.问寒热"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label139)
        Me.GroupBox7.Controls.Add(Me.ComboBox74)
        Me.GroupBox7.Controls.Add(Me.Label136)
        Me.GroupBox7.Controls.Add(Me.ComboBox73)
        Me.GroupBox7.Controls.Add(Me.Label133)
        Me.GroupBox7.Controls.Add(Me.ComboBox59)
        Me.GroupBox7.Location = New System.Drawing.Point(569, 29)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(255, 105)
        Me.GroupBox7.TabIndex = 44
        Me.GroupBox7.TabStop = False
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(16, 79)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(17, 12)
        Me.Label139.TabIndex = 24
        Me.Label139.Text = "带"
        '
        'ComboBox74
        '
        Me.ComboBox74.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox74.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox74.FormattingEnabled = True
        Me.ComboBox74.Items.AddRange(New Object() {"", "赤白带", "带下色白量多", "带下色黄,质粘臭秽"})
        Me.ComboBox74.Location = New System.Drawing.Point(48, 73)
        Me.ComboBox74.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox74.Name = "ComboBox74"
        Me.ComboBox74.Size = New System.Drawing.Size(197, 20)
        Me.ComboBox74.Sorted = True
        Me.ComboBox74.TabIndex = 25
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(8, 47)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(29, 12)
        Me.Label136.TabIndex = 23
        Me.Label136.Text = "经质"
        '
        'ComboBox73
        '
        Me.ComboBox73.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox73.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox73.FormattingEnabled = True
        Me.ComboBox73.Items.AddRange(New Object() {"", "经色淡红，质稀", "经色深红，质稠", "经色紫暗，夹有血块"})
        Me.ComboBox73.Location = New System.Drawing.Point(47, 43)
        Me.ComboBox73.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox73.Name = "ComboBox73"
        Me.ComboBox73.Size = New System.Drawing.Size(198, 20)
        Me.ComboBox73.Sorted = True
        Me.ComboBox73.TabIndex = 24
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(15, 20)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(17, 12)
        Me.Label133.TabIndex = 22
        Me.Label133.Text = "经"
        '
        'ComboBox59
        '
        Me.ComboBox59.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox59.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox59.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox59.FormattingEnabled = True
        Me.ComboBox59.Items.AddRange(New Object() {"", "闭经", "痛经", "月经后期", "月经量多", "月经量少", "月经期延长", "月经先后不定期", "月经先期"})
        Me.ComboBox59.Location = New System.Drawing.Point(48, 16)
        Me.ComboBox59.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox59.Name = "ComboBox59"
        Me.ComboBox59.Size = New System.Drawing.Size(197, 20)
        Me.ComboBox59.Sorted = True
        Me.ComboBox59.TabIndex = 23
        '
        'ComboBox50
        '
        Me.ComboBox50.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox50.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox50.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox50.FormattingEnabled = True
        Me.ComboBox50.Items.AddRange(New Object() {"", "恶寒重发热轻", "发热重恶寒轻", "发热轻恶风", "恶寒", "畏寒肢冷", "壮热", "日晡潮热", "夜间潮热", "长期低热", "寒热往来，发无定时", "寒热往来，发有定时"})
        Me.ComboBox50.Location = New System.Drawing.Point(75, 63)
        Me.ComboBox50.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox50.Name = "ComboBox50"
        Me.ComboBox50.Size = New System.Drawing.Size(162, 20)
        Me.ComboBox50.TabIndex = 17
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(278, 70)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 12)
        Me.Label69.TabIndex = 28
        Me.Label69.Text = "6.问汗"
        '
        'ComboBox51
        '
        Me.ComboBox51.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox51.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox51.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox51.FormattingEnabled = True
        Me.ComboBox51.Items.AddRange(New Object() {"", "自汗", "盗汗", "汗出如油，汗热粘手", "大汗淋漓，汗稀而凉", "头汗", "半身汗出", "手足心汗", "心胸汗出", "冷汗", "黄汗"})
        Me.ComboBox51.Location = New System.Drawing.Point(371, 67)
        Me.ComboBox51.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox51.Name = "ComboBox51"
        Me.ComboBox51.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox51.TabIndex = 18
        '
        'ComboBox57
        '
        Me.ComboBox57.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox57.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox57.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox57.FormattingEnabled = True
        Me.ComboBox57.Items.AddRange(New Object() {"", "渴不欲饮", "口渴欲饮", "渴喜热饮", "渴喜冷饮", "口干，但欲漱口不欲咽", "食欲不振", "厌食", "消谷善饥", "饥不欲食", "嗜食异物", "口淡", "口苦", "口酸", "口涩", "口咸", "口粘腻", "口腔疼痛", "口舌麻木"})
        Me.ComboBox57.Location = New System.Drawing.Point(371, 93)
        Me.ComboBox57.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox57.Name = "ComboBox57"
        Me.ComboBox57.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox57.TabIndex = 20
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(598, 13)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(53, 12)
        Me.Label76.TabIndex = 35
        Me.Label76.Text = "9.问经带"
        '
        'ComboBox56
        '
        Me.ComboBox56.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox56.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox56.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox56.FormattingEnabled = True
        Me.ComboBox56.Items.AddRange(New Object() {"", "失眠", "嗜睡"})
        Me.ComboBox56.Location = New System.Drawing.Point(75, 93)
        Me.ComboBox56.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox56.Name = "ComboBox56"
        Me.ComboBox56.Size = New System.Drawing.Size(162, 20)
        Me.ComboBox56.TabIndex = 19
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(8, 101)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(53, 12)
        Me.Label73.TabIndex = 32
        Me.Label73.Text = "7.问睡眠"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(278, 101)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(65, 12)
        Me.Label74.TabIndex = 33
        Me.Label74.Text = "8.饮食口味"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox3.Controls.Add(Me.ListBox6)
        Me.GroupBox3.Controls.Add(Me.ListBox5)
        Me.GroupBox3.Controls.Add(Me.TabControl3)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.ComboBox_setai)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.ComboBox_ses)
        Me.GroupBox3.Controls.Add(Me.ComboBox_sesfb)
        Me.GroupBox3.Controls.Add(Me.ComboBox_SEXING)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.ComboBox_SEXTAI)
        Me.GroupBox3.Controls.Add(Me.ComboBox_stfb)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.ComboBox_SEYJWJ)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(4, 333)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(845, 183)
        Me.GroupBox3.TabIndex = 112
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "舌象脉象"
        '
        'ListBox6
        '
        Me.ListBox6.FormattingEnabled = True
        Me.ListBox6.ItemHeight = 12
        Me.ListBox6.Location = New System.Drawing.Point(458, 186)
        Me.ListBox6.Name = "ListBox6"
        Me.ListBox6.Size = New System.Drawing.Size(94, 28)
        Me.ListBox6.TabIndex = 142
        Me.ListBox6.Visible = False
        '
        'ListBox5
        '
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.ItemHeight = 12
        Me.ListBox5.Location = New System.Drawing.Point(345, 186)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(86, 28)
        Me.ListBox5.TabIndex = 141
        Me.ListBox5.Visible = False
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage3)
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.Location = New System.Drawing.Point(269, 10)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(473, 173)
        Me.TabControl3.TabIndex = 140
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage3.Controls.Add(Me.ComboBox1)
        Me.TabPage3.Controls.Add(Me.ComboBox_zzjs)
        Me.TabPage3.Controls.Add(Me.ComboBoxzyfycl)
        Me.TabPage3.Controls.Add(Me.ComboBoxzyzybz)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.ComboBox_MAIWEI1)
        Me.TabPage3.Controls.Add(Me.ComboBox_MAIL1)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.ComboBox_MAIYLWL1)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.ComboBox_MAIX11)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.ComboBox_MAIX12)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(465, 147)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "简单脉象"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(323, 62)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.TabIndex = 118
        '
        'ComboBox_zzjs
        '
        Me.ComboBox_zzjs.FormattingEnabled = True
        Me.ComboBox_zzjs.Location = New System.Drawing.Point(438, 9)
        Me.ComboBox_zzjs.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox_zzjs.Name = "ComboBox_zzjs"
        Me.ComboBox_zzjs.Size = New System.Drawing.Size(23, 20)
        Me.ComboBox_zzjs.TabIndex = 117
        Me.ComboBox_zzjs.Visible = False
        '
        'ComboBoxzyfycl
        '
        Me.ComboBoxzyfycl.FormattingEnabled = True
        Me.ComboBoxzyfycl.Location = New System.Drawing.Point(373, 9)
        Me.ComboBoxzyfycl.Name = "ComboBoxzyfycl"
        Me.ComboBoxzyfycl.Size = New System.Drawing.Size(35, 20)
        Me.ComboBoxzyfycl.TabIndex = 116
        Me.ComboBoxzyfycl.Visible = False
        '
        'ComboBoxzyzybz
        '
        Me.ComboBoxzyzybz.FormattingEnabled = True
        Me.ComboBoxzyzybz.Location = New System.Drawing.Point(286, 9)
        Me.ComboBoxzyzybz.Name = "ComboBoxzyzybz"
        Me.ComboBoxzyzybz.Size = New System.Drawing.Size(59, 20)
        Me.ComboBoxzyzybz.TabIndex = 115
        Me.ComboBoxzyzybz.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(38, 8)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 110
        Me.Label26.Text = "脉位"
        '
        'ComboBox_MAIWEI1
        '
        Me.ComboBox_MAIWEI1.AutoCompleteCustomSource.AddRange(New String() {"", "春季", "夏季", "长夏", "秋季", "冬季"})
        Me.ComboBox_MAIWEI1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MAIWEI1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_MAIWEI1.FormattingEnabled = True
        Me.ComboBox_MAIWEI1.Items.AddRange(New Object() {"", "浮", "沉"})
        Me.ComboBox_MAIWEI1.Location = New System.Drawing.Point(105, 5)
        Me.ComboBox_MAIWEI1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIWEI1.Name = "ComboBox_MAIWEI1"
        Me.ComboBox_MAIWEI1.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_MAIWEI1.TabIndex = 33
        '
        'ComboBox_MAIL1
        '
        Me.ComboBox_MAIL1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MAIL1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_MAIL1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_MAIL1.FormattingEnabled = True
        Me.ComboBox_MAIL1.Items.AddRange(New Object() {"", "迟", "数"})
        Me.ComboBox_MAIL1.Location = New System.Drawing.Point(105, 86)
        Me.ComboBox_MAIL1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIL1.Name = "ComboBox_MAIL1"
        Me.ComboBox_MAIL1.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_MAIL1.TabIndex = 36
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(38, 116)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 112
        Me.Label27.Text = "有力无力"
        '
        'ComboBox_MAIYLWL1
        '
        Me.ComboBox_MAIYLWL1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MAIYLWL1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_MAIYLWL1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_MAIYLWL1.FormattingEnabled = True
        Me.ComboBox_MAIYLWL1.Items.AddRange(New Object() {"", "有力", "无力"})
        Me.ComboBox_MAIYLWL1.Location = New System.Drawing.Point(105, 113)
        Me.ComboBox_MAIYLWL1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIYLWL1.Name = "ComboBox_MAIYLWL1"
        Me.ComboBox_MAIYLWL1.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_MAIYLWL1.TabIndex = 37
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(38, 89)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 111
        Me.Label28.Text = "脉率"
        '
        'ComboBox_MAIX11
        '
        Me.ComboBox_MAIX11.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_MAIX11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_MAIX11.FormattingEnabled = True
    End Sub

End Class
