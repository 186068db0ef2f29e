Partial Class FormulaEditorForm
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ComboBoxzjjf = New System.Windows.Forms.ComboBox
        Me.TextBox_fjid = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.ComboBox_fjmc = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox_xu = New System.Windows.Forms.GroupBox
        Me.ComboBox_xu_jnxu = New System.Windows.Forms.ComboBox
        Me.Label_xu_jnxu = New System.Windows.Forms.Label
        Me.ComboBox_xu_jingxu = New System.Windows.Forms.ComboBox
        Me.Label_xu_jingxu = New System.Windows.Forms.Label
        Me.ComboBox_xu_yangxu = New System.Windows.Forms.ComboBox
        Me.Label_xu_yangxu = New System.Windows.Forms.Label
        Me.ComboBox_xu_yingxu = New System.Windows.Forms.ComboBox
        Me.Label_xu_yingxu = New System.Windows.Forms.Label
        Me.ComboBox_xu_xiexu = New System.Windows.Forms.ComboBox
        Me.Label_xu_xuexu = New System.Windows.Forms.Label
        Me.Label_xu_qixu = New System.Windows.Forms.Label
        Me.ComboBox_xu_qixu = New System.Windows.Forms.ComboBox
        Me.GroupBox_by = New System.Windows.Forms.GroupBox
        Me.Label_by_cong = New System.Windows.Forms.Label
        Me.ComboBox_by_cong = New System.Windows.Forms.ComboBox
        Me.ComboBox_by_du = New System.Windows.Forms.ComboBox
        Me.Label_by_du = New System.Windows.Forms.Label
        Me.ComboBox_by_huo = New System.Windows.Forms.ComboBox
        Me.Label_by_huo = New System.Windows.Forms.Label
        Me.ComboBox_by_shizi = New System.Windows.Forms.ComboBox
        Me.Label_by_sizi = New System.Windows.Forms.Label
        Me.Label_by_qizhi = New System.Windows.Forms.Label
        Me.ComboBox_by_qizi = New System.Windows.Forms.ComboBox
        Me.Label_by_shuiyun = New System.Windows.Forms.Label
        Me.Label_by_xueyu = New System.Windows.Forms.Label
        Me.Label_by_tang = New System.Windows.Forms.Label
        Me.Label_by_re = New System.Windows.Forms.Label
        Me.Label_by_zao = New System.Windows.Forms.Label
        Me.Label_by_si = New System.Windows.Forms.Label
        Me.Label_by_shu = New System.Windows.Forms.Label
        Me.Label_by_han = New System.Windows.Forms.Label
        Me.Label233 = New System.Windows.Forms.Label
        Me.Label_by_fong = New System.Windows.Forms.Label
        Me.ComboBox_by_shuiyun = New System.Windows.Forms.ComboBox
        Me.ComboBox_by_xueyu = New System.Windows.Forms.ComboBox
        Me.ComboBox_by_tang = New System.Windows.Forms.ComboBox
        Me.ComboBox_by_re = New System.Windows.Forms.ComboBox
        Me.ComboBox_by_zao = New System.Windows.Forms.ComboBox
        Me.ComboBox_by_si = New System.Windows.Forms.ComboBox
        Me.ComboBox_by_su = New System.Windows.Forms.ComboBox
        Me.ComboBox_by_han = New System.Windows.Forms.ComboBox
        Me.ComboBox_by_fong = New System.Windows.Forms.ComboBox
        Me.GroupBox_bw = New System.Windows.Forms.GroupBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label_bw_xiajiao = New System.Windows.Forms.Label
        Me.Label_bw_zhongjiao = New System.Windows.Forms.Label
        Me.Label_bw_shongjiao = New System.Windows.Forms.Label
        Me.Label_bw_sanjiao = New System.Windows.Forms.Label
        Me.ComboBox_bw_xiajiao = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_zhongjiao = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_shangjiao = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_sanjiao = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_chongreng = New System.Windows.Forms.ComboBox
        Me.Label_bw_shongren = New System.Windows.Forms.Label
        Me.Label_bw_nvzhibao = New System.Windows.Forms.Label
        Me.ComboBox_bw_nvzhibao = New System.Windows.Forms.ComboBox
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label_bw_panggang = New System.Windows.Forms.Label
        Me.Label_bw_sheng = New System.Windows.Forms.Label
        Me.Label_bw_dachang = New System.Windows.Forms.Label
        Me.Label_bw_fei = New System.Windows.Forms.Label
        Me.Label_bw_wei = New System.Windows.Forms.Label
        Me.Label_bw_pi = New System.Windows.Forms.Label
        Me.Label_bw_dan = New System.Windows.Forms.Label
        Me.Label_bw_gan = New System.Windows.Forms.Label
        Me.Label_bw_xiaochang = New System.Windows.Forms.Label
        Me.Label_bw_xing = New System.Windows.Forms.Label
        Me.ComboBox_bw_pangguang = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_sheng = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_dachang = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_fei = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_wei = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_pi = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_dan = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_gan = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_xiaochong = New System.Windows.Forms.ComboBox
        Me.ComboBox_bw_xing = New System.Windows.Forms.ComboBox
        Me.GroupBox_bingxing = New System.Windows.Forms.GroupBox
        Me.Label_bx_xushijz = New System.Windows.Forms.Label
        Me.Label_bx_hrjz = New System.Windows.Forms.Label
        Me.ComboBox_bx_hrjz = New System.Windows.Forms.ComboBox
        Me.Label_bx_shi = New System.Windows.Forms.Label
        Me.Label_bx_xu = New System.Windows.Forms.Label
        Me.Label_bx_re = New System.Windows.Forms.Label
        Me.Label_bx_han = New System.Windows.Forms.Label
        Me.ComboBox_bx_xu = New System.Windows.Forms.ComboBox
        Me.ComboBox_bx_han = New System.Windows.Forms.ComboBox
        Me.ComboBox_bx_re = New System.Windows.Forms.ComboBox
        Me.ComboBox_bx_xsjz = New System.Windows.Forms.ComboBox
        Me.ComboBox_bx_shi = New System.Windows.Forms.ComboBox
        Me.GroupBox_biaoli = New System.Windows.Forms.GroupBox
        Me.Label_bbblz = New System.Windows.Forms.Label
        Me.Label_lizheng = New System.Windows.Forms.Label
        Me.ComboBox_banbiaobanlizheng = New System.Windows.Forms.ComboBox
        Me.Label207 = New System.Windows.Forms.Label
        Me.ComboBox_biaozheng = New System.Windows.Forms.ComboBox
        Me.ComboBox_lizheng = New System.Windows.Forms.ComboBox
        Me.Label_biaozheng = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button10 = New System.Windows.Forms.Button
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox_xu.SuspendLayout()
        Me.GroupBox_by.SuspendLayout()
        Me.GroupBox_bw.SuspendLayout()
        Me.GroupBox_bingxing.SuspendLayout()
        Me.GroupBox_biaoli.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1095, 542)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button12)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1087, 516)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "添加修改方剂"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(283, 9)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 23)
        Me.Button12.TabIndex = 18
        Me.Button12.Text = "无病机说明"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(3, 6)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(153, 23)
        Me.Button7.TabIndex = 17
        Me.Button7.Text = "载入方剂"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Silver
        Me.GroupBox3.Controls.Add(Me.Button16)
        Me.GroupBox3.Controls.Add(Me.Button13)
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.GroupBox3.Controls.Add(Me.ComboBox11)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.ListBox1)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.ComboBox8)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(800, 45)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(287, 472)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "3.添加方剂药物组成"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(43, 371)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 23)
        Me.Button16.TabIndex = 10
        Me.Button16.Text = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(6, 434)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(124, 23)
        Me.Button13.TabIndex = 9
        Me.Button13.Text = "删除已包含重复症状"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(164, 402)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(117, 21)
        Me.TextBox7.TabIndex = 8
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"酒炒", "制"})
        Me.ComboBox11.Location = New System.Drawing.Point(212, 254)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(62, 20)
        Me.ComboBox11.TabIndex = 7
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(212, 429)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(69, 33)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "删除中药"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(6, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(268, 220)
        Me.ListBox1.TabIndex = 5
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(83, 321)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(196, 34)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "添加中药组成"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(103, 288)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(103, 21)
        Me.TextBox4.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 293)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "中药用量(g):"
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(103, 254)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(103, 20)
        Me.ComboBox8.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 260)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "中药名称:"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Silver
        Me.GroupBox2.Controls.Add(Me.Button18)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.ComboBox10)
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.ComboBox12)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.ListBox2)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.ComboBox6)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.ComboBox5)
        Me.GroupBox2.Location = New System.Drawing.Point(423, 45)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(377, 476)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "2.添加方剂病症"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(49, 386)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(96, 23)
        Me.Button18.TabIndex = 15
        Me.Button18.Text = "删除所有方剂症状"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(265, 386)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(96, 23)
        Me.Button17.TabIndex = 14
        Me.Button17.Text = "重复症状条数"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(230, 293)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(39, 21)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.Text = "0"
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(6, 360)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(263, 20)
        Me.ComboBox10.TabIndex = 12
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(8, 415)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(216, 20)
        Me.ComboBox4.TabIndex = 11
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(8, 441)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(216, 23)
        Me.Button11.TabIndex = 10
        Me.Button11.Text = "按中药组成查找方剂"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"未分科", "西医疾病名称", "中医疾病名称", "男科", "妇科"})
        Me.ComboBox12.Location = New System.Drawing.Point(77, 324)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(169, 20)
        Me.ComboBox12.TabIndex = 9
        Me.ComboBox12.Text = "未分科"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 331)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "分科"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 12
        Me.ListBox2.Location = New System.Drawing.Point(8, 20)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(363, 220)
        Me.ListBox2.Sorted = True
        Me.ListBox2.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 257)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 12)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "症状病机:"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(77, 254)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(294, 20)
        Me.ComboBox6.TabIndex = 5
        Me.ComboBox6.Text = "cccccccc"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(280, 428)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(91, 36)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "删除方剂症状"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(275, 293)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(96, 32)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "添加方剂症状"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Location = New System.Drawing.Point(6, 301)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "方剂症状："
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownWidth = 200
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(77, 293)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(147, 20)
        Me.ComboBox5.Sorted = True
        Me.ComboBox5.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Silver
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.ComboBox9)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.ComboBox7)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 476)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "1.添加方剂"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(22, 252)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.TabIndex = 25
        Me.Button14.Text = "药味数"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(317, 438)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(90, 23)
        Me.Button8.TabIndex = 24
        Me.Button8.Text = "删除方剂"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(330, 158)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(11, 12)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "*"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(330, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(11, 12)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "*"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(330, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "*"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(330, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "*"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(121, 181)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(290, 126)
        Me.TextBox6.TabIndex = 19
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 181)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 12)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "方剂病机说明"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(121, 29)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(201, 20)
        Me.ComboBox9.Sorted = True
        Me.ComboBox9.TabIndex = 16
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(157, 437)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(98, 25)
        Me.Button6.TabIndex = 14
        Me.Button6.Text = "修改方剂"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 437)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(102, 31)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "添加方剂"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(121, 150)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(201, 20)
        Me.ComboBox7.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 155)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "用法:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(121, 329)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(290, 92)
        Me.TextBox3.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 329)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 12)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "方剂说明:"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(121, 107)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(201, 20)
        Me.ComboBox2.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "治法:"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(121, 68)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(201, 20)
        Me.ComboBox1.Sorted = True
        Me.ComboBox1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "方剂证型(病机):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "方剂名称:"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(818, 11)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(258, 21)
        Me.TextBox1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(756, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "方剂编号:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1087, 516)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "方剂维护"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox4.Controls.Add(Me.ComboBoxzjjf)
        Me.GroupBox4.Controls.Add(Me.TextBox_fjid)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.ComboBox_fjmc)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.GroupBox_xu)
        Me.GroupBox4.Controls.Add(Me.GroupBox_by)
        Me.GroupBox4.Controls.Add(Me.GroupBox_bw)
        Me.GroupBox4.Controls.Add(Me.GroupBox_bingxing)
        Me.GroupBox4.Controls.Add(Me.GroupBox_biaoli)
        Me.GroupBox4.Location = New System.Drawing.Point(0, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1084, 504)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        '
        'ComboBoxzjjf
        '
        Me.ComboBoxzjjf.FormattingEnabled = True
        Me.ComboBoxzjjf.Items.AddRange(New Object() {"", "yes", "on"})
        Me.ComboBoxzjjf.Location = New System.Drawing.Point(902, 39)
        Me.ComboBoxzjjf.Name = "ComboBoxzjjf"
        Me.ComboBoxzjjf.Size = New System.Drawing.Size(121, 20)
        Me.ComboBoxzjjf.TabIndex = 40
        '
        'TextBox_fjid
        '
        Me.TextBox_fjid.Location = New System.Drawing.Point(609, 38)
        Me.TextBox_fjid.Name = "TextBox_fjid"
        Me.TextBox_fjid.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_fjid.TabIndex = 39
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(559, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "编号"
        '
        'ComboBox_fjmc
        '
        Me.ComboBox_fjmc.FormattingEnabled = True
        Me.ComboBox_fjmc.Location = New System.Drawing.Point(80, 39)
        Me.ComboBox_fjmc.MaxDropDownItems = 24
        Me.ComboBox_fjmc.Name = "ComboBox_fjmc"
        Me.ComboBox_fjmc.Size = New System.Drawing.Size(432, 20)
        Me.ComboBox_fjmc.Sorted = True
        Me.ComboBox_fjmc.TabIndex = 37
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(15, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "方剂名称"
        '
        'GroupBox_xu
        '
        Me.GroupBox_xu.Controls.Add(Me.ComboBox_xu_jnxu)
        Me.GroupBox_xu.Controls.Add(Me.Label_xu_jnxu)
        Me.GroupBox_xu.Controls.Add(Me.ComboBox_xu_jingxu)
        Me.GroupBox_xu.Controls.Add(Me.Label_xu_jingxu)
        Me.GroupBox_xu.Controls.Add(Me.ComboBox_xu_yangxu)
        Me.GroupBox_xu.Controls.Add(Me.Label_xu_yangxu)
        Me.GroupBox_xu.Controls.Add(Me.ComboBox_xu_yingxu)
        Me.GroupBox_xu.Controls.Add(Me.Label_xu_yingxu)
        Me.GroupBox_xu.Controls.Add(Me.ComboBox_xu_xiexu)
        Me.GroupBox_xu.Controls.Add(Me.Label_xu_xuexu)
        Me.GroupBox_xu.Controls.Add(Me.Label_xu_qixu)
        Me.GroupBox_xu.Controls.Add(Me.ComboBox_xu_qixu)
        Me.GroupBox_xu.Location = New System.Drawing.Point(6, 194)
        Me.GroupBox_xu.Name = "GroupBox_xu"
        Me.GroupBox_xu.Size = New System.Drawing.Size(1076, 44)
        Me.GroupBox_xu.TabIndex = 35
        Me.GroupBox_xu.TabStop = False
        Me.GroupBox_xu.Text = "正气"
        '
        'ComboBox_xu_jnxu
        '
        Me.ComboBox_xu_jnxu.FormattingEnabled = True
        Me.ComboBox_xu_jnxu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_jnxu.Location = New System.Drawing.Point(734, 18)
        Me.ComboBox_xu_jnxu.Name = "ComboBox_xu_jnxu"
        Me.ComboBox_xu_jnxu.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_xu_jnxu.TabIndex = 15
        '
        'Label_xu_jnxu
        '
        Me.Label_xu_jnxu.AutoSize = True
        Me.Label_xu_jnxu.Location = New System.Drawing.Point(693, 20)
        Me.Label_xu_jnxu.Name = "Label_xu_jnxu"
        Me.Label_xu_jnxu.Size = New System.Drawing.Size(35, 12)
        Me.Label_xu_jnxu.TabIndex = 14
        Me.Label_xu_jnxu.Text = "精虚 "
        '
        'ComboBox_xu_jingxu
        '
        Me.ComboBox_xu_jingxu.FormattingEnabled = True
        Me.ComboBox_xu_jingxu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_jingxu.Location = New System.Drawing.Point(591, 17)
        Me.ComboBox_xu_jingxu.Name = "ComboBox_xu_jingxu"
        Me.ComboBox_xu_jingxu.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_xu_jingxu.TabIndex = 13
        '
        'Label_xu_jingxu
        '
        Me.Label_xu_jingxu.AutoSize = True
        Me.Label_xu_jingxu.Location = New System.Drawing.Point(556, 20)
        Me.Label_xu_jingxu.Name = "Label_xu_jingxu"
        Me.Label_xu_jingxu.Size = New System.Drawing.Size(35, 12)
        Me.Label_xu_jingxu.TabIndex = 12
        Me.Label_xu_jingxu.Text = "津亏 "
        '
        'ComboBox_xu_yangxu
        '
        Me.ComboBox_xu_yangxu.FormattingEnabled = True
        Me.ComboBox_xu_yangxu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_yangxu.Location = New System.Drawing.Point(455, 17)
        Me.ComboBox_xu_yangxu.Name = "ComboBox_xu_yangxu"
        Me.ComboBox_xu_yangxu.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_xu_yangxu.TabIndex = 11
        '
        'Label_xu_yangxu
        '
        Me.Label_xu_yangxu.AutoSize = True
        Me.Label_xu_yangxu.Location = New System.Drawing.Point(420, 22)
        Me.Label_xu_yangxu.Name = "Label_xu_yangxu"
        Me.Label_xu_yangxu.Size = New System.Drawing.Size(29, 12)
        Me.Label_xu_yangxu.TabIndex = 10
        Me.Label_xu_yangxu.Text = "阳虚"
        '
        'ComboBox_xu_yingxu
        '
        Me.ComboBox_xu_yingxu.FormattingEnabled = True
        Me.ComboBox_xu_yingxu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_yingxu.Location = New System.Drawing.Point(317, 17)
        Me.ComboBox_xu_yingxu.Name = "ComboBox_xu_yingxu"
        Me.ComboBox_xu_yingxu.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_xu_yingxu.TabIndex = 9
        '
        'Label_xu_yingxu
        '
        Me.Label_xu_yingxu.AutoSize = True
        Me.Label_xu_yingxu.Location = New System.Drawing.Point(284, 22)
        Me.Label_xu_yingxu.Name = "Label_xu_yingxu"
        Me.Label_xu_yingxu.Size = New System.Drawing.Size(35, 12)
        Me.Label_xu_yingxu.TabIndex = 8
        Me.Label_xu_yingxu.Text = "阴虚 "
        '
        'ComboBox_xu_xiexu
        '
        Me.ComboBox_xu_xiexu.FormattingEnabled = True
        Me.ComboBox_xu_xiexu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_xiexu.Location = New System.Drawing.Point(186, 18)
        Me.ComboBox_xu_xiexu.Name = "ComboBox_xu_xiexu"
        Me.ComboBox_xu_xiexu.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_xu_xiexu.TabIndex = 7
        '
        'Label_xu_xuexu
        '
        Me.Label_xu_xuexu.AutoSize = True
        Me.Label_xu_xuexu.Location = New System.Drawing.Point(149, 21)
        Me.Label_xu_xuexu.Name = "Label_xu_xuexu"
        Me.Label_xu_xuexu.Size = New System.Drawing.Size(35, 12)
        Me.Label_xu_xuexu.TabIndex = 6
        Me.Label_xu_xuexu.Text = "血虚 "
        '
        'Label_xu_qixu
        '
        Me.Label_xu_qixu.AutoSize = True
        Me.Label_xu_qixu.Location = New System.Drawing.Point(12, 22)
        Me.Label_xu_qixu.Name = "Label_xu_qixu"
        Me.Label_xu_qixu.Size = New System.Drawing.Size(29, 12)
        Me.Label_xu_qixu.TabIndex = 5
        Me.Label_xu_qixu.Text = "气虚"
        '
        'ComboBox_xu_qixu
        '
        Me.ComboBox_xu_qixu.FormattingEnabled = True
        Me.ComboBox_xu_qixu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_qixu.Location = New System.Drawing.Point(47, 18)
        Me.ComboBox_xu_qixu.Name = "ComboBox_xu_qixu"
        Me.ComboBox_xu_qixu.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_xu_qixu.TabIndex = 4
        '
        'GroupBox_by
        '
        Me.GroupBox_by.Controls.Add(Me.Label_by_cong)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_cong)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_du)
        Me.GroupBox_by.Controls.Add(Me.Label_by_du)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_huo)
        Me.GroupBox_by.Controls.Add(Me.Label_by_huo)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_shizi)
        Me.GroupBox_by.Controls.Add(Me.Label_by_sizi)
        Me.GroupBox_by.Controls.Add(Me.Label_by_qizhi)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_qizi)
        Me.GroupBox_by.Controls.Add(Me.Label_by_shuiyun)
        Me.GroupBox_by.Controls.Add(Me.Label_by_xueyu)
        Me.GroupBox_by.Controls.Add(Me.Label_by_tang)
        Me.GroupBox_by.Controls.Add(Me.Label_by_re)
        Me.GroupBox_by.Controls.Add(Me.Label_by_zao)
        Me.GroupBox_by.Controls.Add(Me.Label_by_si)
        Me.GroupBox_by.Controls.Add(Me.Label_by_shu)
        Me.GroupBox_by.Controls.Add(Me.Label_by_han)
        Me.GroupBox_by.Controls.Add(Me.Label233)
        Me.GroupBox_by.Controls.Add(Me.Label_by_fong)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_shuiyun)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_xueyu)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_tang)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_re)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_zao)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_si)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_su)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_han)
        Me.GroupBox_by.Controls.Add(Me.ComboBox_by_fong)
        Me.GroupBox_by.Location = New System.Drawing.Point(0, 244)
        Me.GroupBox_by.Name = "GroupBox_by"
        Me.GroupBox_by.Size = New System.Drawing.Size(1082, 76)
        Me.GroupBox_by.TabIndex = 34
        Me.GroupBox_by.TabStop = False
        Me.GroupBox_by.Text = "病邪 "
        '
        'Label_by_cong
        '
        Me.Label_by_cong.AutoSize = True
        Me.Label_by_cong.Location = New System.Drawing.Point(812, 57)
        Me.Label_by_cong.Name = "Label_by_cong"
        Me.Label_by_cong.Size = New System.Drawing.Size(17, 12)
        Me.Label_by_cong.TabIndex = 31
        Me.Label_by_cong.Text = "虫"
        '
        'ComboBox_by_cong
        '
        Me.ComboBox_by_cong.FormattingEnabled = True
        Me.ComboBox_by_cong.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_cong.Location = New System.Drawing.Point(832, 54)
        Me.ComboBox_by_cong.Name = "ComboBox_by_cong"
        Me.ComboBox_by_cong.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_cong.TabIndex = 30
        '
        'ComboBox_by_du
        '
        Me.ComboBox_by_du.FormattingEnabled = True
        Me.ComboBox_by_du.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_du.Location = New System.Drawing.Point(805, 21)
        Me.ComboBox_by_du.Name = "ComboBox_by_du"
        Me.ComboBox_by_du.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_du.TabIndex = 29
        '
        'Label_by_du
        '
        Me.Label_by_du.AutoSize = True
        Me.Label_by_du.Location = New System.Drawing.Point(774, 25)
        Me.Label_by_du.Name = "Label_by_du"
        Me.Label_by_du.Size = New System.Drawing.Size(17, 12)
        Me.Label_by_du.TabIndex = 28
        Me.Label_by_du.Text = "毒"
        '
        'ComboBox_by_huo
        '
        Me.ComboBox_by_huo.FormattingEnabled = True
        Me.ComboBox_by_huo.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_huo.Location = New System.Drawing.Point(714, 51)
        Me.ComboBox_by_huo.Name = "ComboBox_by_huo"
        Me.ComboBox_by_huo.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_huo.TabIndex = 27
        '
        'Label_by_huo
        '
        Me.Label_by_huo.AutoSize = True
        Me.Label_by_huo.Location = New System.Drawing.Point(691, 54)
        Me.Label_by_huo.Name = "Label_by_huo"
        Me.Label_by_huo.Size = New System.Drawing.Size(17, 12)
        Me.Label_by_huo.TabIndex = 26
        Me.Label_by_huo.Text = "火"
        '
        'ComboBox_by_shizi
        '
        Me.ComboBox_by_shizi.FormattingEnabled = True
        Me.ComboBox_by_shizi.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_shizi.Location = New System.Drawing.Point(585, 49)
        Me.ComboBox_by_shizi.Name = "ComboBox_by_shizi"
        Me.ComboBox_by_shizi.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_shizi.TabIndex = 25
        '
        'Label_by_sizi
        '
        Me.Label_by_sizi.AutoSize = True
        Me.Label_by_sizi.Location = New System.Drawing.Point(557, 53)
        Me.Label_by_sizi.Name = "Label_by_sizi"
        Me.Label_by_sizi.Size = New System.Drawing.Size(35, 12)
        Me.Label_by_sizi.TabIndex = 24
        Me.Label_by_sizi.Text = "食滞 "
        '
        'Label_by_qizhi
        '
        Me.Label_by_qizhi.AutoSize = True
        Me.Label_by_qizhi.Location = New System.Drawing.Point(425, 55)
        Me.Label_by_qizhi.Name = "Label_by_qizhi"
        Me.Label_by_qizhi.Size = New System.Drawing.Size(41, 12)
        Me.Label_by_qizhi.TabIndex = 23
        Me.Label_by_qizhi.Text = "气滞  "
        '
        'ComboBox_by_qizi
        '
        Me.ComboBox_by_qizi.FormattingEnabled = True
        Me.ComboBox_by_qizi.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_qizi.Location = New System.Drawing.Point(461, 51)
        Me.ComboBox_by_qizi.Name = "ComboBox_by_qizi"
        Me.ComboBox_by_qizi.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_qizi.TabIndex = 22
        '
        'Label_by_shuiyun
        '
        Me.Label_by_shuiyun.AutoSize = True
        Me.Label_by_shuiyun.Location = New System.Drawing.Point(292, 54)
        Me.Label_by_shuiyun.Name = "Label_by_shuiyun"
        Me.Label_by_shuiyun.Size = New System.Drawing.Size(29, 12)
        Me.Label_by_shuiyun.TabIndex = 21
        Me.Label_by_shuiyun.Text = "水饮"
        '
        'Label_by_xueyu
        '
        Me.Label_by_xueyu.AutoSize = True
        Me.Label_by_xueyu.Location = New System.Drawing.Point(151, 53)
        Me.Label_by_xueyu.Name = "Label_by_xueyu"
        Me.Label_by_xueyu.Size = New System.Drawing.Size(35, 12)
        Me.Label_by_xueyu.TabIndex = 20
        Me.Label_by_xueyu.Text = "血瘀 "
        '
        'Label_by_tang
        '
        Me.Label_by_tang.AutoSize = True
        Me.Label_by_tang.Location = New System.Drawing.Point(14, 58)
        Me.Label_by_tang.Name = "Label_by_tang"
        Me.Label_by_tang.Size = New System.Drawing.Size(23, 12)
        Me.Label_by_tang.TabIndex = 19
        Me.Label_by_tang.Text = "痰 "
        '
        'Label_by_re
        '
        Me.Label_by_re.AutoSize = True
        Me.Label_by_re.Location = New System.Drawing.Point(652, 23)
        Me.Label_by_re.Name = "Label_by_re"
        Me.Label_by_re.Size = New System.Drawing.Size(17, 12)
        Me.Label_by_re.TabIndex = 18
        Me.Label_by_re.Text = "热"
        '
        'Label_by_zao
        '
        Me.Label_by_zao.AutoSize = True
        Me.Label_by_zao.Location = New System.Drawing.Point(524, 24)
        Me.Label_by_zao.Name = "Label_by_zao"
        Me.Label_by_zao.Size = New System.Drawing.Size(17, 12)
        Me.Label_by_zao.TabIndex = 17
        Me.Label_by_zao.Text = "燥"
        '
        'Label_by_si
        '
        Me.Label_by_si.AutoSize = True
        Me.Label_by_si.Location = New System.Drawing.Point(395, 24)
        Me.Label_by_si.Name = "Label_by_si"
        Me.Label_by_si.Size = New System.Drawing.Size(17, 12)
        Me.Label_by_si.TabIndex = 16
        Me.Label_by_si.Text = "湿"
        '
        'Label_by_shu
        '
        Me.Label_by_shu.AutoSize = True
        Me.Label_by_shu.Location = New System.Drawing.Point(273, 24)
        Me.Label_by_shu.Name = "Label_by_shu"
        Me.Label_by_shu.Size = New System.Drawing.Size(17, 12)
        Me.Label_by_shu.TabIndex = 15
        Me.Label_by_shu.Text = "暑"
        '
        'Label_by_han
        '
        Me.Label_by_han.AutoSize = True
        Me.Label_by_han.Location = New System.Drawing.Point(147, 24)
        Me.Label_by_han.Name = "Label_by_han"
        Me.Label_by_han.Size = New System.Drawing.Size(17, 12)
        Me.Label_by_han.TabIndex = 14
        Me.Label_by_han.Text = "寒"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(101, 23)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(0, 12)
        Me.Label233.TabIndex = 13
        '
        'Label_by_fong
        '
        Me.Label_by_fong.AutoSize = True
        Me.Label_by_fong.Location = New System.Drawing.Point(16, 24)
        Me.Label_by_fong.Name = "Label_by_fong"
        Me.Label_by_fong.Size = New System.Drawing.Size(17, 12)
        Me.Label_by_fong.TabIndex = 12
        Me.Label_by_fong.Text = "风"
        '
        'ComboBox_by_shuiyun
        '
        Me.ComboBox_by_shuiyun.FormattingEnabled = True
        Me.ComboBox_by_shuiyun.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_shuiyun.Location = New System.Drawing.Point(322, 51)
        Me.ComboBox_by_shuiyun.Name = "ComboBox_by_shuiyun"
        Me.ComboBox_by_shuiyun.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_shuiyun.TabIndex = 11
        '
        'ComboBox_by_xueyu
        '
        Me.ComboBox_by_xueyu.FormattingEnabled = True
        Me.ComboBox_by_xueyu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_xueyu.Location = New System.Drawing.Point(192, 50)
        Me.ComboBox_by_xueyu.Name = "ComboBox_by_xueyu"
        Me.ComboBox_by_xueyu.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_xueyu.TabIndex = 10
        '
        'ComboBox_by_tang
        '
        Me.ComboBox_by_tang.FormattingEnabled = True
        Me.ComboBox_by_tang.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_tang.Location = New System.Drawing.Point(43, 55)
        Me.ComboBox_by_tang.Name = "ComboBox_by_tang"
        Me.ComboBox_by_tang.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_tang.TabIndex = 9
        '
        'ComboBox_by_re
        '
        Me.ComboBox_by_re.FormattingEnabled = True
        Me.ComboBox_by_re.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_re.Location = New System.Drawing.Point(675, 20)
        Me.ComboBox_by_re.Name = "ComboBox_by_re"
        Me.ComboBox_by_re.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_re.TabIndex = 8
        '
        'ComboBox_by_zao
        '
        Me.ComboBox_by_zao.FormattingEnabled = True
        Me.ComboBox_by_zao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_zao.Location = New System.Drawing.Point(546, 20)
        Me.ComboBox_by_zao.Name = "ComboBox_by_zao"
        Me.ComboBox_by_zao.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_zao.TabIndex = 7
        '
        'ComboBox_by_si
        '
        Me.ComboBox_by_si.FormattingEnabled = True
        Me.ComboBox_by_si.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_si.Location = New System.Drawing.Point(418, 20)
        Me.ComboBox_by_si.Name = "ComboBox_by_si"
        Me.ComboBox_by_si.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_si.TabIndex = 6
        '
        'ComboBox_by_su
        '
        Me.ComboBox_by_su.FormattingEnabled = True
        Me.ComboBox_by_su.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_su.Location = New System.Drawing.Point(292, 21)
        Me.ComboBox_by_su.Name = "ComboBox_by_su"
        Me.ComboBox_by_su.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_su.TabIndex = 5
        '
        'ComboBox_by_han
        '
        Me.ComboBox_by_han.FormattingEnabled = True
        Me.ComboBox_by_han.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_han.Location = New System.Drawing.Point(170, 21)
        Me.ComboBox_by_han.Name = "ComboBox_by_han"
        Me.ComboBox_by_han.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_han.TabIndex = 4
        '
        'ComboBox_by_fong
        '
        Me.ComboBox_by_fong.FormattingEnabled = True
        Me.ComboBox_by_fong.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_fong.Location = New System.Drawing.Point(39, 20)
        Me.ComboBox_by_fong.Name = "ComboBox_by_fong"
        Me.ComboBox_by_fong.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_by_fong.TabIndex = 3
        '
        'GroupBox_bw
        '
        Me.GroupBox_bw.Controls.Add(Me.Button15)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_xiajiao)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_zhongjiao)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_shongjiao)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_sanjiao)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_xiajiao)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_zhongjiao)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_shangjiao)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_sanjiao)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_chongreng)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_shongren)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_nvzhibao)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_nvzhibao)
        Me.GroupBox_bw.Controls.Add(Me.Label241)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_panggang)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_sheng)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_dachang)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_fei)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_wei)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_pi)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_dan)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_gan)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_xiaochang)
        Me.GroupBox_bw.Controls.Add(Me.Label_bw_xing)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_pangguang)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_sheng)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_dachang)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_fei)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_wei)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_pi)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_dan)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_gan)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_xiaochong)
        Me.GroupBox_bw.Controls.Add(Me.ComboBox_bw_xing)
        Me.GroupBox_bw.Location = New System.Drawing.Point(6, 326)
        Me.GroupBox_bw.Name = "GroupBox_bw"
        Me.GroupBox_bw.Size = New System.Drawing.Size(1076, 135)
        Me.GroupBox_bw.TabIndex = 33
        Me.GroupBox_bw.TabStop = False
        Me.GroupBox_bw.Text = " 病位"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(799, 101)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 23)
        Me.Button15.TabIndex = 41
        Me.Button15.Text = "修改"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Label_bw_xiajiao
        '
        Me.Label_bw_xiajiao.AutoSize = True
        Me.Label_bw_xiajiao.Location = New System.Drawing.Point(556, 112)
        Me.Label_bw_xiajiao.Name = "Label_bw_xiajiao"
        Me.Label_bw_xiajiao.Size = New System.Drawing.Size(29, 12)
        Me.Label_bw_xiajiao.TabIndex = 35
        Me.Label_bw_xiajiao.Text = "下焦"
        '
        'Label_bw_zhongjiao
        '
        Me.Label_bw_zhongjiao.AutoSize = True
        Me.Label_bw_zhongjiao.Location = New System.Drawing.Point(433, 111)
        Me.Label_bw_zhongjiao.Name = "Label_bw_zhongjiao"
        Me.Label_bw_zhongjiao.Size = New System.Drawing.Size(29, 12)
        Me.Label_bw_zhongjiao.TabIndex = 34
        Me.Label_bw_zhongjiao.Text = "中焦"
        '
        'Label_bw_shongjiao
        '
        Me.Label_bw_shongjiao.AutoSize = True
        Me.Label_bw_shongjiao.Location = New System.Drawing.Point(277, 112)
        Me.Label_bw_shongjiao.Name = "Label_bw_shongjiao"
        Me.Label_bw_shongjiao.Size = New System.Drawing.Size(29, 12)
        Me.Label_bw_shongjiao.TabIndex = 33
        Me.Label_bw_shongjiao.Text = "上焦"
        '
        'Label_bw_sanjiao
        '
        Me.Label_bw_sanjiao.AutoSize = True
        Me.Label_bw_sanjiao.Location = New System.Drawing.Point(153, 115)
        Me.Label_bw_sanjiao.Name = "Label_bw_sanjiao"
        Me.Label_bw_sanjiao.Size = New System.Drawing.Size(29, 12)
        Me.Label_bw_sanjiao.TabIndex = 32
        Me.Label_bw_sanjiao.Text = "三焦"
        '
        'ComboBox_bw_xiajiao
        '
        Me.ComboBox_bw_xiajiao.FormattingEnabled = True
        Me.ComboBox_bw_xiajiao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_xiajiao.Location = New System.Drawing.Point(595, 109)
        Me.ComboBox_bw_xiajiao.Name = "ComboBox_bw_xiajiao"
        Me.ComboBox_bw_xiajiao.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_xiajiao.TabIndex = 31
        '
        'ComboBox_bw_zhongjiao
        '
        Me.ComboBox_bw_zhongjiao.FormattingEnabled = True
        Me.ComboBox_bw_zhongjiao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_zhongjiao.Location = New System.Drawing.Point(456, 108)
        Me.ComboBox_bw_zhongjiao.Name = "ComboBox_bw_zhongjiao"
        Me.ComboBox_bw_zhongjiao.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_zhongjiao.TabIndex = 30
        '
        'ComboBox_bw_shangjiao
        '
        Me.ComboBox_bw_shangjiao.FormattingEnabled = True
        Me.ComboBox_bw_shangjiao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_shangjiao.Location = New System.Drawing.Point(309, 108)
        Me.ComboBox_bw_shangjiao.Name = "ComboBox_bw_shangjiao"
        Me.ComboBox_bw_shangjiao.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_shangjiao.TabIndex = 29
        '
        'ComboBox_bw_sanjiao
        '
        Me.ComboBox_bw_sanjiao.FormattingEnabled = True
        Me.ComboBox_bw_sanjiao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_sanjiao.Location = New System.Drawing.Point(182, 112)
        Me.ComboBox_bw_sanjiao.Name = "ComboBox_bw_sanjiao"
        Me.ComboBox_bw_sanjiao.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_sanjiao.TabIndex = 28
        '
        'ComboBox_bw_chongreng
        '
        Me.ComboBox_bw_chongreng.FormattingEnabled = True
        Me.ComboBox_bw_chongreng.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_chongreng.Location = New System.Drawing.Point(42, 111)
        Me.ComboBox_bw_chongreng.Name = "ComboBox_bw_chongreng"
        Me.ComboBox_bw_chongreng.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_chongreng.TabIndex = 27
        '
        'Label_bw_shongren
        '
        Me.Label_bw_shongren.AutoSize = True
        Me.Label_bw_shongren.Location = New System.Drawing.Point(7, 114)
        Me.Label_bw_shongren.Name = "Label_bw_shongren"
        Me.Label_bw_shongren.Size = New System.Drawing.Size(29, 12)
        Me.Label_bw_shongren.TabIndex = 26
        Me.Label_bw_shongren.Text = "冲任"
        '
        'Label_bw_nvzhibao
        '
        Me.Label_bw_nvzhibao.AutoSize = True
        Me.Label_bw_nvzhibao.Location = New System.Drawing.Point(556, 79)
        Me.Label_bw_nvzhibao.Name = "Label_bw_nvzhibao"
        Me.Label_bw_nvzhibao.Size = New System.Drawing.Size(41, 12)
        Me.Label_bw_nvzhibao.TabIndex = 25
        Me.Label_bw_nvzhibao.Text = "女子胞"
        '
        'ComboBox_bw_nvzhibao
        '
        Me.ComboBox_bw_nvzhibao.FormattingEnabled = True
        Me.ComboBox_bw_nvzhibao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_nvzhibao.Location = New System.Drawing.Point(599, 76)
        Me.ComboBox_bw_nvzhibao.Name = "ComboBox_bw_nvzhibao"
        Me.ComboBox_bw_nvzhibao.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_nvzhibao.TabIndex = 24
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(593, 95)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(0, 12)
        Me.Label241.TabIndex = 23
        '
        'Label_bw_panggang
        '
        Me.Label_bw_panggang.AutoSize = True
        Me.Label_bw_panggang.Location = New System.Drawing.Point(421, 78)
        Me.Label_bw_panggang.Name = "Label_bw_panggang"
        Me.Label_bw_panggang.Size = New System.Drawing.Size(29, 12)
        Me.Label_bw_panggang.TabIndex = 22
        Me.Label_bw_panggang.Text = "膀胱"
        '
        'Label_bw_sheng
        '
        Me.Label_bw_sheng.AutoSize = True
        Me.Label_bw_sheng.Location = New System.Drawing.Point(286, 78)
        Me.Label_bw_sheng.Name = "Label_bw_sheng"
        Me.Label_bw_sheng.Size = New System.Drawing.Size(17, 12)
        Me.Label_bw_sheng.TabIndex = 21
        Me.Label_bw_sheng.Text = "肾"
        '
        'Label_bw_dachang
        '
        Me.Label_bw_dachang.AutoSize = True
        Me.Label_bw_dachang.Location = New System.Drawing.Point(144, 77)
        Me.Label_bw_dachang.Name = "Label_bw_dachang"
        Me.Label_bw_dachang.Size = New System.Drawing.Size(29, 12)
        Me.Label_bw_dachang.TabIndex = 20
        Me.Label_bw_dachang.Text = "大肠"
        '
        'Label_bw_fei
        '
        Me.Label_bw_fei.AutoSize = True
        Me.Label_bw_fei.Location = New System.Drawing.Point(20, 76)
        Me.Label_bw_fei.Name = "Label_bw_fei"
        Me.Label_bw_fei.Size = New System.Drawing.Size(17, 12)
        Me.Label_bw_fei.TabIndex = 19
        Me.Label_bw_fei.Text = "肺"
        '
        'Label_bw_wei
        '
        Me.Label_bw_wei.AutoSize = True
        Me.Label_bw_wei.Location = New System.Drawing.Point(685, 37)
        Me.Label_bw_wei.Name = "Label_bw_wei"
        Me.Label_bw_wei.Size = New System.Drawing.Size(17, 12)
        Me.Label_bw_wei.TabIndex = 18
        Me.Label_bw_wei.Text = "胃"
        '
        'Label_bw_pi
        '
        Me.Label_bw_pi.AutoSize = True
        Me.Label_bw_pi.Location = New System.Drawing.Point(556, 37)
        Me.Label_bw_pi.Name = "Label_bw_pi"
        Me.Label_bw_pi.Size = New System.Drawing.Size(17, 12)
        Me.Label_bw_pi.TabIndex = 17
        Me.Label_bw_pi.Text = "脾"
        '
        'Label_bw_dan
        '
        Me.Label_bw_dan.AutoSize = True
        Me.Label_bw_dan.Location = New System.Drawing.Point(421, 37)
        Me.Label_bw_dan.Name = "Label_bw_dan"
        Me.Label_bw_dan.Size = New System.Drawing.Size(17, 12)
        Me.Label_bw_dan.TabIndex = 16
        Me.Label_bw_dan.Text = "胆"
        '
        'Label_bw_gan
        '
        Me.Label_bw_gan.AutoSize = True
        Me.Label_bw_gan.Location = New System.Drawing.Point(286, 37)
        Me.Label_bw_gan.Name = "Label_bw_gan"
        Me.Label_bw_gan.Size = New System.Drawing.Size(17, 12)
        Me.Label_bw_gan.TabIndex = 15
        Me.Label_bw_gan.Text = "肝"
        '
        'Label_bw_xiaochang
        '
        Me.Label_bw_xiaochang.AutoSize = True
        Me.Label_bw_xiaochang.Location = New System.Drawing.Point(144, 35)
        Me.Label_bw_xiaochang.Name = "Label_bw_xiaochang"
        Me.Label_bw_xiaochang.Size = New System.Drawing.Size(29, 12)
        Me.Label_bw_xiaochang.TabIndex = 14
        Me.Label_bw_xiaochang.Text = "小肠"
        '
        'Label_bw_xing
        '
        Me.Label_bw_xing.AutoSize = True
        Me.Label_bw_xing.Location = New System.Drawing.Point(20, 35)
        Me.Label_bw_xing.Name = "Label_bw_xing"
        Me.Label_bw_xing.Size = New System.Drawing.Size(17, 12)
        Me.Label_bw_xing.TabIndex = 13
        Me.Label_bw_xing.Text = "心"
        '
        'ComboBox_bw_pangguang
        '
        Me.ComboBox_bw_pangguang.FormattingEnabled = True
        Me.ComboBox_bw_pangguang.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_pangguang.Location = New System.Drawing.Point(456, 75)
        Me.ComboBox_bw_pangguang.Name = "ComboBox_bw_pangguang"
        Me.ComboBox_bw_pangguang.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_pangguang.TabIndex = 12
        '
        'ComboBox_bw_sheng
        '
        Me.ComboBox_bw_sheng.FormattingEnabled = True
        Me.ComboBox_bw_sheng.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_sheng.Location = New System.Drawing.Point(309, 75)
        Me.ComboBox_bw_sheng.Name = "ComboBox_bw_sheng"
        Me.ComboBox_bw_sheng.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_sheng.TabIndex = 11
        '
        'ComboBox_bw_dachang
        '
        Me.ComboBox_bw_dachang.FormattingEnabled = True
        Me.ComboBox_bw_dachang.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_dachang.Location = New System.Drawing.Point(181, 74)
        Me.ComboBox_bw_dachang.Name = "ComboBox_bw_dachang"
        Me.ComboBox_bw_dachang.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_dachang.TabIndex = 10
        '
        'ComboBox_bw_fei
        '
        Me.ComboBox_bw_fei.FormattingEnabled = True
        Me.ComboBox_bw_fei.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_fei.Location = New System.Drawing.Point(42, 73)
        Me.ComboBox_bw_fei.Name = "ComboBox_bw_fei"
        Me.ComboBox_bw_fei.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_fei.TabIndex = 9
        '
        'ComboBox_bw_wei
        '
        Me.ComboBox_bw_wei.FormattingEnabled = True
        Me.ComboBox_bw_wei.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_wei.Location = New System.Drawing.Point(708, 33)
        Me.ComboBox_bw_wei.Name = "ComboBox_bw_wei"
        Me.ComboBox_bw_wei.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_wei.TabIndex = 8
        '
        'ComboBox_bw_pi
        '
        Me.ComboBox_bw_pi.FormattingEnabled = True
        Me.ComboBox_bw_pi.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_pi.Location = New System.Drawing.Point(579, 34)
        Me.ComboBox_bw_pi.Name = "ComboBox_bw_pi"
        Me.ComboBox_bw_pi.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_pi.TabIndex = 7
        '
        'ComboBox_bw_dan
        '
        Me.ComboBox_bw_dan.FormattingEnabled = True
        Me.ComboBox_bw_dan.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_dan.Location = New System.Drawing.Point(444, 34)
        Me.ComboBox_bw_dan.Name = "ComboBox_bw_dan"
        Me.ComboBox_bw_dan.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_dan.TabIndex = 6
        '
        'ComboBox_bw_gan
        '
        Me.ComboBox_bw_gan.FormattingEnabled = True
        Me.ComboBox_bw_gan.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_gan.Location = New System.Drawing.Point(309, 33)
        Me.ComboBox_bw_gan.Name = "ComboBox_bw_gan"
        Me.ComboBox_bw_gan.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_gan.TabIndex = 5
        '
        'ComboBox_bw_xiaochong
        '
        Me.ComboBox_bw_xiaochong.FormattingEnabled = True
        Me.ComboBox_bw_xiaochong.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_xiaochong.Location = New System.Drawing.Point(181, 32)
        Me.ComboBox_bw_xiaochong.Name = "ComboBox_bw_xiaochong"
        Me.ComboBox_bw_xiaochong.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_xiaochong.TabIndex = 4
        '
        'ComboBox_bw_xing
        '
        Me.ComboBox_bw_xing.FormattingEnabled = True
        Me.ComboBox_bw_xing.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_xing.Location = New System.Drawing.Point(43, 32)
        Me.ComboBox_bw_xing.Name = "ComboBox_bw_xing"
        Me.ComboBox_bw_xing.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bw_xing.TabIndex = 3
        '
        'GroupBox_bingxing
        '
        Me.GroupBox_bingxing.Controls.Add(Me.Label_bx_xushijz)
        Me.GroupBox_bingxing.Controls.Add(Me.Label_bx_hrjz)
        Me.GroupBox_bingxing.Controls.Add(Me.ComboBox_bx_hrjz)
        Me.GroupBox_bingxing.Controls.Add(Me.Label_bx_shi)
        Me.GroupBox_bingxing.Controls.Add(Me.Label_bx_xu)
        Me.GroupBox_bingxing.Controls.Add(Me.Label_bx_re)
        Me.GroupBox_bingxing.Controls.Add(Me.Label_bx_han)
        Me.GroupBox_bingxing.Controls.Add(Me.ComboBox_bx_xu)
        Me.GroupBox_bingxing.Controls.Add(Me.ComboBox_bx_han)
        Me.GroupBox_bingxing.Controls.Add(Me.ComboBox_bx_re)
        Me.GroupBox_bingxing.Controls.Add(Me.ComboBox_bx_xsjz)
        Me.GroupBox_bingxing.Controls.Add(Me.ComboBox_bx_shi)
        Me.GroupBox_bingxing.Location = New System.Drawing.Point(6, 132)
        Me.GroupBox_bingxing.Name = "GroupBox_bingxing"
        Me.GroupBox_bingxing.Size = New System.Drawing.Size(1076, 56)
        Me.GroupBox_bingxing.TabIndex = 32
        Me.GroupBox_bingxing.TabStop = False
        Me.GroupBox_bingxing.Text = "病性"
        '
        'Label_bx_xushijz
        '
        Me.Label_bx_xushijz.AutoSize = True
        Me.Label_bx_xushijz.Location = New System.Drawing.Point(706, 26)
        Me.Label_bx_xushijz.Name = "Label_bx_xushijz"
        Me.Label_bx_xushijz.Size = New System.Drawing.Size(53, 12)
        Me.Label_bx_xushijz.TabIndex = 16
        Me.Label_bx_xushijz.Text = "虚实夹杂"
        '
        'Label_bx_hrjz
        '
        Me.Label_bx_hrjz.AutoSize = True
        Me.Label_bx_hrjz.Location = New System.Drawing.Point(278, 28)
        Me.Label_bx_hrjz.Name = "Label_bx_hrjz"
        Me.Label_bx_hrjz.Size = New System.Drawing.Size(53, 12)
        Me.Label_bx_hrjz.TabIndex = 15
        Me.Label_bx_hrjz.Text = "寒热夹杂"
        '
        'ComboBox_bx_hrjz
        '
        Me.ComboBox_bx_hrjz.FormattingEnabled = True
        Me.ComboBox_bx_hrjz.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_hrjz.Location = New System.Drawing.Point(337, 24)
        Me.ComboBox_bx_hrjz.Name = "ComboBox_bx_hrjz"
        Me.ComboBox_bx_hrjz.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bx_hrjz.TabIndex = 14
        '
        'Label_bx_shi
        '
        Me.Label_bx_shi.AutoSize = True
        Me.Label_bx_shi.Location = New System.Drawing.Point(577, 26)
        Me.Label_bx_shi.Name = "Label_bx_shi"
        Me.Label_bx_shi.Size = New System.Drawing.Size(23, 12)
        Me.Label_bx_shi.TabIndex = 13
        Me.Label_bx_shi.Text = "实 "
        '
        'Label_bx_xu
        '
        Me.Label_bx_xu.AutoSize = True
        Me.Label_bx_xu.Location = New System.Drawing.Point(442, 29)
        Me.Label_bx_xu.Name = "Label_bx_xu"
        Me.Label_bx_xu.Size = New System.Drawing.Size(23, 12)
        Me.Label_bx_xu.TabIndex = 12
        Me.Label_bx_xu.Text = "虚 "
        '
        'Label_bx_re
        '
        Me.Label_bx_re.AutoSize = True
        Me.Label_bx_re.Location = New System.Drawing.Point(144, 28)
        Me.Label_bx_re.Name = "Label_bx_re"
        Me.Label_bx_re.Size = New System.Drawing.Size(17, 12)
        Me.Label_bx_re.TabIndex = 11
        Me.Label_bx_re.Text = "热"
        '
        'Label_bx_han
        '
        Me.Label_bx_han.AutoSize = True
        Me.Label_bx_han.Location = New System.Drawing.Point(12, 28)
        Me.Label_bx_han.Name = "Label_bx_han"
        Me.Label_bx_han.Size = New System.Drawing.Size(17, 12)
        Me.Label_bx_han.TabIndex = 10
        Me.Label_bx_han.Text = "寒"
        '
        'ComboBox_bx_xu
        '
        Me.ComboBox_bx_xu.FormattingEnabled = True
        Me.ComboBox_bx_xu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_xu.Location = New System.Drawing.Point(472, 24)
        Me.ComboBox_bx_xu.Name = "ComboBox_bx_xu"
        Me.ComboBox_bx_xu.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bx_xu.TabIndex = 9
        '
        'ComboBox_bx_han
        '
        Me.ComboBox_bx_han.FormattingEnabled = True
        Me.ComboBox_bx_han.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_han.Location = New System.Drawing.Point(30, 25)
        Me.ComboBox_bx_han.Name = "ComboBox_bx_han"
        Me.ComboBox_bx_han.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bx_han.TabIndex = 5
        '
        'ComboBox_bx_re
        '
        Me.ComboBox_bx_re.FormattingEnabled = True
        Me.ComboBox_bx_re.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_re.Location = New System.Drawing.Point(162, 25)
        Me.ComboBox_bx_re.Name = "ComboBox_bx_re"
        Me.ComboBox_bx_re.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bx_re.TabIndex = 6
        '
        'ComboBox_bx_xsjz
        '
        Me.ComboBox_bx_xsjz.FormattingEnabled = True
        Me.ComboBox_bx_xsjz.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_xsjz.Location = New System.Drawing.Point(765, 21)
        Me.ComboBox_bx_xsjz.Name = "ComboBox_bx_xsjz"
        Me.ComboBox_bx_xsjz.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bx_xsjz.TabIndex = 8
        '
        'ComboBox_bx_shi
        '
        Me.ComboBox_bx_shi.FormattingEnabled = True
        Me.ComboBox_bx_shi.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_shi.Location = New System.Drawing.Point(606, 21)
        Me.ComboBox_bx_shi.Name = "ComboBox_bx_shi"
        Me.ComboBox_bx_shi.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_bx_shi.TabIndex = 7
        '
        'GroupBox_biaoli
        '
        Me.GroupBox_biaoli.Controls.Add(Me.Label_bbblz)
        Me.GroupBox_biaoli.Controls.Add(Me.Label_lizheng)
        Me.GroupBox_biaoli.Controls.Add(Me.ComboBox_banbiaobanlizheng)
        Me.GroupBox_biaoli.Controls.Add(Me.Label207)
        Me.GroupBox_biaoli.Controls.Add(Me.ComboBox_biaozheng)
        Me.GroupBox_biaoli.Controls.Add(Me.ComboBox_lizheng)
        Me.GroupBox_biaoli.Controls.Add(Me.Label_biaozheng)
        Me.GroupBox_biaoli.Location = New System.Drawing.Point(8, 81)
        Me.GroupBox_biaoli.Name = "GroupBox_biaoli"
        Me.GroupBox_biaoli.Size = New System.Drawing.Size(822, 45)
        Me.GroupBox_biaoli.TabIndex = 31
        Me.GroupBox_biaoli.TabStop = False
        Me.GroupBox_biaoli.Text = "表里"
        '
        'Label_bbblz
        '
        Me.Label_bbblz.AutoSize = True
        Me.Label_bbblz.Location = New System.Drawing.Point(265, 20)
        Me.Label_bbblz.Name = "Label_bbblz"
        Me.Label_bbblz.Size = New System.Drawing.Size(53, 12)
        Me.Label_bbblz.TabIndex = 8
        Me.Label_bbblz.Text = "半表半里"
        '
        'Label_lizheng
        '
        Me.Label_lizheng.AutoSize = True
        Me.Label_lizheng.Location = New System.Drawing.Point(137, 18)
        Me.Label_lizheng.Name = "Label_lizheng"
        Me.Label_lizheng.Size = New System.Drawing.Size(17, 12)
        Me.Label_lizheng.TabIndex = 7
        Me.Label_lizheng.Text = "里"
        '
        'ComboBox_banbiaobanlizheng
        '
        Me.ComboBox_banbiaobanlizheng.FormattingEnabled = True
        Me.ComboBox_banbiaobanlizheng.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_banbiaobanlizheng.Location = New System.Drawing.Point(324, 15)
        Me.ComboBox_banbiaobanlizheng.Name = "ComboBox_banbiaobanlizheng"
        Me.ComboBox_banbiaobanlizheng.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_banbiaobanlizheng.TabIndex = 6
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(160, 20)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(0, 12)
        Me.Label207.TabIndex = 5
        '
        'ComboBox_biaozheng
        '
        Me.ComboBox_biaozheng.FormattingEnabled = True
        Me.ComboBox_biaozheng.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_biaozheng.Location = New System.Drawing.Point(31, 12)
        Me.ComboBox_biaozheng.Name = "ComboBox_biaozheng"
        Me.ComboBox_biaozheng.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_biaozheng.TabIndex = 2
        '
        'ComboBox_lizheng
        '
        Me.ComboBox_lizheng.FormattingEnabled = True
        Me.ComboBox_lizheng.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_lizheng.Location = New System.Drawing.Point(160, 15)
        Me.ComboBox_lizheng.Name = "ComboBox_lizheng"
        Me.ComboBox_lizheng.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_lizheng.TabIndex = 4
        '
        'Label_biaozheng
        '
        Me.Label_biaozheng.AutoSize = True
        Me.Label_biaozheng.Location = New System.Drawing.Point(10, 18)
        Me.Label_biaozheng.Name = "Label_biaozheng"
        Me.Label_biaozheng.Size = New System.Drawing.Size(17, 12)
        Me.Label_biaozheng.TabIndex = 3
        Me.Label_biaozheng.Text = "表"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button10)
        Me.TabPage3.Controls.Add(Me.ComboBox3)
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1087, 516)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(54, 171)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(88, 23)
        Me.Button10.TabIndex = 2
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(440, 65)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(527, 20)
        Me.ComboBox3.TabIndex = 1
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(28, 62)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "病机重复项"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'FormulaEditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1095, 542)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "FormulaEditorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  "
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox_xu.ResumeLayout(False)
        Me.GroupBox_xu.PerformLayout()
        Me.GroupBox_by.ResumeLayout(False)
        Me.GroupBox_by.PerformLayout()
        Me.GroupBox_bw.ResumeLayout(False)
        Me.GroupBox_bw.PerformLayout()
        Me.GroupBox_bingxing.ResumeLayout(False)
        Me.GroupBox_bingxing.PerformLayout()
        Me.GroupBox_biaoli.ResumeLayout(False)
        Me.GroupBox_biaoli.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
