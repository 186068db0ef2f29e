Partial Class DiagnosisForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印处方ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印病历ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.姓名ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.性别ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.年龄ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripComboBox3 = New System.Windows.Forms.ToolStripComboBox()
        Me.民族ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox()
        Me.居住地地址ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.婚否ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox5 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox6 = New System.Windows.Forms.ToolStripComboBox()
        Me.身份证号ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox_yegms = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_GQBS = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_bszz = New System.Windows.Forms.TextBox()
        Me.ComboBox_xzbszz = New System.Windows.Forms.ComboBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox_xyjbmc = New System.Windows.Forms.ComboBox()
        Me.ComboBox_xyjbfk = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox_ZLXG = New System.Windows.Forms.ComboBox()
        Me.ComboBox_ZLFF = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox_ZQZD = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox_ZLDD = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FBZZ = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBox_FBYY = New System.Windows.Forms.ComboBox()
        Me.ComboBox_hzzyzz = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ZyzzsjTextBox = New System.Windows.Forms.TextBox()
        Me.ComboBox_zztd = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox_MAIWEI1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_MAIL1 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBox_MAIYLWL1 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBox_MAIX11 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboBox_MAIX12 = New System.Windows.Forms.ComboBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox_zsmaiwei = New System.Windows.Forms.ComboBox()
        Me.ComboBox_xs = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBox_ysmx = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBox_ysmail = New System.Windows.Forms.ComboBox()
        Me.ComboBox_ysmx1 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox_MAIWEI = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBox_MAIYLWL = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBox_MAIX1 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ComboBox_MAIL = New System.Windows.Forms.ComboBox()
        Me.ComboBox_MAIX2 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ComboBox_setai = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.ComboBox_ses = New System.Windows.Forms.ComboBox()
        Me.ComboBox_sesfb = New System.Windows.Forms.ComboBox()
        Me.ComboBox_SEXING = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ComboBox_SEXTAI = New System.Windows.Forms.ComboBox()
        Me.ComboBox_stfb = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.ComboBox_SEYJWJ = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_zyjbbc = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.WesternDiseaseListBox = New System.Windows.Forms.ListBox()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxxjb = New System.Windows.Forms.ComboBox()
        Me.Button_qrjb = New System.Windows.Forms.Button()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBox3 = New System.Windows.Forms.CheckedListBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ListBox_XYJBSSXT = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.FlowLayoutPanel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MenuStrip1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1300, 676)
        Me.SplitContainer1.SplitterDistance = 128
        Me.SplitContainer1.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存ToolStripMenuItem, Me.打印ToolStripMenuItem, Me.姓名ToolStripMenuItem, Me.ToolStripComboBox1, Me.性别ToolStripMenuItem, Me.ToolStripComboBox2, Me.年龄ToolStripMenuItem, Me.ToolStripTextBox1, Me.ToolStripComboBox3, Me.民族ToolStripMenuItem, Me.ToolStripComboBox4, Me.婚否ToolStripMenuItem, Me.ToolStripComboBox5, Me.居住地地址ToolStripMenuItem, Me.ToolStripComboBox6, Me.身份证号ToolStripMenuItem, Me.ToolStripTextBox2})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1168, 29)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label18)
        Me.FlowLayoutPanel1.Controls.Add(Me.TextBox_yegms)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.TextBox_GQBS)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox1)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 27)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1108, 646)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "病人一般情况"
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Enabled = False
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(44, 25)
        Me.保存ToolStripMenuItem.Text = "保存"
        '
        '打印ToolStripMenuItem
        '
        Me.打印ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打印处方ToolStripMenuItem, Me.打印病历ToolStripMenuItem})
        Me.打印ToolStripMenuItem.Name = "打印ToolStripMenuItem"
        Me.打印ToolStripMenuItem.Size = New System.Drawing.Size(44, 25)
        Me.打印ToolStripMenuItem.Text = "打印"
        '
        '打印处方ToolStripMenuItem
        '
        Me.打印处方ToolStripMenuItem.Name = "打印处方ToolStripMenuItem"
        Me.打印处方ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.打印处方ToolStripMenuItem.Text = "打印处方"
        '
        '打印病历ToolStripMenuItem
        '
        Me.打印病历ToolStripMenuItem.Name = "打印病历ToolStripMenuItem"
        Me.打印病历ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.打印病历ToolStripMenuItem.Text = "打印病历"
        '
        '姓名ToolStripMenuItem
        '
        Me.姓名ToolStripMenuItem.Name = "姓名ToolStripMenuItem"
        Me.姓名ToolStripMenuItem.Size = New System.Drawing.Size(44, 25)
        Me.姓名ToolStripMenuItem.Text = "姓名"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(75, 25)
        '
        '性别ToolStripMenuItem
        '
        Me.性别ToolStripMenuItem.Name = "性别ToolStripMenuItem"
        Me.性别ToolStripMenuItem.Size = New System.Drawing.Size(44, 25)
        Me.性别ToolStripMenuItem.Text = "性别"
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(75, 25)
        '
        '年龄ToolStripMenuItem
        '
        Me.年龄ToolStripMenuItem.Name = "年龄ToolStripMenuItem"
        Me.年龄ToolStripMenuItem.Size = New System.Drawing.Size(44, 25)
        Me.年龄ToolStripMenuItem.Text = "年龄"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(40, 25)
        '
        'ToolStripComboBox3
        '
        Me.ToolStripComboBox3.Items.AddRange(New Object() {"岁", "月", "天"})
        Me.ToolStripComboBox3.Name = "ToolStripComboBox3"
        Me.ToolStripComboBox3.Size = New System.Drawing.Size(75, 25)
        '
        '民族ToolStripMenuItem
        '
        Me.民族ToolStripMenuItem.Name = "民族ToolStripMenuItem"
        Me.民族ToolStripMenuItem.Size = New System.Drawing.Size(44, 25)
        Me.民族ToolStripMenuItem.Text = "民族"
        '
        'ToolStripComboBox4
        '
        Me.ToolStripComboBox4.Name = "ToolStripComboBox4"
        Me.ToolStripComboBox4.Size = New System.Drawing.Size(121, 25)
        '
        '居住地地址ToolStripMenuItem
        '
        Me.居住地地址ToolStripMenuItem.Name = "居住地地址ToolStripMenuItem"
        Me.居住地地址ToolStripMenuItem.Size = New System.Drawing.Size(80, 25)
        Me.居住地地址ToolStripMenuItem.Text = "居住地地址"
        '
        '婚否ToolStripMenuItem
        '
        Me.婚否ToolStripMenuItem.Name = "婚否ToolStripMenuItem"
        Me.婚否ToolStripMenuItem.Size = New System.Drawing.Size(44, 25)
        Me.婚否ToolStripMenuItem.Text = "婚否"
        '
        'ToolStripComboBox5
        '
        Me.ToolStripComboBox5.Name = "ToolStripComboBox5"
        Me.ToolStripComboBox5.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripComboBox6
        '
        Me.ToolStripComboBox6.Name = "ToolStripComboBox6"
        Me.ToolStripComboBox6.Size = New System.Drawing.Size(120, 25)
        '
        '身份证号ToolStripMenuItem
        '
        Me.身份证号ToolStripMenuItem.Name = "身份证号ToolStripMenuItem"
        Me.身份证号ToolStripMenuItem.Size = New System.Drawing.Size(68, 25)
        Me.身份证号ToolStripMenuItem.Text = "身份证号"
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(100, 25)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(87, 5)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 258
        Me.Label18.Text = "过敏史"
        '
        'TextBox_yegms
        '
        Me.TextBox_yegms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_yegms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_yegms.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_yegms.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_yegms.Location = New System.Drawing.Point(136, 4)
        Me.TextBox_yegms.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_yegms.Multiline = True
        Me.TextBox_yegms.Name = "TextBox_yegms"
        Me.TextBox_yegms.Size = New System.Drawing.Size(958, 28)
        Me.TextBox_yegms.TabIndex = 257
        Me.TextBox_yegms.Text = "未发现"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(4, 41)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 260
        Me.Label5.Text = "过去病史"
        '
        'TextBox_GQBS
        '
        Me.TextBox_GQBS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_GQBS.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_GQBS.Location = New System.Drawing.Point(65, 40)
        Me.TextBox_GQBS.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_GQBS.Multiline = True
        Me.TextBox_GQBS.Name = "TextBox_GQBS"
        Me.TextBox_GQBS.Size = New System.Drawing.Size(1029, 31)
        Me.TextBox_GQBS.TabIndex = 259
        Me.TextBox_GQBS.Text = "无"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Controls.Add(Me.GroupBox8)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox_bszz)
        Me.GroupBox1.Controls.Add(Me.ComboBox_xzbszz)
        Me.GroupBox1.Controls.Add(Me.TabControl2)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.ComboBox_ZLXG)
        Me.GroupBox1.Controls.Add(Me.ComboBox_ZLFF)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.ComboBox_ZQZD)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ComboBox_ZLDD)
        Me.GroupBox1.Controls.Add(Me.ComboBox_FBZZ)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.ComboBox_FBYY)
        Me.GroupBox1.Controls.Add(Me.ComboBox_hzzyzz)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.ComboBox15)
        Me.GroupBox1.Controls.Add(Me.ZyzzsjTextBox)
        Me.GroupBox1.Controls.Add(Me.ComboBox_zztd)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 78)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1091, 466)
        Me.GroupBox1.TabIndex = 261
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "发病过程："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(12, 105)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 273
        Me.Label22.Text = "主要病症"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 272
        Me.Label2.Text = "伴随"
        '
        'TextBox_bszz
        '
        Me.TextBox_bszz.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox_bszz.Location = New System.Drawing.Point(199, 127)
        Me.TextBox_bszz.Name = "TextBox_bszz"
        Me.TextBox_bszz.Size = New System.Drawing.Size(244, 21)
        Me.TextBox_bszz.TabIndex = 262
        '
        'ComboBox_xzbszz
        '
        Me.ComboBox_xzbszz.DropDownWidth = 160
        Me.ComboBox_xzbszz.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ComboBox_xzbszz.FormattingEnabled = True
        Me.ComboBox_xzbszz.Location = New System.Drawing.Point(43, 127)
        Me.ComboBox_xzbszz.MaxDropDownItems = 36
        Me.ComboBox_xzbszz.Name = "ComboBox_xzbszz"
        Me.ComboBox_xzbszz.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox_xzbszz.Sorted = True
        Me.ComboBox_xzbszz.TabIndex = 261
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.HotTrack = True
        Me.TabControl2.Location = New System.Drawing.Point(448, 9)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(375, 133)
        Me.TabControl2.TabIndex = 264
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.FlowLayoutPanel2)
        Me.TabPage4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(367, 107)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "症状查找"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 223)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(408, 2)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "疾病症状"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel2.Controls.Add(Me.Button6)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button7)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button9)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button10)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button28)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button13)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button14)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button15)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button16)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button17)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button18)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button19)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button20)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button21)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button22)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button23)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button24)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button25)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button26)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button27)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button29)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button30)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button31)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button32)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button33)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button34)
        Me.FlowLayoutPanel2.Controls.Add(Me.TextBox2)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label53)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(4, 4)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(1)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(359, 96)
        Me.FlowLayoutPanel2.TabIndex = 196
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button9.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button28.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button13.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button14.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button15.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button16.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button17.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button18.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button18.Location = New System.Drawing.Point(323, 3)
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
        Me.Button19.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button19.Location = New System.Drawing.Point(3, 35)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(26, 26)
        Me.Button19.TabIndex = 10
        Me.Button19.Text = "L"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button20.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button20.Location = New System.Drawing.Point(35, 35)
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
        Me.Button21.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button21.Location = New System.Drawing.Point(67, 35)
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
        Me.Button22.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button22.Location = New System.Drawing.Point(99, 35)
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
        Me.Button23.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button23.Location = New System.Drawing.Point(131, 35)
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
        Me.Button24.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button24.Location = New System.Drawing.Point(163, 35)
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
        Me.Button25.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button25.Location = New System.Drawing.Point(195, 35)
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
        Me.Button26.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button26.Location = New System.Drawing.Point(227, 35)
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
        Me.Button27.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button27.Location = New System.Drawing.Point(259, 35)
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
        Me.Button29.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button29.Location = New System.Drawing.Point(291, 35)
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
        Me.Button30.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button30.Location = New System.Drawing.Point(323, 35)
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
        Me.Button31.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button31.Location = New System.Drawing.Point(3, 67)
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
        Me.Button32.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button32.Location = New System.Drawing.Point(35, 67)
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
        Me.Button33.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button33.Location = New System.Drawing.Point(67, 67)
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
        Me.Button34.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button34.Location = New System.Drawing.Point(99, 67)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(26, 26)
        Me.Button34.TabIndex = 25
        Me.Button34.Text = "Z"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(131, 67)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(145, 21)
        Me.TextBox2.TabIndex = 26
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label53.Location = New System.Drawing.Point(285, 72)
        Me.Label53.Margin = New System.Windows.Forms.Padding(6, 8, 3, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(53, 12)
        Me.Label53.TabIndex = 27
        Me.Label53.Text = "症状输入"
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
        Me.TabPage5.Size = New System.Drawing.Size(367, 107)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "西医疾病"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(153, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 184
        Me.Label6.Text = "0"
        '
        'ComboBox_xyjbmc
        '
        Me.ComboBox_xyjbmc.FormattingEnabled = True
        Me.ComboBox_xyjbmc.Location = New System.Drawing.Point(139, 47)
        Me.ComboBox_xyjbmc.MaxDropDownItems = 36
        Me.ComboBox_xyjbmc.Name = "ComboBox_xyjbmc"
        Me.ComboBox_xyjbmc.Size = New System.Drawing.Size(222, 20)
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
        Me.TextBox1.Size = New System.Drawing.Size(107, 21)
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
        Me.Label19.Location = New System.Drawing.Point(233, 76)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 271
        Me.Label19.Text = "治疗"
        '
        'ComboBox_ZLXG
        '
        Me.ComboBox_ZLXG.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ZLXG.FormattingEnabled = True
        Me.ComboBox_ZLXG.Items.AddRange(New Object() {"", "无缓解", "缓解"})
        Me.ComboBox_ZLXG.Location = New System.Drawing.Point(270, 70)
        Me.ComboBox_ZLXG.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZLXG.Name = "ComboBox_ZLXG"
        Me.ComboBox_ZLXG.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_ZLXG.TabIndex = 256
        '
        'ComboBox_ZLFF
        '
        Me.ComboBox_ZLFF.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ZLFF.FormattingEnabled = True
        Me.ComboBox_ZLFF.Location = New System.Drawing.Point(43, 73)
        Me.ComboBox_ZLFF.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZLFF.Name = "ComboBox_ZLFF"
        Me.ComboBox_ZLFF.Size = New System.Drawing.Size(165, 20)
        Me.ComboBox_ZLFF.TabIndex = 255
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(22, 78)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 270
        Me.Label13.Text = "予"
        '
        'ComboBox_ZQZD
        '
        Me.ComboBox_ZQZD.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ZQZD.FormattingEnabled = True
        Me.ComboBox_ZQZD.Location = New System.Drawing.Point(270, 44)
        Me.ComboBox_ZQZD.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZQZD.Name = "ComboBox_ZQZD"
        Me.ComboBox_ZQZD.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_ZQZD.TabIndex = 254
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(233, 47)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 269
        Me.Label12.Text = "诊为"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 52)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 268
        Me.Label11.Text = "经"
        '
        'ComboBox_ZLDD
        '
        Me.ComboBox_ZLDD.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_ZLDD.FormattingEnabled = True
        Me.ComboBox_ZLDD.Location = New System.Drawing.Point(43, 47)
        Me.ComboBox_ZLDD.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZLDD.Name = "ComboBox_ZLDD"
        Me.ComboBox_ZLDD.Size = New System.Drawing.Size(165, 20)
        Me.ComboBox_ZLDD.TabIndex = 253
        '
        'ComboBox_FBZZ
        '
        Me.ComboBox_FBZZ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FBZZ.FormattingEnabled = True
        Me.ComboBox_FBZZ.Location = New System.Drawing.Point(270, 18)
        Me.ComboBox_FBZZ.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_FBZZ.Name = "ComboBox_FBZZ"
        Me.ComboBox_FBZZ.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_FBZZ.TabIndex = 252
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(216, 23)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 266
        Me.Label7.Text = "后"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(241, 23)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 267
        Me.Label9.Text = "出现"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(18, 23)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 265
        Me.Label23.Text = "因"
        '
        'ComboBox_FBYY
        '
        Me.ComboBox_FBYY.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_FBYY.FormattingEnabled = True
        Me.ComboBox_FBYY.Items.AddRange(New Object() {"感寒", "劳累", "饮食不慎", "情志不遂", "久居湿地"})
        Me.ComboBox_FBYY.Location = New System.Drawing.Point(43, 20)
        Me.ComboBox_FBYY.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_FBYY.Name = "ComboBox_FBYY"
        Me.ComboBox_FBYY.Size = New System.Drawing.Size(165, 20)
        Me.ComboBox_FBYY.TabIndex = 251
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
        Me.ComboBox_hzzyzz.Location = New System.Drawing.Point(71, 100)
        Me.ComboBox_hzzyzz.MaxDropDownItems = 32
        Me.ComboBox_hzzyzz.Name = "ComboBox_hzzyzz"
        Me.ComboBox_hzzyzz.Size = New System.Drawing.Size(137, 20)
        Me.ComboBox_hzzyzz.Sorted = True
        Me.ComboBox_hzzyzz.TabIndex = 257
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label24.Location = New System.Drawing.Point(302, 114)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(0, 12)
        Me.Label24.TabIndex = 263
        '
        'ComboBox15
        '
        Me.ComboBox15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.ComboBox15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"小时", "天", "周", "月", "年"})
        Me.ComboBox15.Location = New System.Drawing.Point(401, 100)
        Me.ComboBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(42, 20)
        Me.ComboBox15.TabIndex = 260
        Me.ComboBox15.Text = "天"
        '
        'ZyzzsjTextBox
        '
        Me.ZyzzsjTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.ZyzzsjTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZyzzsjTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ZyzzsjTextBox.Location = New System.Drawing.Point(359, 99)
        Me.ZyzzsjTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ZyzzsjTextBox.Name = "ZyzzsjTextBox"
        Me.ZyzzsjTextBox.Size = New System.Drawing.Size(35, 21)
        Me.ZyzzsjTextBox.TabIndex = 259
        '
        'ComboBox_zztd
        '
        Me.ComboBox_zztd.DropDownWidth = 214
        Me.ComboBox_zztd.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ComboBox_zztd.FormattingEnabled = True
        Me.ComboBox_zztd.Location = New System.Drawing.Point(214, 100)
        Me.ComboBox_zztd.MaxDropDownItems = 32
        Me.ComboBox_zztd.Name = "ComboBox_zztd"
        Me.ComboBox_zztd.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox_zztd.Sorted = True
        Me.ComboBox_zztd.TabIndex = 258
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.TabControl3)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(836, 18)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(255, 353)
        Me.GroupBox3.TabIndex = 274
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "舌象脉象"
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage3)
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.Location = New System.Drawing.Point(13, 13)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(256, 330)
        Me.TabControl3.TabIndex = 140
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.ComboBox_MAIWEI1)
        Me.TabPage3.Controls.Add(Me.ComboBox_setai)
        Me.TabPage3.Controls.Add(Me.ComboBox_MAIL1)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.ComboBox_ses)
        Me.TabPage3.Controls.Add(Me.ComboBox_MAIYLWL1)
        Me.TabPage3.Controls.Add(Me.ComboBox_sesfb)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.ComboBox_SEXING)
        Me.TabPage3.Controls.Add(Me.ComboBox_MAIX11)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.ComboBox_SEXTAI)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.ComboBox_stfb)
        Me.TabPage3.Controls.Add(Me.ComboBox_MAIX12)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.ComboBox_SEYJWJ)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(248, 304)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "简单脉象"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(7, 3)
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
        Me.ComboBox_MAIWEI1.Location = New System.Drawing.Point(44, 0)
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
        Me.ComboBox_MAIL1.Location = New System.Drawing.Point(44, 81)
        Me.ComboBox_MAIL1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIL1.Name = "ComboBox_MAIL1"
        Me.ComboBox_MAIL1.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_MAIL1.TabIndex = 36
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(11, 111)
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
        Me.ComboBox_MAIYLWL1.Location = New System.Drawing.Point(78, 108)
        Me.ComboBox_MAIYLWL1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIYLWL1.Name = "ComboBox_MAIYLWL1"
        Me.ComboBox_MAIYLWL1.Size = New System.Drawing.Size(126, 20)
        Me.ComboBox_MAIYLWL1.TabIndex = 37
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(7, 84)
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
        Me.ComboBox_MAIX11.Items.AddRange(New Object() {"", "滑", "涩", "洪", "紧", "缓", "弦", "濡", "细", "伏", "促", "结", "代"})
        Me.ComboBox_MAIX11.Location = New System.Drawing.Point(44, 25)
        Me.ComboBox_MAIX11.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIX11.Name = "ComboBox_MAIX11"
        Me.ComboBox_MAIX11.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_MAIX11.TabIndex = 34
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(7, 30)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 12)
        Me.Label29.TabIndex = 113
        Me.Label29.Text = "脉形1"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(7, 57)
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
        Me.ComboBox_MAIX12.Location = New System.Drawing.Point(44, 53)
        Me.ComboBox_MAIX12.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_MAIX12.Name = "ComboBox_MAIX12"
        Me.ComboBox_MAIX12.Size = New System.Drawing.Size(160, 20)
        Me.ComboBox_MAIX12.TabIndex = 35
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.Panel2)
        Me.TabPage6.Controls.Add(Me.Panel1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(248, 304)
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
        Me.Panel2.Size = New System.Drawing.Size(231, 147)
        Me.Panel2.TabIndex = 112
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(9, 29)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 146
        Me.Label31.Text = "脉位"
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(189, 127)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox16.TabIndex = 145
        Me.CheckBox16.Text = "尺"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(156, 127)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox17.TabIndex = 144
        Me.CheckBox17.Text = "关"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(122, 126)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox18.TabIndex = 143
        Me.CheckBox18.Text = "寸"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(189, 104)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox19.TabIndex = 142
        Me.CheckBox19.Text = "尺"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(156, 104)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox20.TabIndex = 141
        Me.CheckBox20.Text = "关"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(122, 103)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox21.TabIndex = 140
        Me.CheckBox21.Text = "寸"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(189, 80)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox22.TabIndex = 139
        Me.CheckBox22.Text = "尺"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(156, 80)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox23.TabIndex = 138
        Me.CheckBox23.Text = "关"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(122, 79)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox24.TabIndex = 137
        Me.CheckBox24.Text = "寸"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(189, 53)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox25.TabIndex = 136
        Me.CheckBox25.Text = "尺"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(156, 53)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox26.TabIndex = 135
        Me.CheckBox26.Text = "关"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(122, 52)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox27.TabIndex = 134
        Me.CheckBox27.Text = "寸"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(189, 28)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox28.TabIndex = 133
        Me.CheckBox28.Text = "尺"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(156, 28)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox29.TabIndex = 132
        Me.CheckBox29.Text = "关"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(122, 27)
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
        Me.ComboBox_zsmaiwei.Location = New System.Drawing.Point(63, 26)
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
        Me.ComboBox_xs.Location = New System.Drawing.Point(63, 122)
        Me.ComboBox_xs.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_xs.Name = "ComboBox_xs"
        Me.ComboBox_xs.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_xs.TabIndex = 42
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 54)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(35, 12)
        Me.Label33.TabIndex = 129
        Me.Label33.Text = "脉形1"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 125)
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
        Me.ComboBox_ysmx.Location = New System.Drawing.Point(63, 50)
        Me.ComboBox_ysmx.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ysmx.Name = "ComboBox_ysmx"
        Me.ComboBox_ysmx.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox_ysmx.TabIndex = 39
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 102)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 12)
        Me.Label37.TabIndex = 127
        Me.Label37.Text = "脉率"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 80)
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
        Me.ComboBox_ysmail.Location = New System.Drawing.Point(63, 99)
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
        Me.ComboBox_ysmx1.Location = New System.Drawing.Point(63, 76)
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
        Me.Panel1.Location = New System.Drawing.Point(6, 156)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(231, 144)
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
        Me.Label46.Location = New System.Drawing.Point(7, 150)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 12)
        Me.Label46.TabIndex = 93
        Me.Label46.Text = "舌苔"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(7, 175)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 88
        Me.Label47.Text = "舌色"
        '
        'ComboBox_setai
        '
        Me.ComboBox_setai.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_setai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_setai.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_setai.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_setai.FormattingEnabled = True
        Me.ComboBox_setai.Items.AddRange(New Object() {"", "薄白润", "薄白腻", "薄白欠润", "薄白干", "白厚干燥", "白厚糙裂", "白厚腻", "白腐", "白厚腻滑", "白厚腻干", "白腻灰黑", "白如积粉", "白霉苔", "白如雪花", "黄白夹杂", "淡黄厚", "薄黄干", "薄黄腻", "黄厚腻", "黄滑", "黄厚干燥", "焦黄", "灰黄", "灰滑", "灰黑薄润", "灰黑厚腻", "灰黑厚滑", "黑滑腻", "灰黑燥", "黑干燥", "花剥", "类剥", "少苔", "无苔"})
        Me.ComboBox_setai.Location = New System.Drawing.Point(40, 145)
        Me.ComboBox_setai.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox_setai.MaxDropDownItems = 31
        Me.ComboBox_setai.Name = "ComboBox_setai"
        Me.ComboBox_setai.Size = New System.Drawing.Size(109, 20)
        Me.ComboBox_setai.TabIndex = 26
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(7, 199)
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
        Me.ComboBox_ses.Items.AddRange(New Object() {"淡白", "淡红", "红", "绛", "淡紫", "绛紫", "青紫", "青", "瘀斑(点)"})
        Me.ComboBox_ses.Location = New System.Drawing.Point(40, 169)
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
        Me.ComboBox_sesfb.Location = New System.Drawing.Point(161, 169)
        Me.ComboBox_sesfb.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox_sesfb.Name = "ComboBox_sesfb"
        Me.ComboBox_sesfb.Size = New System.Drawing.Size(73, 20)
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
        Me.ComboBox_SEXING.Location = New System.Drawing.Point(39, 196)
        Me.ComboBox_SEXING.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_SEXING.Name = "ComboBox_SEXING"
        Me.ComboBox_SEXING.Size = New System.Drawing.Size(110, 20)
        Me.ComboBox_SEXING.TabIndex = 30
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(7, 226)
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
        Me.ComboBox_SEXTAI.Location = New System.Drawing.Point(39, 224)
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
        Me.ComboBox_stfb.Location = New System.Drawing.Point(159, 145)
        Me.ComboBox_stfb.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox_stfb.Name = "ComboBox_stfb"
        Me.ComboBox_stfb.Size = New System.Drawing.Size(75, 20)
        Me.ComboBox_stfb.TabIndex = 27
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(7, 253)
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
        Me.ComboBox_SEYJWJ.Location = New System.Drawing.Point(39, 249)
        Me.ComboBox_SEYJWJ.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_SEYJWJ.Name = "ComboBox_SEYJWJ"
        Me.ComboBox_SEYJWJ.Size = New System.Drawing.Size(110, 20)
        Me.ComboBox_SEYJWJ.TabIndex = 32
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.BackColor = System.Drawing.Color.Silver
        Me.GroupBox8.Controls.Add(Me.ComboBox_zyjbbc)
        Me.GroupBox8.Controls.Add(Me.Label52)
        Me.GroupBox8.Controls.Add(Me.ListBox4)
        Me.GroupBox8.Controls.Add(Me.WesternDiseaseListBox)
        Me.GroupBox8.Controls.Add(Me.RichTextBox3)
        Me.GroupBox8.Controls.Add(Me.Label65)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox8.Location = New System.Drawing.Point(3, 148)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(825, 121)
        Me.GroupBox8.TabIndex = 275
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "可能存在以下中医病症中"
        '
        'ComboBox_zyjbbc
        '
        Me.ComboBox_zyjbbc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_zyjbbc.FormattingEnabled = True
        Me.ComboBox_zyjbbc.Location = New System.Drawing.Point(69, 93)
        Me.ComboBox_zyjbbc.Name = "ComboBox_zyjbbc"
        Me.ComboBox_zyjbbc.Size = New System.Drawing.Size(338, 20)
        Me.ComboBox_zyjbbc.TabIndex = 49
        '
        'Label52
        '
        Me.Label52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(761, 96)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(0, 12)
        Me.Label52.TabIndex = 48
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.HorizontalScrollbar = True
        Me.ListBox4.ItemHeight = 12
        Me.ListBox4.Location = New System.Drawing.Point(4, 19)
        Me.ListBox4.Margin = New System.Windows.Forms.Padding(1)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(798, 40)
        Me.ListBox4.TabIndex = 41
        '
        'WesternDiseaseListBox
        '
        Me.WesternDiseaseListBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WesternDiseaseListBox.FormattingEnabled = True
        Me.WesternDiseaseListBox.ItemHeight = 12
        Me.WesternDiseaseListBox.Location = New System.Drawing.Point(502, 93)
        Me.WesternDiseaseListBox.Name = "WesternDiseaseListBox"
        Me.WesternDiseaseListBox.Size = New System.Drawing.Size(0, 16)
        Me.WesternDiseaseListBox.TabIndex = 46
        Me.WesternDiseaseListBox.Visible = False
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox3.Location = New System.Drawing.Point(5, 61)
        Me.RichTextBox3.Margin = New System.Windows.Forms.Padding(1)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(795, 19)
        Me.RichTextBox3.TabIndex = 27
        Me.RichTextBox3.Text = ""
        '
        'Label65
        '
        Me.Label65.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label65.Location = New System.Drawing.Point(4, 97)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(70, 12)
        Me.Label65.TabIndex = 40
        Me.Label65.Text = "中医疾病："
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.BackColor = System.Drawing.Color.Silver
        Me.GroupBox9.Controls.Add(Me.ComboBoxxjb)
        Me.GroupBox9.Controls.Add(Me.Button_qrjb)
        Me.GroupBox9.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox9.Controls.Add(Me.CheckedListBox3)
        Me.GroupBox9.Controls.Add(Me.Label60)
        Me.GroupBox9.Controls.Add(Me.Label64)
        Me.GroupBox9.Controls.Add(Me.ListBox_XYJBSSXT)
        Me.GroupBox9.Controls.Add(Me.ListBox3)
        Me.GroupBox9.Controls.Add(Me.RichTextBox2)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox9.Location = New System.Drawing.Point(7, 275)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(816, 189)
        Me.GroupBox9.TabIndex = 276
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "可能存在以下西医疾病"
        '
        'ComboBoxxjb
        '
        Me.ComboBoxxjb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxxjb.FormattingEnabled = True
        Me.ComboBoxxjb.Location = New System.Drawing.Point(75, 158)
        Me.ComboBoxxjb.Name = "ComboBoxxjb"
        Me.ComboBoxxjb.Size = New System.Drawing.Size(331, 20)
        Me.ComboBoxxjb.TabIndex = 164
        '
        'Button_qrjb
        '
        Me.Button_qrjb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_qrjb.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_qrjb.Location = New System.Drawing.Point(603, 158)
        Me.Button_qrjb.Margin = New System.Windows.Forms.Padding(6)
        Me.Button_qrjb.Name = "Button_qrjb"
        Me.Button_qrjb.Size = New System.Drawing.Size(181, 26)
        Me.Button_qrjb.TabIndex = 165
        Me.Button_qrjb.Text = "确认疾病"
        Me.Button_qrjb.UseVisualStyleBackColor = True
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.ColumnWidth = 795
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.HorizontalScrollbar = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(232, 116)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(567, 36)
        Me.CheckedListBox1.TabIndex = 162
        '
        'CheckedListBox3
        '
        Me.CheckedListBox3.CheckOnClick = True
        Me.CheckedListBox3.ColumnWidth = 360
        Me.CheckedListBox3.FormattingEnabled = True
        Me.CheckedListBox3.HorizontalScrollbar = True
        Me.CheckedListBox3.ImeMode = System.Windows.Forms.ImeMode.On
        Me.CheckedListBox3.IntegralHeight = False
        Me.CheckedListBox3.Location = New System.Drawing.Point(3, 117)
        Me.CheckedListBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckedListBox3.Name = "CheckedListBox3"
        Me.CheckedListBox3.ScrollAlwaysVisible = True
        Me.CheckedListBox3.Size = New System.Drawing.Size(219, 37)
        Me.CheckedListBox3.Sorted = True
        Me.CheckedListBox3.TabIndex = 159
        Me.CheckedListBox3.ThreeDCheckBoxes = True
        Me.CheckedListBox3.UseCompatibleTextRendering = True
        '
        'Label60
        '
        Me.Label60.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label60.Location = New System.Drawing.Point(7, 164)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(70, 12)
        Me.Label60.TabIndex = 40
        Me.Label60.Text = "西医疾病："
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(7, 101)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(53, 12)
        Me.Label64.TabIndex = 37
        Me.Label64.Text = "辅助检查"
        '
        'ListBox_XYJBSSXT
        '
        Me.ListBox_XYJBSSXT.FormattingEnabled = True
        Me.ListBox_XYJBSSXT.HorizontalScrollbar = True
        Me.ListBox_XYJBSSXT.ItemHeight = 12
        Me.ListBox_XYJBSSXT.Location = New System.Drawing.Point(5, 19)
        Me.ListBox_XYJBSSXT.Margin = New System.Windows.Forms.Padding(1)
        Me.ListBox_XYJBSSXT.Name = "ListBox_XYJBSSXT"
        Me.ListBox_XYJBSSXT.Size = New System.Drawing.Size(225, 40)
        Me.ListBox_XYJBSSXT.TabIndex = 32
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.HorizontalScrollbar = True
        Me.ListBox3.ItemHeight = 12
        Me.ListBox3.Location = New System.Drawing.Point(231, 19)
        Me.ListBox3.Margin = New System.Windows.Forms.Padding(1)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(565, 40)
        Me.ListBox3.TabIndex = 1
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox2.Location = New System.Drawing.Point(4, 63)
        Me.RichTextBox2.Margin = New System.Windows.Forms.Padding(1)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Size = New System.Drawing.Size(805, 33)
        Me.RichTextBox2.TabIndex = 31
        Me.RichTextBox2.Text = ""
        '
        'DiagnosisForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1300, 676)
        Me.Controls.Add(Me.SplitContainer1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "DiagnosisForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "xjm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
