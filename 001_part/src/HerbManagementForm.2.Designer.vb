Partial Class HerbManagementForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MedicineTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.复制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.粘贴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_zhongyaozfa = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ComboBox_zhongyaaoxw = New System.Windows.Forms.ComboBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ComboBox_zhongyaomc = New System.Windows.Forms.ComboBox()
        Me.Button_xgzhongyao = New System.Windows.Forms.Button()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox_zhongyaoguijing = New System.Windows.Forms.ComboBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox_xu = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label_xu_qixu = New System.Windows.Forms.Label()
        Me.ComboBox_xu_qixu = New System.Windows.Forms.ComboBox()
        Me.Label_xu_xuexu = New System.Windows.Forms.Label()
        Me.ComboBox_xu_xiexu = New System.Windows.Forms.ComboBox()
        Me.Label_xu_yingxu = New System.Windows.Forms.Label()
        Me.ComboBox_xu_yingxu = New System.Windows.Forms.ComboBox()
        Me.Label_xu_yangxu = New System.Windows.Forms.Label()
        Me.ComboBox_xu_yangxu = New System.Windows.Forms.ComboBox()
        Me.Label_xu_jingxu = New System.Windows.Forms.Label()
        Me.ComboBox_xu_jingxu = New System.Windows.Forms.ComboBox()
        Me.JinDeficiencyLabel = New System.Windows.Forms.Label()
        Me.ComboBox_xu_jnxu = New System.Windows.Forms.ComboBox()
        Me.GroupBox_by = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label_by_fong = New System.Windows.Forms.Label()
        Me.ComboBox_by_fong = New System.Windows.Forms.ComboBox()
        Me.Label_by_han = New System.Windows.Forms.Label()
        Me.ComboBox_by_han = New System.Windows.Forms.ComboBox()
        Me.Label_by_shu = New System.Windows.Forms.Label()
        Me.ComboBox_by_su = New System.Windows.Forms.ComboBox()
        Me.Label_by_si = New System.Windows.Forms.Label()
        Me.ComboBox_by_si = New System.Windows.Forms.ComboBox()
        Me.Label_by_zao = New System.Windows.Forms.Label()
        Me.ComboBox_by_zao = New System.Windows.Forms.ComboBox()
        Me.Label_by_re = New System.Windows.Forms.Label()
        Me.ComboBox_by_re = New System.Windows.Forms.ComboBox()
        Me.Label_by_du = New System.Windows.Forms.Label()
        Me.ComboBox_by_du = New System.Windows.Forms.ComboBox()
        Me.Label_by_tang = New System.Windows.Forms.Label()
        Me.ComboBox_by_tang = New System.Windows.Forms.ComboBox()
        Me.Label_by_huo = New System.Windows.Forms.Label()
        Me.ComboBox_by_huo = New System.Windows.Forms.ComboBox()
        Me.Label_by_cong = New System.Windows.Forms.Label()
        Me.ComboBox_by_cong = New System.Windows.Forms.ComboBox()
        Me.Label_by_xueyu = New System.Windows.Forms.Label()
        Me.ComboBox_by_xueyu = New System.Windows.Forms.ComboBox()
        Me.Label_by_shuiyun = New System.Windows.Forms.Label()
        Me.ComboBox_by_shuiyun = New System.Windows.Forms.ComboBox()
        Me.Label_by_qizhi = New System.Windows.Forms.Label()
        Me.ComboBox_by_qizi = New System.Windows.Forms.ComboBox()
        Me.Label_by_sizi = New System.Windows.Forms.Label()
        Me.ComboBox_by_shizi = New System.Windows.Forms.ComboBox()
        Me.Label_jk = New System.Windows.Forms.Label()
        Me.ComboBox_jk = New System.Windows.Forms.ComboBox()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.GroupBox_bw = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label_bw_xing = New System.Windows.Forms.Label()
        Me.ComboBox_bw_xing = New System.Windows.Forms.ComboBox()
        Me.Label_bw_xiaochang = New System.Windows.Forms.Label()
        Me.ComboBox_bw_xiaochong = New System.Windows.Forms.ComboBox()
        Me.Label_bw_gan = New System.Windows.Forms.Label()
        Me.ComboBox_bw_gan = New System.Windows.Forms.ComboBox()
        Me.Label_bw_dan = New System.Windows.Forms.Label()
        Me.ComboBox_bw_dan = New System.Windows.Forms.ComboBox()
        Me.Label_bw_pi = New System.Windows.Forms.Label()
        Me.ComboBox_bw_pi = New System.Windows.Forms.ComboBox()
        Me.Label_bw_wei = New System.Windows.Forms.Label()
        Me.ComboBox_bw_wei = New System.Windows.Forms.ComboBox()
        Me.Label_bw_fei = New System.Windows.Forms.Label()
        Me.ComboBox_bw_fei = New System.Windows.Forms.ComboBox()
        Me.Label_bw_dachang = New System.Windows.Forms.Label()
        Me.ComboBox_bw_dachang = New System.Windows.Forms.ComboBox()
        Me.Label_bw_sheng = New System.Windows.Forms.Label()
        Me.ComboBox_bw_sheng = New System.Windows.Forms.ComboBox()
        Me.Label_bw_panggang = New System.Windows.Forms.Label()
        Me.ComboBox_bw_pangguang = New System.Windows.Forms.ComboBox()
        Me.Label_bw_shongren = New System.Windows.Forms.Label()
        Me.ComboBox_bw_chongreng = New System.Windows.Forms.ComboBox()
        Me.Label_bw_sanjiao = New System.Windows.Forms.Label()
        Me.ComboBox_bw_sanjiao = New System.Windows.Forms.ComboBox()
        Me.Label_bw_shongjiao = New System.Windows.Forms.Label()
        Me.ComboBox_bw_shangjiao = New System.Windows.Forms.ComboBox()
        Me.Label_bw_zhongjiao = New System.Windows.Forms.Label()
        Me.ComboBox_bw_zhongjiao = New System.Windows.Forms.ComboBox()
        Me.Label_bw_xiajiao = New System.Windows.Forms.Label()
        Me.ComboBox_bw_xiajiao = New System.Windows.Forms.ComboBox()
        Me.Label_bw_nvzhibao = New System.Windows.Forms.Label()
        Me.ComboBox_bw_nvzhibao = New System.Windows.Forms.ComboBox()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.GroupBox_bingxing = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label_bx_han = New System.Windows.Forms.Label()
        Me.ComboBox_bx_han = New System.Windows.Forms.ComboBox()
        Me.Label_bx_re = New System.Windows.Forms.Label()
        Me.ComboBox_bx_re = New System.Windows.Forms.ComboBox()
        Me.Label_bx_hrjz = New System.Windows.Forms.Label()
        Me.ComboBox_bx_hrjz = New System.Windows.Forms.ComboBox()
        Me.Label_bx_xu = New System.Windows.Forms.Label()
        Me.ComboBox_bx_xu = New System.Windows.Forms.ComboBox()
        Me.Label_bx_shi = New System.Windows.Forms.Label()
        Me.ComboBox_bx_shi = New System.Windows.Forms.ComboBox()
        Me.Label_bx_xushijz = New System.Windows.Forms.Label()
        Me.ComboBox_bx_xsjz = New System.Windows.Forms.ComboBox()
        Me.GroupBox_biaoli = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label_biaozheng = New System.Windows.Forms.Label()
        Me.ComboBox_biaozheng = New System.Windows.Forms.ComboBox()
        Me.Label_lizheng = New System.Windows.Forms.Label()
        Me.ComboBox_lizheng = New System.Windows.Forms.ComboBox()
        Me.Label_bbblz = New System.Windows.Forms.Label()
        Me.ComboBox_banbiaobanlizheng = New System.Windows.Forms.ComboBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox_xu.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.GroupBox_by.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.GroupBox_bw.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.GroupBox_bingxing.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.GroupBox_biaoli.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.MedicineTextBox)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ComboBox5)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.ComboBox4)
        Me.Panel1.Controls.Add(Me.ComboBox_zhongyaozfa)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Label154)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.ComboBox_zhongyaaoxw)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.Label152)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.ComboBox_zhongyaomc)
        Me.Panel1.Controls.Add(Me.Button_xgzhongyao)
        Me.Panel1.Controls.Add(Me.Label151)
        Me.Panel1.Controls.Add(Me.Label156)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.ComboBox_zhongyaoguijing)
        Me.Panel1.Controls.Add(Me.Label153)
        Me.Panel1.Controls.Add(Me.Label146)
        Me.Panel1.Location = New System.Drawing.Point(8, 39)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1204, 332)
        Me.Panel1.TabIndex = 43
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(738, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 15)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(991, 228)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 15)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "Label3"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(603, 220)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(160, 29)
        Me.Button4.TabIndex = 75
        Me.Button4.Text = "无药物症状"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(772, 224)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(209, 23)
        Me.ComboBox1.Sorted = True
        Me.ComboBox1.TabIndex = 74
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1068, 275)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(108, 34)
        Me.Button2.TabIndex = 73
        Me.Button2.Text = "症状无中药"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1060, 220)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 72
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'MedicineTextBox
        '
        Me.MedicineTextBox.Location = New System.Drawing.Point(89, 149)
        Me.MedicineTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.MedicineTextBox.Multiline = True
        Me.MedicineTextBox.Name = "TextBox_yyjj"
        Me.MedicineTextBox.Size = New System.Drawing.Size(504, 38)
        Me.MedicineTextBox.TabIndex = 71
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 156)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "注意事项"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(369, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 15)
        Me.Label1.TabIndex = 69
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"", "妇科症状", "西医疾病名称", "中医疾病名称", "男科症状"})
        Me.ComboBox5.Location = New System.Drawing.Point(921, 56)
        Me.ComboBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(276, 23)
        Me.ComboBox5.TabIndex = 68
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(875, 60)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 15)
        Me.Label10.TabIndex = 67
        Me.Label10.Text = "分科"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Location = New System.Drawing.Point(13, 198)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(580, 113)
        Me.RichTextBox1.TabIndex = 41
        Me.RichTextBox1.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制ToolStripMenuItem, Me.粘贴ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(109, 52)
        '
        '复制ToolStripMenuItem
        '
        Me.复制ToolStripMenuItem.Name = "复制ToolStripMenuItem"
        Me.复制ToolStripMenuItem.Size = New System.Drawing.Size(108, 24)
        Me.复制ToolStripMenuItem.Text = "复制"
        '
        '粘贴ToolStripMenuItem
        '
        Me.粘贴ToolStripMenuItem.Name = "粘贴ToolStripMenuItem"
        Me.粘贴ToolStripMenuItem.Size = New System.Drawing.Size(108, 24)
        Me.粘贴ToolStripMenuItem.Text = "粘贴"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(1084, 96)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(115, 29)
        Me.Button7.TabIndex = 38
        Me.Button7.Text = "添加中药症状"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownWidth = 200
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(893, 100)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(181, 23)
        Me.ComboBox4.Sorted = True
        Me.ComboBox4.TabIndex = 35
        '
        'ComboBox_zhongyaozfa
        '
        Me.ComboBox_zhongyaozfa.FormattingEnabled = True
        Me.ComboBox_zhongyaozfa.Location = New System.Drawing.Point(85, 116)
        Me.ComboBox_zhongyaozfa.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zhongyaozfa.Name = "ComboBox_zhongyaozfa"
        Me.ComboBox_zhongyaozfa.Size = New System.Drawing.Size(237, 23)
        Me.ComboBox_zhongyaozfa.TabIndex = 9
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(897, 275)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 29)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "添加中药"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(7, 120)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(67, 15)
        Me.Label154.TabIndex = 8
        Me.Label154.Text = "中药治法"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(663, 275)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 29)
        Me.Button6.TabIndex = 31
        Me.Button6.Text = "删除中药"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'ComboBox_zhongyaaoxw
        '
        Me.ComboBox_zhongyaaoxw.FormattingEnabled = True
        Me.ComboBox_zhongyaaoxw.Location = New System.Drawing.Point(87, 49)
        Me.ComboBox_zhongyaaoxw.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zhongyaaoxw.Name = "ComboBox_zhongyaaoxw"
        Me.ComboBox_zhongyaaoxw.Size = New System.Drawing.Size(191, 23)
        Me.ComboBox_zhongyaaoxw.TabIndex = 5
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(637, 49)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(223, 139)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 33
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(8, 52)
        Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(67, 15)
        Me.Label152.TabIndex = 4
        Me.Label152.Text = "中药性味"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(1084, 152)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(115, 29)
        Me.Button9.TabIndex = 39
        Me.Button9.Text = "删除中药症状"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'ComboBox_zhongyaomc
        '
        Me.ComboBox_zhongyaomc.FormattingEnabled = True
        Me.ComboBox_zhongyaomc.Location = New System.Drawing.Point(87, 12)
        Me.ComboBox_zhongyaomc.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zhongyaomc.MaxDropDownItems = 30
        Me.ComboBox_zhongyaomc.Name = "ComboBox_zhongyaomc"
        Me.ComboBox_zhongyaomc.Size = New System.Drawing.Size(191, 23)
        Me.ComboBox_zhongyaomc.TabIndex = 3
        '
        'Button_xgzhongyao
        '
        Me.Button_xgzhongyao.Location = New System.Drawing.Point(780, 275)
        Me.Button_xgzhongyao.Margin = New System.Windows.Forms.Padding(4)
        Me.Button_xgzhongyao.Name = "Button_xgzhongyao"
        Me.Button_xgzhongyao.Size = New System.Drawing.Size(100, 29)
        Me.Button_xgzhongyao.TabIndex = 30
        Me.Button_xgzhongyao.Text = "修改中药"
        Me.Button_xgzhongyao.UseVisualStyleBackColor = True
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(8, 16)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(67, 15)
        Me.Label151.TabIndex = 2
        Me.Label151.Text = "中药名称"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label156.Location = New System.Drawing.Point(657, 18)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(67, 15)
        Me.Label156.TabIndex = 32
        Me.Label156.Text = "中药症状"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(893, 155)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(181, 25)
        Me.TextBox1.TabIndex = 40
        '
        'ComboBox_zhongyaoguijing
        '
        Me.ComboBox_zhongyaoguijing.FormattingEnabled = True
        Me.ComboBox_zhongyaoguijing.Location = New System.Drawing.Point(85, 82)
        Me.ComboBox_zhongyaoguijing.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zhongyaoguijing.Name = "ComboBox_zhongyaoguijing"
        Me.ComboBox_zhongyaoguijing.Size = New System.Drawing.Size(192, 23)
        Me.ComboBox_zhongyaoguijing.TabIndex = 7
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(12, 86)
        Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(37, 15)
        Me.Label153.TabIndex = 6
        Me.Label153.Text = "归经"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(291, 16)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(67, 15)
        Me.Label146.TabIndex = 1
        Me.Label146.Text = "中药编号"
        '
        'Button16
        '
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button16.Location = New System.Drawing.Point(0, 2)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(287, 29)
        Me.Button16.TabIndex = 44
        Me.Button16.Text = "载入中药数据"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox_xu)
        Me.GroupBox1.Controls.Add(Me.GroupBox_by)
        Me.GroupBox1.Controls.Add(Me.GroupBox_bw)
        Me.GroupBox1.Controls.Add(Me.GroupBox_bingxing)
        Me.GroupBox1.Controls.Add(Me.GroupBox_biaoli)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 379)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1224, 471)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "中药属性"
        '
        'GroupBox_xu
        '
        Me.GroupBox_xu.Controls.Add(Me.FlowLayoutPanel3)
        Me.GroupBox_xu.Location = New System.Drawing.Point(8, 165)
        Me.GroupBox_xu.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_xu.Name = "GroupBox_xu"
        Me.GroupBox_xu.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_xu.Size = New System.Drawing.Size(1208, 72)
        Me.GroupBox_xu.TabIndex = 40
        Me.GroupBox_xu.TabStop = False
        Me.GroupBox_xu.Text = "正气"
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.Label_xu_qixu)
        Me.FlowLayoutPanel3.Controls.Add(Me.ComboBox_xu_qixu)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label_xu_xuexu)
        Me.FlowLayoutPanel3.Controls.Add(Me.ComboBox_xu_xiexu)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label_xu_yingxu)
        Me.FlowLayoutPanel3.Controls.Add(Me.ComboBox_xu_yingxu)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label_xu_yangxu)
        Me.FlowLayoutPanel3.Controls.Add(Me.ComboBox_xu_yangxu)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label_xu_jingxu)
        Me.FlowLayoutPanel3.Controls.Add(Me.ComboBox_xu_jingxu)
        Me.FlowLayoutPanel3.Controls.Add(Me.JinDeficiencyLabel)
        Me.FlowLayoutPanel3.Controls.Add(Me.ComboBox_xu_jnxu)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(16, 18)
        Me.FlowLayoutPanel3.Margin = New System.Windows.Forms.Padding(4)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(1192, 39)
        Me.FlowLayoutPanel3.TabIndex = 16
        '
        'Label_xu_qixu
        '
        Me.Label_xu_qixu.AutoSize = True
        Me.Label_xu_qixu.Location = New System.Drawing.Point(4, 8)
        Me.Label_xu_qixu.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_xu_qixu.Name = "Label_xu_qixu"
        Me.Label_xu_qixu.Size = New System.Drawing.Size(45, 15)
        Me.Label_xu_qixu.TabIndex = 5
        Me.Label_xu_qixu.Text = "气虚 "
        '
        'ComboBox_xu_qixu
        '
        Me.ComboBox_xu_qixu.FormattingEnabled = True
        Me.ComboBox_xu_qixu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_qixu.Location = New System.Drawing.Point(57, 4)
        Me.ComboBox_xu_qixu.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_xu_qixu.Name = "ComboBox_xu_qixu"
        Me.ComboBox_xu_qixu.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_xu_qixu.TabIndex = 4
        '
        'Label_xu_xuexu
        '
        Me.Label_xu_xuexu.AutoSize = True
        Me.Label_xu_xuexu.Location = New System.Drawing.Point(144, 8)
        Me.Label_xu_xuexu.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_xu_xuexu.Name = "Label_xu_xuexu"
        Me.Label_xu_xuexu.Size = New System.Drawing.Size(45, 15)
        Me.Label_xu_xuexu.TabIndex = 6
        Me.Label_xu_xuexu.Text = "血虚 "
        '
        'ComboBox_xu_xiexu
        '
        Me.ComboBox_xu_xiexu.FormattingEnabled = True
        Me.ComboBox_xu_xiexu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_xiexu.Location = New System.Drawing.Point(197, 4)
        Me.ComboBox_xu_xiexu.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_xu_xiexu.Name = "ComboBox_xu_xiexu"
        Me.ComboBox_xu_xiexu.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_xu_xiexu.TabIndex = 7
        '
        'Label_xu_yingxu
        '
        Me.Label_xu_yingxu.AutoSize = True
        Me.Label_xu_yingxu.Location = New System.Drawing.Point(284, 8)
        Me.Label_xu_yingxu.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_xu_yingxu.Name = "Label_xu_yingxu"
        Me.Label_xu_yingxu.Size = New System.Drawing.Size(45, 15)
        Me.Label_xu_yingxu.TabIndex = 8
        Me.Label_xu_yingxu.Text = "阴虚 "
        '
        'ComboBox_xu_yingxu
        '
        Me.ComboBox_xu_yingxu.FormattingEnabled = True
        Me.ComboBox_xu_yingxu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_yingxu.Location = New System.Drawing.Point(337, 4)
        Me.ComboBox_xu_yingxu.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_xu_yingxu.Name = "ComboBox_xu_yingxu"
        Me.ComboBox_xu_yingxu.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_xu_yingxu.TabIndex = 9
        '
        'Label_xu_yangxu
        '
        Me.Label_xu_yangxu.AutoSize = True
        Me.Label_xu_yangxu.Location = New System.Drawing.Point(424, 8)
        Me.Label_xu_yangxu.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_xu_yangxu.Name = "Label_xu_yangxu"
        Me.Label_xu_yangxu.Size = New System.Drawing.Size(37, 15)
        Me.Label_xu_yangxu.TabIndex = 10
        Me.Label_xu_yangxu.Text = "阳虚"
        '
        'ComboBox_xu_yangxu
        '
        Me.ComboBox_xu_yangxu.FormattingEnabled = True
        Me.ComboBox_xu_yangxu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_yangxu.Location = New System.Drawing.Point(469, 4)
        Me.ComboBox_xu_yangxu.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_xu_yangxu.Name = "ComboBox_xu_yangxu"
        Me.ComboBox_xu_yangxu.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_xu_yangxu.TabIndex = 11
        '
        'Label_xu_jingxu
        '
        Me.Label_xu_jingxu.AutoSize = True
        Me.Label_xu_jingxu.Location = New System.Drawing.Point(556, 8)
        Me.Label_xu_jingxu.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_xu_jingxu.Name = "Label_xu_jingxu"
        Me.Label_xu_jingxu.Size = New System.Drawing.Size(45, 15)
        Me.Label_xu_jingxu.TabIndex = 12
        Me.Label_xu_jingxu.Text = "津亏 "
        '
        'ComboBox_xu_jingxu
        '
        Me.ComboBox_xu_jingxu.FormattingEnabled = True
        Me.ComboBox_xu_jingxu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_jingxu.Location = New System.Drawing.Point(609, 4)
        Me.ComboBox_xu_jingxu.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_xu_jingxu.Name = "ComboBox_xu_jingxu"
        Me.ComboBox_xu_jingxu.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_xu_jingxu.TabIndex = 13
        '
        'JinDeficiencyLabel
        '
        Me.JinDeficiencyLabel.AutoSize = True
        Me.JinDeficiencyLabel.Location = New System.Drawing.Point(696, 8)
        Me.JinDeficiencyLabel.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.JinDeficiencyLabel.Name = "Label_xu_jnxu"
        Me.JinDeficiencyLabel.Size = New System.Drawing.Size(45, 15)
        Me.JinDeficiencyLabel.TabIndex = 14
        Me.JinDeficiencyLabel.Text = "精虚 "
        '
        'ComboBox_xu_jnxu
        '
        Me.ComboBox_xu_jnxu.FormattingEnabled = True
        Me.ComboBox_xu_jnxu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_xu_jnxu.Location = New System.Drawing.Point(749, 4)
        Me.ComboBox_xu_jnxu.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_xu_jnxu.Name = "ComboBox_xu_jnxu"
        Me.ComboBox_xu_jnxu.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_xu_jnxu.TabIndex = 15
        '
        'GroupBox_by
        '
        Me.GroupBox_by.Controls.Add(Me.FlowLayoutPanel4)
        Me.GroupBox_by.Controls.Add(Me.Label233)
        Me.GroupBox_by.Location = New System.Drawing.Point(0, 245)
        Me.GroupBox_by.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_by.Name = "GroupBox_by"
        Me.GroupBox_by.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_by.Size = New System.Drawing.Size(1220, 111)
        Me.GroupBox_by.TabIndex = 39
        Me.GroupBox_by.TabStop = False
        Me.GroupBox_by.Text = "病邪 "
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_fong)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_fong)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_han)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_han)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_shu)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_su)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_si)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_si)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_zao)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_zao)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_re)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_re)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_du)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_du)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_tang)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_tang)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_huo)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_huo)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_cong)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_cong)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_xueyu)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_xueyu)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_shuiyun)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_shuiyun)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_qizhi)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_qizi)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_by_sizi)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_by_shizi)
        Me.FlowLayoutPanel4.Controls.Add(Me.Label_jk)
        Me.FlowLayoutPanel4.Controls.Add(Me.ComboBox_jk)
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(8, 16)
        Me.FlowLayoutPanel4.Margin = New System.Windows.Forms.Padding(4)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(1212, 88)
        Me.FlowLayoutPanel4.TabIndex = 32
        '
        'Label_by_fong
        '
        Me.Label_by_fong.AutoSize = True
        Me.Label_by_fong.Location = New System.Drawing.Point(4, 8)
        Me.Label_by_fong.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_fong.Name = "Label_by_fong"
        Me.Label_by_fong.Size = New System.Drawing.Size(38, 15)
        Me.Label_by_fong.TabIndex = 12
        Me.Label_by_fong.Text = "风  "
        '
        'ComboBox_by_fong
        '
        Me.ComboBox_by_fong.FormattingEnabled = True
        Me.ComboBox_by_fong.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_fong.Location = New System.Drawing.Point(50, 4)
        Me.ComboBox_by_fong.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_fong.Name = "ComboBox_by_fong"
        Me.ComboBox_by_fong.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_fong.TabIndex = 3
        '
        'Label_by_han
        '
        Me.Label_by_han.AutoSize = True
        Me.Label_by_han.Location = New System.Drawing.Point(137, 8)
        Me.Label_by_han.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_han.Name = "Label_by_han"
        Me.Label_by_han.Size = New System.Drawing.Size(38, 15)
        Me.Label_by_han.TabIndex = 14
        Me.Label_by_han.Text = "寒  "
        '
        'ComboBox_by_han
        '
        Me.ComboBox_by_han.FormattingEnabled = True
        Me.ComboBox_by_han.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_han.Location = New System.Drawing.Point(183, 4)
        Me.ComboBox_by_han.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_han.Name = "ComboBox_by_han"
        Me.ComboBox_by_han.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_han.TabIndex = 4
        '
        'Label_by_shu
        '
        Me.Label_by_shu.AutoSize = True
        Me.Label_by_shu.Location = New System.Drawing.Point(270, 8)
        Me.Label_by_shu.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_shu.Name = "Label_by_shu"
        Me.Label_by_shu.Size = New System.Drawing.Size(38, 15)
        Me.Label_by_shu.TabIndex = 15
        Me.Label_by_shu.Text = "暑  "
        '
        'ComboBox_by_su
        '
        Me.ComboBox_by_su.FormattingEnabled = True
        Me.ComboBox_by_su.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_su.Location = New System.Drawing.Point(316, 4)
        Me.ComboBox_by_su.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_su.Name = "ComboBox_by_su"
        Me.ComboBox_by_su.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_su.TabIndex = 5
        '
        'Label_by_si
        '
        Me.Label_by_si.AutoSize = True
        Me.Label_by_si.Location = New System.Drawing.Point(403, 8)
        Me.Label_by_si.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_si.Name = "Label_by_si"
        Me.Label_by_si.Size = New System.Drawing.Size(38, 15)
        Me.Label_by_si.TabIndex = 16
        Me.Label_by_si.Text = "湿  "
        '
        'ComboBox_by_si
        '
        Me.ComboBox_by_si.FormattingEnabled = True
        Me.ComboBox_by_si.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_si.Location = New System.Drawing.Point(449, 4)
        Me.ComboBox_by_si.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_si.Name = "ComboBox_by_si"
        Me.ComboBox_by_si.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_si.TabIndex = 6
        '
        'Label_by_zao
        '
        Me.Label_by_zao.AutoSize = True
        Me.Label_by_zao.Location = New System.Drawing.Point(536, 8)
        Me.Label_by_zao.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_zao.Name = "Label_by_zao"
        Me.Label_by_zao.Size = New System.Drawing.Size(38, 15)
        Me.Label_by_zao.TabIndex = 17
        Me.Label_by_zao.Text = "燥  "
        '
        'ComboBox_by_zao
        '
        Me.ComboBox_by_zao.FormattingEnabled = True
        Me.ComboBox_by_zao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_zao.Location = New System.Drawing.Point(582, 4)
        Me.ComboBox_by_zao.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_zao.Name = "ComboBox_by_zao"
        Me.ComboBox_by_zao.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_zao.TabIndex = 7
        '
        'Label_by_re
        '
        Me.Label_by_re.AutoSize = True
        Me.Label_by_re.Location = New System.Drawing.Point(669, 8)
        Me.Label_by_re.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_re.Name = "Label_by_re"
        Me.Label_by_re.Size = New System.Drawing.Size(38, 15)
        Me.Label_by_re.TabIndex = 18
        Me.Label_by_re.Text = "热  "
        '
        'ComboBox_by_re
        '
        Me.ComboBox_by_re.FormattingEnabled = True
        Me.ComboBox_by_re.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_re.Location = New System.Drawing.Point(715, 4)
        Me.ComboBox_by_re.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_re.Name = "ComboBox_by_re"
        Me.ComboBox_by_re.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_re.TabIndex = 8
        '
        'Label_by_du
        '
        Me.Label_by_du.AutoSize = True
        Me.Label_by_du.Location = New System.Drawing.Point(802, 8)
        Me.Label_by_du.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_du.Name = "Label_by_du"
        Me.Label_by_du.Size = New System.Drawing.Size(38, 15)
        Me.Label_by_du.TabIndex = 28
        Me.Label_by_du.Text = "毒  "
        '
        'ComboBox_by_du
        '
        Me.ComboBox_by_du.FormattingEnabled = True
        Me.ComboBox_by_du.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_du.Location = New System.Drawing.Point(848, 4)
        Me.ComboBox_by_du.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_du.Name = "ComboBox_by_du"
        Me.ComboBox_by_du.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_du.TabIndex = 29
        '
        'Label_by_tang
        '
        Me.Label_by_tang.AutoSize = True
        Me.Label_by_tang.Location = New System.Drawing.Point(935, 8)
        Me.Label_by_tang.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_tang.Name = "Label_by_tang"
        Me.Label_by_tang.Size = New System.Drawing.Size(38, 15)
        Me.Label_by_tang.TabIndex = 19
        Me.Label_by_tang.Text = "痰  "
        '
        'ComboBox_by_tang
        '
        Me.ComboBox_by_tang.FormattingEnabled = True
        Me.ComboBox_by_tang.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_tang.Location = New System.Drawing.Point(981, 4)
        Me.ComboBox_by_tang.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_tang.Name = "ComboBox_by_tang"
        Me.ComboBox_by_tang.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_tang.TabIndex = 9
        '
        'Label_by_huo
        '
        Me.Label_by_huo.AutoSize = True
        Me.Label_by_huo.Location = New System.Drawing.Point(1068, 8)
        Me.Label_by_huo.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_huo.Name = "Label_by_huo"
        Me.Label_by_huo.Size = New System.Drawing.Size(38, 15)
        Me.Label_by_huo.TabIndex = 26
        Me.Label_by_huo.Text = "火  "
        '
        'ComboBox_by_huo
        '
        Me.ComboBox_by_huo.FormattingEnabled = True
        Me.ComboBox_by_huo.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_huo.Location = New System.Drawing.Point(1114, 4)
        Me.ComboBox_by_huo.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_huo.Name = "ComboBox_by_huo"
        Me.ComboBox_by_huo.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_huo.TabIndex = 27
        '
        'Label_by_cong
        '
        Me.Label_by_cong.AutoSize = True
        Me.Label_by_cong.Location = New System.Drawing.Point(4, 39)
        Me.Label_by_cong.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_cong.Name = "Label_by_cong"
        Me.Label_by_cong.Size = New System.Drawing.Size(38, 15)
        Me.Label_by_cong.TabIndex = 31
        Me.Label_by_cong.Text = "虫  "
        '
        'ComboBox_by_cong
        '
        Me.ComboBox_by_cong.FormattingEnabled = True
        Me.ComboBox_by_cong.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_cong.Location = New System.Drawing.Point(50, 35)
        Me.ComboBox_by_cong.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_cong.Name = "ComboBox_by_cong"
        Me.ComboBox_by_cong.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_cong.TabIndex = 30
        '
        'Label_by_xueyu
        '
        Me.Label_by_xueyu.AutoSize = True
        Me.Label_by_xueyu.Location = New System.Drawing.Point(137, 39)
        Me.Label_by_xueyu.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_xueyu.Name = "Label_by_xueyu"
        Me.Label_by_xueyu.Size = New System.Drawing.Size(37, 15)
        Me.Label_by_xueyu.TabIndex = 20
        Me.Label_by_xueyu.Text = "血瘀"
        '
        'ComboBox_by_xueyu
        '
        Me.ComboBox_by_xueyu.FormattingEnabled = True
        Me.ComboBox_by_xueyu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_xueyu.Location = New System.Drawing.Point(182, 35)
        Me.ComboBox_by_xueyu.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_xueyu.Name = "ComboBox_by_xueyu"
        Me.ComboBox_by_xueyu.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_xueyu.TabIndex = 10
        '
        'Label_by_shuiyun
        '
        Me.Label_by_shuiyun.AutoSize = True
        Me.Label_by_shuiyun.Location = New System.Drawing.Point(269, 39)
        Me.Label_by_shuiyun.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_shuiyun.Name = "Label_by_shuiyun"
        Me.Label_by_shuiyun.Size = New System.Drawing.Size(37, 15)
        Me.Label_by_shuiyun.TabIndex = 21
        Me.Label_by_shuiyun.Text = "水饮"
        '
        'ComboBox_by_shuiyun
        '
        Me.ComboBox_by_shuiyun.FormattingEnabled = True
        Me.ComboBox_by_shuiyun.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_shuiyun.Location = New System.Drawing.Point(314, 35)
        Me.ComboBox_by_shuiyun.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_shuiyun.Name = "ComboBox_by_shuiyun"
        Me.ComboBox_by_shuiyun.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_shuiyun.TabIndex = 11
        '
        'Label_by_qizhi
        '
        Me.Label_by_qizhi.AutoSize = True
        Me.Label_by_qizhi.Location = New System.Drawing.Point(401, 39)
        Me.Label_by_qizhi.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_qizhi.Name = "Label_by_qizhi"
        Me.Label_by_qizhi.Size = New System.Drawing.Size(37, 15)
        Me.Label_by_qizhi.TabIndex = 23
        Me.Label_by_qizhi.Text = "气滞"
        '
        'ComboBox_by_qizi
        '
        Me.ComboBox_by_qizi.FormattingEnabled = True
        Me.ComboBox_by_qizi.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_qizi.Location = New System.Drawing.Point(446, 35)
        Me.ComboBox_by_qizi.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_qizi.Name = "ComboBox_by_qizi"
        Me.ComboBox_by_qizi.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_qizi.TabIndex = 22
        '
        'Label_by_sizi
        '
        Me.Label_by_sizi.AutoSize = True
        Me.Label_by_sizi.Location = New System.Drawing.Point(533, 39)
        Me.Label_by_sizi.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_by_sizi.Name = "Label_by_sizi"
        Me.Label_by_sizi.Size = New System.Drawing.Size(37, 15)
        Me.Label_by_sizi.TabIndex = 24
        Me.Label_by_sizi.Text = "食滞"
        '
        'ComboBox_by_shizi
        '
        Me.ComboBox_by_shizi.FormattingEnabled = True
        Me.ComboBox_by_shizi.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_by_shizi.Location = New System.Drawing.Point(578, 35)
        Me.ComboBox_by_shizi.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_by_shizi.Name = "ComboBox_by_shizi"
        Me.ComboBox_by_shizi.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_by_shizi.TabIndex = 25
        '
        'Label_jk
        '
        Me.Label_jk.AutoSize = True
        Me.Label_jk.Location = New System.Drawing.Point(665, 39)
        Me.Label_jk.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_jk.Name = "Label_jk"
        Me.Label_jk.Size = New System.Drawing.Size(37, 15)
        Me.Label_jk.TabIndex = 32
        Me.Label_jk.Text = "结块"
        '
        'ComboBox_jk
        '
        Me.ComboBox_jk.FormattingEnabled = True
        Me.ComboBox_jk.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_jk.Location = New System.Drawing.Point(710, 35)
        Me.ComboBox_jk.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_jk.Name = "ComboBox_jk"
        Me.ComboBox_jk.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_jk.TabIndex = 33
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(135, 29)
        Me.Label233.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(0, 15)
        Me.Label233.TabIndex = 13
        '
        'GroupBox_bw
        '
        Me.GroupBox_bw.Controls.Add(Me.FlowLayoutPanel5)
        Me.GroupBox_bw.Controls.Add(Me.Label241)
        Me.GroupBox_bw.Location = New System.Drawing.Point(8, 364)
        Me.GroupBox_bw.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_bw.Name = "GroupBox_bw"
        Me.GroupBox_bw.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_bw.Size = New System.Drawing.Size(1212, 101)
        Me.GroupBox_bw.TabIndex = 38
        Me.GroupBox_bw.TabStop = False
        Me.GroupBox_bw.Text = " 病位"
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_xing)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_xing)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_xiaochang)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_xiaochong)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_gan)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_gan)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_dan)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_dan)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_pi)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_pi)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_wei)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_wei)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_fei)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_fei)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_dachang)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_dachang)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_sheng)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_sheng)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_panggang)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_pangguang)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_shongren)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_chongreng)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_sanjiao)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_sanjiao)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_shongjiao)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_shangjiao)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_zhongjiao)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_zhongjiao)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_xiajiao)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_xiajiao)
        Me.FlowLayoutPanel5.Controls.Add(Me.Label_bw_nvzhibao)
        Me.FlowLayoutPanel5.Controls.Add(Me.ComboBox_bw_nvzhibao)
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(0, 25)
        Me.FlowLayoutPanel5.Margin = New System.Windows.Forms.Padding(4)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(1212, 65)
        Me.FlowLayoutPanel5.TabIndex = 36
        '
        'Label_bw_xing
        '
        Me.Label_bw_xing.AutoSize = True
        Me.Label_bw_xing.Location = New System.Drawing.Point(4, 8)
        Me.Label_bw_xing.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_xing.Name = "Label_bw_xing"
        Me.Label_bw_xing.Size = New System.Drawing.Size(38, 15)
        Me.Label_bw_xing.TabIndex = 13
        Me.Label_bw_xing.Text = "心  "
        '
        'ComboBox_bw_xing
        '
        Me.ComboBox_bw_xing.FormattingEnabled = True
        Me.ComboBox_bw_xing.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_xing.Location = New System.Drawing.Point(50, 4)
        Me.ComboBox_bw_xing.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_xing.Name = "ComboBox_bw_xing"
        Me.ComboBox_bw_xing.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_xing.TabIndex = 3
        '
        'Label_bw_xiaochang
        '
        Me.Label_bw_xiaochang.AutoSize = True
        Me.Label_bw_xiaochang.Location = New System.Drawing.Point(137, 8)
        Me.Label_bw_xiaochang.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_xiaochang.Name = "Label_bw_xiaochang"
        Me.Label_bw_xiaochang.Size = New System.Drawing.Size(37, 15)
        Me.Label_bw_xiaochang.TabIndex = 14
        Me.Label_bw_xiaochang.Text = "小肠"
        '
        'ComboBox_bw_xiaochong
        '
        Me.ComboBox_bw_xiaochong.FormattingEnabled = True
        Me.ComboBox_bw_xiaochong.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_xiaochong.Location = New System.Drawing.Point(182, 4)
        Me.ComboBox_bw_xiaochong.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_xiaochong.Name = "ComboBox_bw_xiaochong"
        Me.ComboBox_bw_xiaochong.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_xiaochong.TabIndex = 4
        '
        'Label_bw_gan
        '
        Me.Label_bw_gan.AutoSize = True
        Me.Label_bw_gan.Location = New System.Drawing.Point(269, 8)
        Me.Label_bw_gan.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_gan.Name = "Label_bw_gan"
        Me.Label_bw_gan.Size = New System.Drawing.Size(38, 15)
        Me.Label_bw_gan.TabIndex = 15
        Me.Label_bw_gan.Text = "肝  "
        '
        'ComboBox_bw_gan
        '
        Me.ComboBox_bw_gan.FormattingEnabled = True
        Me.ComboBox_bw_gan.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_gan.Location = New System.Drawing.Point(315, 4)
        Me.ComboBox_bw_gan.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_gan.Name = "ComboBox_bw_gan"
        Me.ComboBox_bw_gan.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_gan.TabIndex = 5
        '
        'Label_bw_dan
        '
        Me.Label_bw_dan.AutoSize = True
        Me.Label_bw_dan.Location = New System.Drawing.Point(402, 8)
        Me.Label_bw_dan.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_dan.Name = "Label_bw_dan"
        Me.Label_bw_dan.Size = New System.Drawing.Size(38, 15)
        Me.Label_bw_dan.TabIndex = 16
        Me.Label_bw_dan.Text = "胆  "
        '
        'ComboBox_bw_dan
        '
        Me.ComboBox_bw_dan.FormattingEnabled = True
        Me.ComboBox_bw_dan.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_dan.Location = New System.Drawing.Point(448, 4)
        Me.ComboBox_bw_dan.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_dan.Name = "ComboBox_bw_dan"
        Me.ComboBox_bw_dan.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_dan.TabIndex = 6
        '
        'Label_bw_pi
        '
        Me.Label_bw_pi.AutoSize = True
        Me.Label_bw_pi.Location = New System.Drawing.Point(535, 8)
        Me.Label_bw_pi.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_pi.Name = "Label_bw_pi"
        Me.Label_bw_pi.Size = New System.Drawing.Size(38, 15)
        Me.Label_bw_pi.TabIndex = 17
        Me.Label_bw_pi.Text = "脾  "
        '
        'ComboBox_bw_pi
        '
        Me.ComboBox_bw_pi.FormattingEnabled = True
        Me.ComboBox_bw_pi.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_pi.Location = New System.Drawing.Point(581, 4)
        Me.ComboBox_bw_pi.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_pi.Name = "ComboBox_bw_pi"
        Me.ComboBox_bw_pi.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_pi.TabIndex = 7
        '
        'Label_bw_wei
        '
        Me.Label_bw_wei.AutoSize = True
        Me.Label_bw_wei.Location = New System.Drawing.Point(668, 8)
        Me.Label_bw_wei.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_wei.Name = "Label_bw_wei"
        Me.Label_bw_wei.Size = New System.Drawing.Size(38, 15)
        Me.Label_bw_wei.TabIndex = 18
        Me.Label_bw_wei.Text = "胃  "
        '
        'ComboBox_bw_wei
        '
        Me.ComboBox_bw_wei.FormattingEnabled = True
        Me.ComboBox_bw_wei.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_wei.Location = New System.Drawing.Point(714, 4)
        Me.ComboBox_bw_wei.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_wei.Name = "ComboBox_bw_wei"
        Me.ComboBox_bw_wei.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_wei.TabIndex = 8
        '
        'Label_bw_fei
        '
        Me.Label_bw_fei.AutoSize = True
        Me.Label_bw_fei.Location = New System.Drawing.Point(801, 8)
        Me.Label_bw_fei.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_fei.Name = "Label_bw_fei"
        Me.Label_bw_fei.Size = New System.Drawing.Size(38, 15)
        Me.Label_bw_fei.TabIndex = 19
        Me.Label_bw_fei.Text = "肺  "
        '
        'ComboBox_bw_fei
        '
        Me.ComboBox_bw_fei.FormattingEnabled = True
        Me.ComboBox_bw_fei.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_fei.Location = New System.Drawing.Point(847, 4)
        Me.ComboBox_bw_fei.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_fei.Name = "ComboBox_bw_fei"
        Me.ComboBox_bw_fei.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_fei.TabIndex = 9
        '
        'Label_bw_dachang
        '
        Me.Label_bw_dachang.AutoSize = True
        Me.Label_bw_dachang.Location = New System.Drawing.Point(934, 8)
        Me.Label_bw_dachang.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_dachang.Name = "Label_bw_dachang"
        Me.Label_bw_dachang.Size = New System.Drawing.Size(37, 15)
        Me.Label_bw_dachang.TabIndex = 20
        Me.Label_bw_dachang.Text = "大肠"
        '
        'ComboBox_bw_dachang
        '
        Me.ComboBox_bw_dachang.FormattingEnabled = True
        Me.ComboBox_bw_dachang.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_dachang.Location = New System.Drawing.Point(979, 4)
        Me.ComboBox_bw_dachang.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_dachang.Name = "ComboBox_bw_dachang"
        Me.ComboBox_bw_dachang.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_dachang.TabIndex = 10
        '
        'Label_bw_sheng
        '
        Me.Label_bw_sheng.AutoSize = True
        Me.Label_bw_sheng.Location = New System.Drawing.Point(1066, 8)
        Me.Label_bw_sheng.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_sheng.Name = "Label_bw_sheng"
        Me.Label_bw_sheng.Size = New System.Drawing.Size(38, 15)
        Me.Label_bw_sheng.TabIndex = 21
        Me.Label_bw_sheng.Text = "肾  "
        '
        'ComboBox_bw_sheng
        '
        Me.ComboBox_bw_sheng.FormattingEnabled = True
        Me.ComboBox_bw_sheng.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_sheng.Location = New System.Drawing.Point(1112, 4)
        Me.ComboBox_bw_sheng.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_sheng.Name = "ComboBox_bw_sheng"
        Me.ComboBox_bw_sheng.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_sheng.TabIndex = 11
        '
        'Label_bw_panggang
        '
        Me.Label_bw_panggang.AutoSize = True
        Me.Label_bw_panggang.Location = New System.Drawing.Point(4, 39)
        Me.Label_bw_panggang.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_panggang.Name = "Label_bw_panggang"
        Me.Label_bw_panggang.Size = New System.Drawing.Size(37, 15)
        Me.Label_bw_panggang.TabIndex = 22
        Me.Label_bw_panggang.Text = "膀胱"
        '
        'ComboBox_bw_pangguang
        '
        Me.ComboBox_bw_pangguang.FormattingEnabled = True
        Me.ComboBox_bw_pangguang.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_pangguang.Location = New System.Drawing.Point(49, 35)
        Me.ComboBox_bw_pangguang.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_pangguang.Name = "ComboBox_bw_pangguang"
        Me.ComboBox_bw_pangguang.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_pangguang.TabIndex = 12
        '
        'Label_bw_shongren
        '
        Me.Label_bw_shongren.AutoSize = True
        Me.Label_bw_shongren.Location = New System.Drawing.Point(136, 39)
        Me.Label_bw_shongren.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_shongren.Name = "Label_bw_shongren"
        Me.Label_bw_shongren.Size = New System.Drawing.Size(37, 15)
        Me.Label_bw_shongren.TabIndex = 26
        Me.Label_bw_shongren.Text = "冲任"
        '
        'ComboBox_bw_chongreng
        '
        Me.ComboBox_bw_chongreng.FormattingEnabled = True
        Me.ComboBox_bw_chongreng.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_chongreng.Location = New System.Drawing.Point(181, 35)
        Me.ComboBox_bw_chongreng.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_chongreng.Name = "ComboBox_bw_chongreng"
        Me.ComboBox_bw_chongreng.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_chongreng.TabIndex = 27
        '
        'Label_bw_sanjiao
        '
        Me.Label_bw_sanjiao.AutoSize = True
        Me.Label_bw_sanjiao.Location = New System.Drawing.Point(268, 39)
        Me.Label_bw_sanjiao.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_sanjiao.Name = "Label_bw_sanjiao"
        Me.Label_bw_sanjiao.Size = New System.Drawing.Size(37, 15)
        Me.Label_bw_sanjiao.TabIndex = 32
        Me.Label_bw_sanjiao.Text = "三焦"
        '
        'ComboBox_bw_sanjiao
        '
        Me.ComboBox_bw_sanjiao.FormattingEnabled = True
        Me.ComboBox_bw_sanjiao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_sanjiao.Location = New System.Drawing.Point(313, 35)
        Me.ComboBox_bw_sanjiao.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_sanjiao.Name = "ComboBox_bw_sanjiao"
        Me.ComboBox_bw_sanjiao.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_sanjiao.TabIndex = 28
        '
        'Label_bw_shongjiao
        '
        Me.Label_bw_shongjiao.AutoSize = True
        Me.Label_bw_shongjiao.Location = New System.Drawing.Point(400, 39)
        Me.Label_bw_shongjiao.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_shongjiao.Name = "Label_bw_shongjiao"
        Me.Label_bw_shongjiao.Size = New System.Drawing.Size(37, 15)
        Me.Label_bw_shongjiao.TabIndex = 33
        Me.Label_bw_shongjiao.Text = "上焦"
        '
        'ComboBox_bw_shangjiao
        '
        Me.ComboBox_bw_shangjiao.FormattingEnabled = True
        Me.ComboBox_bw_shangjiao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_shangjiao.Location = New System.Drawing.Point(445, 35)
        Me.ComboBox_bw_shangjiao.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_shangjiao.Name = "ComboBox_bw_shangjiao"
        Me.ComboBox_bw_shangjiao.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_shangjiao.TabIndex = 29
        '
        'Label_bw_zhongjiao
        '
        Me.Label_bw_zhongjiao.AutoSize = True
        Me.Label_bw_zhongjiao.Location = New System.Drawing.Point(532, 39)
        Me.Label_bw_zhongjiao.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_zhongjiao.Name = "Label_bw_zhongjiao"
        Me.Label_bw_zhongjiao.Size = New System.Drawing.Size(37, 15)
        Me.Label_bw_zhongjiao.TabIndex = 34
        Me.Label_bw_zhongjiao.Text = "中焦"
        '
        'ComboBox_bw_zhongjiao
        '
        Me.ComboBox_bw_zhongjiao.FormattingEnabled = True
        Me.ComboBox_bw_zhongjiao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_zhongjiao.Location = New System.Drawing.Point(577, 35)
        Me.ComboBox_bw_zhongjiao.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_zhongjiao.Name = "ComboBox_bw_zhongjiao"
        Me.ComboBox_bw_zhongjiao.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_zhongjiao.TabIndex = 30
        '
        'Label_bw_xiajiao
        '
        Me.Label_bw_xiajiao.AutoSize = True
        Me.Label_bw_xiajiao.Location = New System.Drawing.Point(664, 39)
        Me.Label_bw_xiajiao.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_xiajiao.Name = "Label_bw_xiajiao"
        Me.Label_bw_xiajiao.Size = New System.Drawing.Size(37, 15)
        Me.Label_bw_xiajiao.TabIndex = 35
        Me.Label_bw_xiajiao.Text = "下焦"
        '
        'ComboBox_bw_xiajiao
        '
        Me.ComboBox_bw_xiajiao.FormattingEnabled = True
        Me.ComboBox_bw_xiajiao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_xiajiao.Location = New System.Drawing.Point(709, 35)
        Me.ComboBox_bw_xiajiao.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_xiajiao.Name = "ComboBox_bw_xiajiao"
        Me.ComboBox_bw_xiajiao.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_xiajiao.TabIndex = 31
        '
        'Label_bw_nvzhibao
        '
        Me.Label_bw_nvzhibao.AutoSize = True
        Me.Label_bw_nvzhibao.Location = New System.Drawing.Point(796, 39)
        Me.Label_bw_nvzhibao.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bw_nvzhibao.Name = "Label_bw_nvzhibao"
        Me.Label_bw_nvzhibao.Size = New System.Drawing.Size(52, 15)
        Me.Label_bw_nvzhibao.TabIndex = 25
        Me.Label_bw_nvzhibao.Text = "女子胞"
        '
        'ComboBox_bw_nvzhibao
        '
        Me.ComboBox_bw_nvzhibao.FormattingEnabled = True
        Me.ComboBox_bw_nvzhibao.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bw_nvzhibao.Location = New System.Drawing.Point(856, 35)
        Me.ComboBox_bw_nvzhibao.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bw_nvzhibao.Name = "ComboBox_bw_nvzhibao"
        Me.ComboBox_bw_nvzhibao.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bw_nvzhibao.TabIndex = 24
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(616, 120)
        Me.Label241.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(0, 15)
        Me.Label241.TabIndex = 23
        '
        'GroupBox_bingxing
        '
        Me.GroupBox_bingxing.Controls.Add(Me.FlowLayoutPanel2)
        Me.GroupBox_bingxing.Location = New System.Drawing.Point(8, 101)
        Me.GroupBox_bingxing.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_bingxing.Name = "GroupBox_bingxing"
        Me.GroupBox_bingxing.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_bingxing.Size = New System.Drawing.Size(1212, 74)
        Me.GroupBox_bingxing.TabIndex = 37
        Me.GroupBox_bingxing.TabStop = False
        Me.GroupBox_bingxing.Text = "病性"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Label_bx_han)
        Me.FlowLayoutPanel2.Controls.Add(Me.ComboBox_bx_han)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label_bx_re)
        Me.FlowLayoutPanel2.Controls.Add(Me.ComboBox_bx_re)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label_bx_hrjz)
        Me.FlowLayoutPanel2.Controls.Add(Me.ComboBox_bx_hrjz)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label_bx_xu)
        Me.FlowLayoutPanel2.Controls.Add(Me.ComboBox_bx_xu)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label_bx_shi)
        Me.FlowLayoutPanel2.Controls.Add(Me.ComboBox_bx_shi)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label_bx_xushijz)
        Me.FlowLayoutPanel2.Controls.Add(Me.ComboBox_bx_xsjz)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(13, 16)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(1195, 40)
        Me.FlowLayoutPanel2.TabIndex = 17
        '
        'Label_bx_han
        '
        Me.Label_bx_han.AutoSize = True
        Me.Label_bx_han.Location = New System.Drawing.Point(4, 8)
        Me.Label_bx_han.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bx_han.Name = "Label_bx_han"
        Me.Label_bx_han.Size = New System.Drawing.Size(22, 15)
        Me.Label_bx_han.TabIndex = 10
        Me.Label_bx_han.Text = "寒"
        '
        'ComboBox_bx_han
        '
        Me.ComboBox_bx_han.FormattingEnabled = True
        Me.ComboBox_bx_han.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_han.Location = New System.Drawing.Point(34, 4)
        Me.ComboBox_bx_han.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bx_han.Name = "ComboBox_bx_han"
        Me.ComboBox_bx_han.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bx_han.TabIndex = 5
        '
        'Label_bx_re
        '
        Me.Label_bx_re.AutoSize = True
        Me.Label_bx_re.Location = New System.Drawing.Point(121, 8)
        Me.Label_bx_re.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bx_re.Name = "Label_bx_re"
        Me.Label_bx_re.Size = New System.Drawing.Size(22, 15)
        Me.Label_bx_re.TabIndex = 11
        Me.Label_bx_re.Text = "热"
        '
        'ComboBox_bx_re
        '
        Me.ComboBox_bx_re.FormattingEnabled = True
        Me.ComboBox_bx_re.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_re.Location = New System.Drawing.Point(151, 4)
        Me.ComboBox_bx_re.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bx_re.Name = "ComboBox_bx_re"
        Me.ComboBox_bx_re.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bx_re.TabIndex = 6
        '
        'Label_bx_hrjz
        '
        Me.Label_bx_hrjz.AutoSize = True
        Me.Label_bx_hrjz.Location = New System.Drawing.Point(238, 8)
        Me.Label_bx_hrjz.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bx_hrjz.Name = "Label_bx_hrjz"
        Me.Label_bx_hrjz.Size = New System.Drawing.Size(67, 15)
        Me.Label_bx_hrjz.TabIndex = 15
        Me.Label_bx_hrjz.Text = "寒热夹杂"
        '
        'ComboBox_bx_hrjz
        '
        Me.ComboBox_bx_hrjz.FormattingEnabled = True
        Me.ComboBox_bx_hrjz.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_hrjz.Location = New System.Drawing.Point(313, 4)
        Me.ComboBox_bx_hrjz.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bx_hrjz.Name = "ComboBox_bx_hrjz"
        Me.ComboBox_bx_hrjz.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bx_hrjz.TabIndex = 14
        '
        'Label_bx_xu
        '
        Me.Label_bx_xu.AutoSize = True
        Me.Label_bx_xu.Location = New System.Drawing.Point(400, 8)
        Me.Label_bx_xu.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bx_xu.Name = "Label_bx_xu"
        Me.Label_bx_xu.Size = New System.Drawing.Size(30, 15)
        Me.Label_bx_xu.TabIndex = 12
        Me.Label_bx_xu.Text = "虚 "
        '
        'ComboBox_bx_xu
        '
        Me.ComboBox_bx_xu.FormattingEnabled = True
        Me.ComboBox_bx_xu.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_xu.Location = New System.Drawing.Point(438, 4)
        Me.ComboBox_bx_xu.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bx_xu.Name = "ComboBox_bx_xu"
        Me.ComboBox_bx_xu.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bx_xu.TabIndex = 9
        '
        'Label_bx_shi
        '
        Me.Label_bx_shi.AutoSize = True
        Me.Label_bx_shi.Location = New System.Drawing.Point(525, 8)
        Me.Label_bx_shi.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bx_shi.Name = "Label_bx_shi"
        Me.Label_bx_shi.Size = New System.Drawing.Size(30, 15)
        Me.Label_bx_shi.TabIndex = 13
        Me.Label_bx_shi.Text = "实 "
        '
        'ComboBox_bx_shi
        '
        Me.ComboBox_bx_shi.FormattingEnabled = True
        Me.ComboBox_bx_shi.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_shi.Location = New System.Drawing.Point(563, 4)
        Me.ComboBox_bx_shi.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bx_shi.Name = "ComboBox_bx_shi"
        Me.ComboBox_bx_shi.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bx_shi.TabIndex = 7
        '
        'Label_bx_xushijz
        '
        Me.Label_bx_xushijz.AutoSize = True
        Me.Label_bx_xushijz.Location = New System.Drawing.Point(650, 8)
        Me.Label_bx_xushijz.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bx_xushijz.Name = "Label_bx_xushijz"
        Me.Label_bx_xushijz.Size = New System.Drawing.Size(67, 15)
        Me.Label_bx_xushijz.TabIndex = 16
        Me.Label_bx_xushijz.Text = "虚实夹杂"
        '
        'ComboBox_bx_xsjz
        '
        Me.ComboBox_bx_xsjz.FormattingEnabled = True
        Me.ComboBox_bx_xsjz.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_bx_xsjz.Location = New System.Drawing.Point(725, 4)
        Me.ComboBox_bx_xsjz.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_bx_xsjz.Name = "ComboBox_bx_xsjz"
        Me.ComboBox_bx_xsjz.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_bx_xsjz.TabIndex = 8
        '
        'GroupBox_biaoli
        '
        Me.GroupBox_biaoli.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox_biaoli.Controls.Add(Me.Label207)
        Me.GroupBox_biaoli.Location = New System.Drawing.Point(8, 25)
        Me.GroupBox_biaoli.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_biaoli.Name = "GroupBox_biaoli"
        Me.GroupBox_biaoli.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_biaoli.Size = New System.Drawing.Size(1212, 69)
        Me.GroupBox_biaoli.TabIndex = 36
        Me.GroupBox_biaoli.TabStop = False
        Me.GroupBox_biaoli.Text = "表里"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label_biaozheng)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_biaozheng)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label_lizheng)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_lizheng)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label_bbblz)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_banbiaobanlizheng)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(8, 21)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1185, 42)
        Me.FlowLayoutPanel1.TabIndex = 9
        '
        'Label_biaozheng
        '
        Me.Label_biaozheng.AutoSize = True
        Me.Label_biaozheng.Location = New System.Drawing.Point(4, 8)
        Me.Label_biaozheng.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_biaozheng.Name = "Label_biaozheng"
        Me.Label_biaozheng.Size = New System.Drawing.Size(22, 15)
        Me.Label_biaozheng.TabIndex = 3
        Me.Label_biaozheng.Text = "表"
        '
        'ComboBox_biaozheng
        '
        Me.ComboBox_biaozheng.FormattingEnabled = True
        Me.ComboBox_biaozheng.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_biaozheng.Location = New System.Drawing.Point(34, 4)
        Me.ComboBox_biaozheng.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_biaozheng.Name = "ComboBox_biaozheng"
        Me.ComboBox_biaozheng.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_biaozheng.TabIndex = 2
        '
        'Label_lizheng
        '
        Me.Label_lizheng.AutoSize = True
        Me.Label_lizheng.Location = New System.Drawing.Point(121, 8)
        Me.Label_lizheng.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_lizheng.Name = "Label_lizheng"
        Me.Label_lizheng.Size = New System.Drawing.Size(22, 15)
        Me.Label_lizheng.TabIndex = 7
        Me.Label_lizheng.Text = "里"
        '
        'ComboBox_lizheng
        '
        Me.ComboBox_lizheng.FormattingEnabled = True
        Me.ComboBox_lizheng.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_lizheng.Location = New System.Drawing.Point(151, 4)
        Me.ComboBox_lizheng.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_lizheng.Name = "ComboBox_lizheng"
        Me.ComboBox_lizheng.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_lizheng.TabIndex = 4
        '
        'Label_bbblz
        '
        Me.Label_bbblz.AutoSize = True
        Me.Label_bbblz.Location = New System.Drawing.Point(238, 8)
        Me.Label_bbblz.Margin = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.Label_bbblz.Name = "Label_bbblz"
        Me.Label_bbblz.Size = New System.Drawing.Size(67, 15)
        Me.Label_bbblz.TabIndex = 8
        Me.Label_bbblz.Text = "半表半里"
        '
        'ComboBox_banbiaobanlizheng
        '
        Me.ComboBox_banbiaobanlizheng.FormattingEnabled = True
        Me.ComboBox_banbiaobanlizheng.Items.AddRange(New Object() {"no", "yes"})
        Me.ComboBox_banbiaobanlizheng.Location = New System.Drawing.Point(313, 4)
        Me.ComboBox_banbiaobanlizheng.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_banbiaobanlizheng.Name = "ComboBox_banbiaobanlizheng"
        Me.ComboBox_banbiaobanlizheng.Size = New System.Drawing.Size(79, 23)
        Me.ComboBox_banbiaobanlizheng.TabIndex = 6
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(399, 21)
        Me.Label207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(0, 15)
        Me.Label207.TabIndex = 5
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(485, 32)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(108, 40)
        Me.Button5.TabIndex = 78
        Me.Button5.Text = "无中药症状"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'HerbManagementForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1220, 852)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "zyaosj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "中药管理"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox_xu.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        Me.GroupBox_by.ResumeLayout(False)
        Me.GroupBox_by.PerformLayout()
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel4.PerformLayout()
        Me.GroupBox_bw.ResumeLayout(False)
        Me.GroupBox_bw.PerformLayout()
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel5.PerformLayout()
        Me.GroupBox_bingxing.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.GroupBox_biaoli.ResumeLayout(False)
        Me.GroupBox_biaoli.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
