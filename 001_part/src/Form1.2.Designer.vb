Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label2
        '
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 245
        Me.Label2.Text = "姓名"
        '
        'ComboBox2
        '
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"天", "月", "岁"})
        Me.ComboBox2.Location = New System.Drawing.Point(367, 19)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(43, 20)
        Me.ComboBox2.TabIndex = 235
        Me.ComboBox2.Text = "岁"
        '
        'ComboBox_zhxm
        '
        Me.ComboBox_zhxm.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_zhxm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_zhxm.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_zhxm.Location = New System.Drawing.Point(52, 22)
        Me.ComboBox_zhxm.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zhxm.Name = "ComboBox_zhxm"
        Me.ComboBox_zhxm.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox_zhxm.TabIndex = 232
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(274, 27)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 247
        Me.Label4.Text = "年龄"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(11, 173)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 255
        Me.Label5.Text = "过去病史"
        '
        'TextBox_GQBS
        '
        Me.TextBox_GQBS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_GQBS.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_GQBS.Location = New System.Drawing.Point(72, 182)
        Me.TextBox_GQBS.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_GQBS.Multiline = True
        Me.TextBox_GQBS.Name = "TextBox_GQBS"
        Me.TextBox_GQBS.Size = New System.Drawing.Size(829, 49)
        Me.TextBox_GQBS.TabIndex = 244
        Me.TextBox_GQBS.Text = "无"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(11, 117)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 256
        Me.Label18.Text = "过敏史"
        '
        'TextBox_yegms
        '
        Me.TextBox_yegms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_yegms.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_yegms.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_yegms.Location = New System.Drawing.Point(72, 115)
        Me.TextBox_yegms.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_yegms.Multiline = True
        Me.TextBox_yegms.Name = "TextBox_yegms"
        Me.TextBox_yegms.Size = New System.Drawing.Size(829, 45)
        Me.TextBox_yegms.TabIndex = 243
        Me.TextBox_yegms.Text = "未发现"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(200, 89)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 252
        Me.Label15.Text = "住址"
        '
        'ComboBox_zuzi
        '
        Me.ComboBox_zuzi.DropDownWidth = 360
        Me.ComboBox_zuzi.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_zuzi.FormattingEnabled = True
        Me.ComboBox_zuzi.Location = New System.Drawing.Point(237, 87)
        Me.ComboBox_zuzi.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zuzi.Name = "ComboBox_zuzi"
        Me.ComboBox_zuzi.Size = New System.Drawing.Size(664, 20)
        Me.ComboBox_zuzi.Sorted = True
        Me.ComboBox_zuzi.TabIndex = 240
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(215, 62)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 251
        Me.Label17.Text = "职业"
        '
        'ComboBox_ZYE
        '
        Me.ComboBox_ZYE.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_ZYE.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_ZYE.FormattingEnabled = True
        Me.ComboBox_ZYE.Location = New System.Drawing.Point(255, 56)
        Me.ComboBox_ZYE.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZYE.Name = "ComboBox_ZYE"
        Me.ComboBox_ZYE.Size = New System.Drawing.Size(155, 20)
        Me.ComboBox_ZYE.TabIndex = 239
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(12, 89)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 254
        Me.Label25.Text = "联系方式"
        '
        'ComboBo_lxfs
        '
        Me.ComboBo_lxfs.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBo_lxfs.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBo_lxfs.FormattingEnabled = True
        Me.ComboBo_lxfs.Location = New System.Drawing.Point(72, 86)
        Me.ComboBo_lxfs.Name = "ComboBo_lxfs"
        Me.ComboBo_lxfs.Size = New System.Drawing.Size(114, 20)
        Me.ComboBo_lxfs.TabIndex = 241
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(128, 62)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 250
        Me.Label14.Text = "婚否"
        '
        'ComboBox_Hｙ
        '
        Me.ComboBox_Hｙ.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_Hｙ.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Hｙ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_Hｙ.FormattingEnabled = True
        Me.ComboBox_Hｙ.Items.AddRange(New Object() {"", "未婚", "已婚"})
        Me.ComboBox_Hｙ.Location = New System.Drawing.Point(164, 60)
        Me.ComboBox_Hｙ.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_Hｙ.Name = "ComboBox_Hｙ"
        Me.ComboBox_Hｙ.Size = New System.Drawing.Size(46, 20)
        Me.ComboBox_Hｙ.Sorted = True
        Me.ComboBox_Hｙ.TabIndex = 238
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(427, 62)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 253
        Me.Label16.Text = "身份证号"
        '
        'TextBox_sfzh
        '
        Me.TextBox_sfzh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_sfzh.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_sfzh.Location = New System.Drawing.Point(484, 58)
        Me.TextBox_sfzh.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_sfzh.Name = "TextBox_sfzh"
        Me.TextBox_sfzh.Size = New System.Drawing.Size(417, 21)
        Me.TextBox_sfzh.TabIndex = 242
        Me.TextBox_sfzh.Text = "未带"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(12, 62)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 248
        Me.Label8.Text = "民族"
        '
        'ComboBox_mz
        '
        Me.ComboBox_mz.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_mz.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_mz.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_mz.FormattingEnabled = True
        Me.ComboBox_mz.Items.AddRange(New Object() {"阿昌族", "白族", "保安族", "布朗族", "布依族", "藏族", "朝鲜族", "达斡尔族", "傣族", "德昂族", "东乡族", "侗族", "独龙族", "俄罗斯族", "鄂伦春族", "鄂温克族", "高山族", "哈尼族", "哈萨克族", "汉族", "赫哲族", "回族", "基诺族", "京族", "景颇族", "克尔克孜族", "拉祜族", "黎族", "珞巴族", "满族", "毛南族", "门巴族", "蒙古族", "苗族", "仫佬族", "纳西族", "怒族", "普米族", "羌族", "撒拉族", "畲族", "水族", "僳族", "塔吉克族", "塔塔尔族", "土家族", "土族", "佤族", "维吾尔族", "乌兹别克族", "锡伯族", "瑶族", "彝族", "仡佬族", "裕固族", "壮族"})
        Me.ComboBox_mz.Location = New System.Drawing.Point(52, 60)
        Me.ComboBox_mz.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_mz.Name = "ComboBox_mz"
        Me.ComboBox_mz.Size = New System.Drawing.Size(66, 20)
        Me.ComboBox_mz.Sorted = True
        Me.ComboBox_mz.TabIndex = 237
        Me.ComboBox_mz.Text = "汉族"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(427, 27)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(29, 12)
        Me.Label55.TabIndex = 249
        Me.Label55.Text = "籍贯"
        '
        'ComboBox_jg
        '
        Me.ComboBox_jg.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_jg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_jg.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_jg.FormattingEnabled = True
        Me.ComboBox_jg.Location = New System.Drawing.Point(464, 19)
        Me.ComboBox_jg.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_jg.Name = "ComboBox_jg"
        Me.ComboBox_jg.Size = New System.Drawing.Size(437, 20)
        Me.ComboBox_jg.TabIndex = 236
        '
        'ComboBox_NL
        '
        Me.ComboBox_NL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_NL.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_NL.FormattingEnabled = True
        Me.ComboBox_NL.Location = New System.Drawing.Point(311, 19)
        Me.ComboBox_NL.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_NL.Name = "ComboBox_NL"
        Me.ComboBox_NL.Size = New System.Drawing.Size(48, 20)
        Me.ComboBox_NL.TabIndex = 234
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(181, 25)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 246
        Me.Label3.Text = "性别"
        '
        'ComboBox_xb
        '
        Me.ComboBox_xb.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_xb.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_xb.FormattingEnabled = True
        Me.ComboBox_xb.Items.AddRange(New Object() {"男", "女"})
        Me.ComboBox_xb.Location = New System.Drawing.Point(217, 19)
        Me.ComboBox_xb.Name = "ComboBox_xb"
        Me.ComboBox_xb.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_xb.TabIndex = 233
        '
        'GroupBox15
        '
        Me.GroupBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox15.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox15.Controls.Add(Me.RichTextBox1)
        Me.GroupBox15.Controls.Add(Me.Button4)
        Me.GroupBox15.Controls.Add(Me.Button2)
        Me.GroupBox15.Controls.Add(Me.RadioButton_bnfy)
        Me.GroupBox15.Controls.Add(Me.Button11)
        Me.GroupBox15.Controls.Add(Me.Button1_bl)
        Me.GroupBox15.Controls.Add(Me.Label75)
        Me.GroupBox15.Controls.Add(Me.ComboBox_blzyzz)
        Me.GroupBox15.Controls.Add(Me.ComboBox5)
        Me.GroupBox15.Controls.Add(Me.ComboBox_xyjb)
        Me.GroupBox15.Controls.Add(Me.RadioButton1_bl)
        Me.GroupBox15.Controls.Add(Me.Label72)
        Me.GroupBox15.Controls.Add(Me.RadioButton3_bl)
        Me.GroupBox15.Controls.Add(Me.Button5)
        Me.GroupBox15.Controls.Add(Me.RadioButton2_bl)
        Me.GroupBox15.Controls.Add(Me.TextBox14)
        Me.GroupBox15.Controls.Add(Me.Label79)
        Me.GroupBox15.Controls.Add(Me.TextBox11)
        Me.GroupBox15.Controls.Add(Me.Label98)
        Me.GroupBox15.Controls.Add(Me.TextBox13_bl)
        Me.GroupBox15.Controls.Add(Me.Label99)
        Me.GroupBox15.Controls.Add(Me.Label100)
        Me.GroupBox15.Controls.Add(Me.TextBox9)
        Me.GroupBox15.Controls.Add(Me.TextBox10)
        Me.GroupBox15.Controls.Add(Me.TextBox12)
        Me.GroupBox15.Controls.Add(Me.Label101)
        Me.GroupBox15.Controls.Add(Me.Label103)
        Me.GroupBox15.Location = New System.Drawing.Point(3, 244)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(989, 268)
        Me.GroupBox15.TabIndex = 257
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "已诊病人"
        Me.GroupBox15.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(900, 177)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(59, 49)
        Me.RichTextBox1.TabIndex = 51
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(865, 124)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(94, 26)
        Me.Button4.TabIndex = 50
        Me.Button4.Text = "打印"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.Enabled = False
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(877, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(94, 23)
        Me.Button2.TabIndex = 49
        Me.Button2.Text = "加减中药"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'RadioButton_bnfy
        '
        Me.RadioButton_bnfy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton_bnfy.ForeColor = System.Drawing.Color.Red
        Me.RadioButton_bnfy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton_bnfy.Location = New System.Drawing.Point(625, 228)
        Me.RadioButton_bnfy.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton_bnfy.Name = "RadioButton_bnfy"
        Me.RadioButton_bnfy.Size = New System.Drawing.Size(137, 31)
        Me.RadioButton_bnfy.TabIndex = 48
        Me.RadioButton_bnfy.TabStop = True
        Me.RadioButton_bnfy.Text = "不良反应"
        Me.RadioButton_bnfy.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button11.Location = New System.Drawing.Point(743, 230)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(109, 26)
        Me.Button11.TabIndex = 47
        Me.Button11.Text = "疗效反馈"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button1_bl
        '
        Me.Button1_bl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1_bl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1_bl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1_bl.Enabled = False
        Me.Button1_bl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1_bl.Location = New System.Drawing.Point(877, 88)
        Me.Button1_bl.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1_bl.Name = "Button1_bl"
        Me.Button1_bl.Size = New System.Drawing.Size(93, 25)
        Me.Button1_bl.TabIndex = 46
        Me.Button1_bl.Text = "保存结果"
        Me.Button1_bl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1_bl.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(13, 26)
        Me.Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(53, 12)
        Me.Label75.TabIndex = 7
        Me.Label75.Text = "就诊时间"
        '
        'ComboBox_blzyzz
        '
        Me.ComboBox_blzyzz.FormattingEnabled = True
        Me.ComboBox_blzyzz.Location = New System.Drawing.Point(71, 82)
        Me.ComboBox_blzyzz.Name = "ComboBox_blzyzz"
        Me.ComboBox_blzyzz.Size = New System.Drawing.Size(242, 20)
        Me.ComboBox_blzyzz.Sorted = True
        Me.ComboBox_blzyzz.TabIndex = 47
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(71, 19)
        Me.ComboBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(241, 20)
        Me.ComboBox5.TabIndex = 6
        '
        'ComboBox_xyjb
        '
        Me.ComboBox_xyjb.FormattingEnabled = True
        Me.ComboBox_xyjb.Location = New System.Drawing.Point(71, 52)
        Me.ComboBox_xyjb.Name = "ComboBox_xyjb"
        Me.ComboBox_xyjb.Size = New System.Drawing.Size(241, 20)
        Me.ComboBox_xyjb.Sorted = True
        Me.ComboBox_xyjb.TabIndex = 49
        '
        'RadioButton1_bl
        '
        Me.RadioButton1_bl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1_bl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton1_bl.Location = New System.Drawing.Point(338, 228)
        Me.RadioButton1_bl.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton1_bl.Name = "RadioButton1_bl"
        Me.RadioButton1_bl.Size = New System.Drawing.Size(95, 31)
        Me.RadioButton1_bl.TabIndex = 42
        Me.RadioButton1_bl.TabStop = True
        Me.RadioButton1_bl.Text = "效佳"
        Me.RadioButton1_bl.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(10, 59)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(29, 12)
        Me.Label72.TabIndex = 48
        Me.Label72.Text = "疾病"
        '
        'RadioButton3_bl
        '
        Me.RadioButton3_bl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton3_bl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton3_bl.Location = New System.Drawing.Point(539, 228)
        Me.RadioButton3_bl.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton3_bl.Name = "RadioButton3_bl"
        Me.RadioButton3_bl.Size = New System.Drawing.Size(102, 31)
        Me.RadioButton3_bl.TabIndex = 44
        Me.RadioButton3_bl.TabStop = True
        Me.RadioButton3_bl.Text = "无效"
        Me.RadioButton3_bl.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(564, 456)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(114, 32)
        Me.Button5.TabIndex = 42
        Me.Button5.Text = "退出"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'RadioButton2_bl
        '
        Me.RadioButton2_bl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton2_bl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton2_bl.Location = New System.Drawing.Point(456, 228)
        Me.RadioButton2_bl.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton2_bl.Name = "RadioButton2_bl"
        Me.RadioButton2_bl.Size = New System.Drawing.Size(89, 31)
        Me.RadioButton2_bl.TabIndex = 43
        Me.RadioButton2_bl.TabStop = True
        Me.RadioButton2_bl.Text = "好转"
        Me.RadioButton2_bl.UseVisualStyleBackColor = True
        '
        'TextBox14
        '
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox14.Location = New System.Drawing.Point(71, 107)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(241, 56)
        Me.TextBox14.TabIndex = 44
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(10, 108)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(41, 12)
        Me.Label79.TabIndex = 43
        Me.Label79.Text = "现病史"
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Location = New System.Drawing.Point(71, 220)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(241, 21)
        Me.TextBox11.TabIndex = 23
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(11, 250)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(53, 12)
        Me.Label98.TabIndex = 24
        Me.Label98.Text = "方剂名称"
        '
        'TextBox13_bl
        '
        Me.TextBox13_bl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox13_bl.Location = New System.Drawing.Point(327, 21)
        Me.TextBox13_bl.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox13_bl.Multiline = True
        Me.TextBox13_bl.Name = "TextBox13_bl"
        Me.TextBox13_bl.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox13_bl.Size = New System.Drawing.Size(503, 194)
        Me.TextBox13_bl.TabIndex = 45
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(10, 88)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(29, 12)
        Me.Label99.TabIndex = 10
        Me.Label99.Text = "主诉"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(13, 177)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(29, 12)
        Me.Label100.TabIndex = 12
        Me.Label100.Text = "舌脉"
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9.Location = New System.Drawing.Point(71, 169)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(241, 21)
        Me.TextBox9.TabIndex = 13
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Location = New System.Drawing.Point(71, 195)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(241, 21)
        Me.TextBox10.TabIndex = 21
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox12.Location = New System.Drawing.Point(71, 243)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(241, 21)
        Me.TextBox12.TabIndex = 25
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(13, 203)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(35, 12)
        Me.Label101.TabIndex = 20
        Me.Label101.Text = "证 型"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(13, 228)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(53, 12)
        Me.Label103.TabIndex = 22
        Me.Label103.Text = "治则治法"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.SplitContainer2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(1075, 574)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "病历记录"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Location = New System.Drawing.Point(5, 12)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.FlowLayoutPanel11)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.FlowLayoutPanel12)
        Me.SplitContainer2.Size = New System.Drawing.Size(1067, 557)
        Me.SplitContainer2.SplitterDistance = 855
        Me.SplitContainer2.TabIndex = 115
        '
        'FlowLayoutPanel11
        '
        Me.FlowLayoutPanel11.BackColor = System.Drawing.Color.Gainsboro
        Me.FlowLayoutPanel11.Controls.Add(Me.GroupBox2)
        Me.FlowLayoutPanel11.Controls.Add(Me.GroupBox6)
        Me.FlowLayoutPanel11.Controls.Add(Me.GroupBox3)
        Me.FlowLayoutPanel11.Controls.Add(Me.Button63)
        Me.FlowLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel11.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel11.Name = "FlowLayoutPanel11"
        Me.FlowLayoutPanel11.Size = New System.Drawing.Size(853, 555)
        Me.FlowLayoutPanel11.TabIndex = 114
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.TabControl2)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.ComboBox_ZLXG)
        Me.GroupBox2.Controls.Add(Me.ComboBox_ZLFF)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.ComboBox_ZQZD)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.ComboBox_ZLDD)
        Me.GroupBox2.Controls.Add(Me.ComboBox_FBZZ)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.ComboBox_FBYY)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(857, 179)
        Me.GroupBox2.TabIndex = 110
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "发病过程"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ComboBox_xzbszz)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.ComboBox_hzzyzz)
        Me.Panel3.Controls.Add(Me.TextBox_bszz)
        Me.Panel3.Controls.Add(Me.ComboBox15)
        Me.Panel3.Controls.Add(Me.TextBox_zyzzsj)
        Me.Panel3.Controls.Add(Me.ComboBox_zztd)
        Me.Panel3.Location = New System.Drawing.Point(6, 139)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(843, 37)
        Me.Panel3.TabIndex = 0
        '
        'ComboBox_xzbszz
        '
        Me.ComboBox_xzbszz.FormattingEnabled = True
        Me.ComboBox_xzbszz.Location = New System.Drawing.Point(541, 11)
        Me.ComboBox_xzbszz.MaxDropDownItems = 20
        Me.ComboBox_xzbszz.Name = "ComboBox_xzbszz"
        Me.ComboBox_xzbszz.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox_xzbszz.Sorted = True
        Me.ComboBox_xzbszz.TabIndex = 252
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(4, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 12)
        Me.Label22.TabIndex = 250
        Me.Label22.Text = "主要病症（0）"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(436, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 249
        Me.Label1.Text = "伴随"
        '
        'ComboBox_hzzyzz
        '
        Me.ComboBox_hzzyzz.DropDownWidth = 340
        Me.ComboBox_hzzyzz.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_hzzyzz.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_hzzyzz.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ComboBox_hzzyzz.FormattingEnabled = True
        Me.ComboBox_hzzyzz.IntegralHeight = False
        Me.ComboBox_hzzyzz.ItemHeight = 12
        Me.ComboBox_hzzyzz.Location = New System.Drawing.Point(93, 9)
        Me.ComboBox_hzzyzz.MaxDropDownItems = 32
        Me.ComboBox_hzzyzz.Name = "ComboBox_hzzyzz"
        Me.ComboBox_hzzyzz.Size = New System.Drawing.Size(101, 20)
        Me.ComboBox_hzzyzz.Sorted = True
        Me.ComboBox_hzzyzz.TabIndex = 7
        '
        'TextBox_bszz
        '
        Me.TextBox_bszz.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox_bszz.Location = New System.Drawing.Point(668, 8)
        Me.TextBox_bszz.Name = "TextBox_bszz"
        Me.TextBox_bszz.Size = New System.Drawing.Size(168, 21)
        Me.TextBox_bszz.TabIndex = 12
        '
        'ComboBox15
        '
        Me.ComboBox15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.ComboBox15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"小时", "天", "周", "月", "年"})
        Me.ComboBox15.Location = New System.Drawing.Point(387, 9)
        Me.ComboBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(41, 20)
        Me.ComboBox15.TabIndex = 10
        Me.ComboBox15.Text = "天"
        '
        'TextBox_zyzzsj
        '
        Me.TextBox_zyzzsj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TextBox_zyzzsj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_zyzzsj.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_zyzzsj.Location = New System.Drawing.Point(354, 7)
        Me.TextBox_zyzzsj.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_zyzzsj.Name = "TextBox_zyzzsj"
        Me.TextBox_zyzzsj.Size = New System.Drawing.Size(25, 21)
        Me.TextBox_zyzzsj.TabIndex = 9
        '
        'ComboBox_zztd
        '
        Me.ComboBox_zztd.DropDownWidth = 214
        Me.ComboBox_zztd.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ComboBox_zztd.FormattingEnabled = True
        Me.ComboBox_zztd.Location = New System.Drawing.Point(200, 10)
        Me.ComboBox_zztd.MaxDropDownItems = 32
        Me.ComboBox_zztd.Name = "ComboBox_zztd"
        Me.ComboBox_zztd.Size = New System.Drawing.Size(148, 20)
        Me.ComboBox_zztd.Sorted = True
        Me.ComboBox_zztd.TabIndex = 8
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.HotTrack = True
        Me.TabControl2.Location = New System.Drawing.Point(489, 9)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(364, 127)
        Me.TabControl2.TabIndex = 108
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPage4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(356, 101)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "症状查找"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 223)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 24)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "疾病症状"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel1.Controls.Add(Me.Button6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button28)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button17)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button18)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button19)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button20)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button21)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button22)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button23)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button24)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button25)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button26)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button27)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button29)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button30)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button31)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button32)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button33)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button34)
        Me.FlowLayoutPanel1.Controls.Add(Me.TextBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label53)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(1)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(348, 96)
        Me.FlowLayoutPanel1.TabIndex = 196
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button6.Location = New System.Drawing.Point(3, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(26, 26)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "A"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button7.Location = New System.Drawing.Point(35, 3)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(26, 26)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "B"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button9.Location = New System.Drawing.Point(67, 3)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(26, 26)
        Me.Button9.TabIndex = 2
        Me.Button9.Text = "C"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button10.Location = New System.Drawing.Point(99, 3)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(26, 26)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "D"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button28.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button28.Location = New System.Drawing.Point(131, 3)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(26, 26)
        Me.Button28.TabIndex = 19
        Me.Button28.Text = "E"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button13.Location = New System.Drawing.Point(163, 3)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 26)
        Me.Button13.TabIndex = 4
        Me.Button13.Text = "F"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button14.Location = New System.Drawing.Point(195, 3)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(26, 26)
        Me.Button14.TabIndex = 5
        Me.Button14.Text = "G"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button15.Location = New System.Drawing.Point(227, 3)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(26, 26)
        Me.Button15.TabIndex = 6
        Me.Button15.Text = "H"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button16.Location = New System.Drawing.Point(259, 3)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(26, 26)
        Me.Button16.TabIndex = 7
        Me.Button16.Text = "I"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button17.Location = New System.Drawing.Point(291, 3)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(26, 26)
        Me.Button17.TabIndex = 8
        Me.Button17.Text = "J"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button18.Location = New System.Drawing.Point(3, 35)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(26, 26)
        Me.Button18.TabIndex = 9
        Me.Button18.Text = "K"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button19.Location = New System.Drawing.Point(35, 35)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(26, 26)
        Me.Button19.TabIndex = 10
    End Sub

End Class
