Partial Class zybzxy
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(zybzxy))
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListBoxzyzx = New System.Windows.Forms.ListBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_fj = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.TextBox_zxzx = New System.Windows.Forms.TextBox()
        Me.TextBox1_zzzf = New System.Windows.Forms.TextBox()
        Me.ListBoxfyzc = New System.Windows.Forms.ListBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.ComboBox71 = New System.Windows.Forms.ComboBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxyl = New System.Windows.Forms.ComboBox()
        Me.Buttontjyw = New System.Windows.Forms.Button()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.ComboBox77 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxyf = New System.Windows.Forms.ComboBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.ComboBoxywxc = New System.Windows.Forms.ComboBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.RichTextBox_zyzc = New System.Windows.Forms.RichTextBox()
        Me.ComboBox_zyzfa = New System.Windows.Forms.ComboBox()
        Me.Buttonbczl = New System.Windows.Forms.Button()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.ListBox10 = New System.Windows.Forms.ListBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ListBoxyxzz = New System.Windows.Forms.ListBox()
        Me.ListBoxzczz = New System.Windows.Forms.ListBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.RichTextBoxzysm = New System.Windows.Forms.RichTextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_zyfs = New System.Windows.Forms.ComboBox()
        Me.ListBoxycfy = New System.Windows.Forms.ListBox()
        Me.Buttonqrfy = New System.Windows.Forms.Button()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.ComboBox67 = New System.Windows.Forms.ComboBox()
        Me.ComboBox68 = New System.Windows.Forms.ComboBox()
        Me.ComboBox69 = New System.Windows.Forms.ComboBox()
        Me.ComboBox70 = New System.Windows.Forms.ComboBox()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer5
        '
        Me.SplitContainer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.SplitContainer5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer5.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label26)
        Me.SplitContainer5.Panel1.Controls.Add(Me.GroupBox14)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.Panel10)
        Me.SplitContainer5.Size = New System.Drawing.Size(961, 688)
        Me.SplitContainer5.SplitterDistance = 268
        Me.SplitContainer5.SplitterWidth = 1
        Me.SplitContainer5.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Silver
        Me.GroupBox1.Controls.Add(Me.ListBoxzyzx)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(254, 181)
        Me.GroupBox1.TabIndex = 89
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "中医证型病机"
        '
        'ListBoxzyzx
        '
        Me.ListBoxzyzx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxzyzx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxzyzx.ForeColor = System.Drawing.Color.Black
        Me.ListBoxzyzx.FormattingEnabled = True
        Me.ListBoxzyzx.HorizontalScrollbar = True
        Me.ListBoxzyzx.ItemHeight = 12
        Me.ListBoxzyzx.Location = New System.Drawing.Point(4, 21)
        Me.ListBoxzyzx.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBoxzyzx.Name = "ListBoxzyzx"
        Me.ListBoxzyzx.ScrollAlwaysVisible = True
        Me.ListBoxzyzx.Size = New System.Drawing.Size(243, 156)
        Me.ListBoxzyzx.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(76, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(0, 12)
        Me.Label26.TabIndex = 176
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.ComboBox_fj)
        Me.GroupBox14.Controls.Add(Me.ComboBox3)
        Me.GroupBox14.Controls.Add(Me.TextBox4)
        Me.GroupBox14.Controls.Add(Me.Label127)
        Me.GroupBox14.Controls.Add(Me.Label90)
        Me.GroupBox14.Controls.Add(Me.Label89)
        Me.GroupBox14.Controls.Add(Me.Label88)
        Me.GroupBox14.Controls.Add(Me.Label87)
        Me.GroupBox14.Controls.Add(Me.TextBox_zxzx)
        Me.GroupBox14.Controls.Add(Me.TextBox1_zzzf)
        Me.GroupBox14.Controls.Add(Me.ListBoxfyzc)
        Me.GroupBox14.Controls.Add(Me.Label91)
        Me.GroupBox14.Controls.Add(Me.ComboBox71)
        Me.GroupBox14.Controls.Add(Me.Button12)
        Me.GroupBox14.Location = New System.Drawing.Point(4, 190)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox14.Size = New System.Drawing.Size(259, 490)
        Me.GroupBox14.TabIndex = 111
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "推荐方药"
        '
        'ComboBox_fj
        '
        Me.ComboBox_fj.FormattingEnabled = True
        Me.ComboBox_fj.Location = New System.Drawing.Point(5, 38)
        Me.ComboBox_fj.Name = "ComboBox_fj"
        Me.ComboBox_fj.Size = New System.Drawing.Size(252, 20)
        Me.ComboBox_fj.TabIndex = 89
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(71, 126)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(186, 20)
        Me.ComboBox3.TabIndex = 177
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(3, 152)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(258, 45)
        Me.TextBox4.TabIndex = 175
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(5, 249)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(65, 12)
        Me.Label127.TabIndex = 184
        Me.Label127.Text = "药物组成："
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(8, 200)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(65, 12)
        Me.Label90.TabIndex = 183
        Me.Label90.Text = "治则治法："
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(8, 23)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(65, 12)
        Me.Label89.TabIndex = 182
        Me.Label89.Text = "方剂名称："
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(4, 133)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(65, 12)
        Me.Label88.TabIndex = 181
        Me.Label88.Text = "病机说明："
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(4, 78)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(53, 12)
        Me.Label87.TabIndex = 180
        Me.Label87.Text = "中医证型"
        '
        'TextBox_zxzx
        '
        Me.TextBox_zxzx.Location = New System.Drawing.Point(5, 99)
        Me.TextBox_zxzx.Name = "TextBox_zxzx"
        Me.TextBox_zxzx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_zxzx.Size = New System.Drawing.Size(253, 21)
        Me.TextBox_zxzx.TabIndex = 179
        '
        'TextBox1_zzzf
        '
        Me.TextBox1_zzzf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1_zzzf.Location = New System.Drawing.Point(5, 215)
        Me.TextBox1_zzzf.Name = "TextBox1_zzzf"
        Me.TextBox1_zzzf.Size = New System.Drawing.Size(250, 21)
        Me.TextBox1_zzzf.TabIndex = 175
        '
        'ListBoxfyzc
        '
        Me.ListBoxfyzc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxfyzc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxfyzc.FormattingEnabled = True
        Me.ListBoxfyzc.ItemHeight = 12
        Me.ListBoxfyzc.Location = New System.Drawing.Point(6, 272)
        Me.ListBoxfyzc.Name = "ListBoxfyzc"
        Me.ListBoxfyzc.ScrollAlwaysVisible = True
        Me.ListBoxfyzc.Size = New System.Drawing.Size(248, 168)
        Me.ListBoxfyzc.TabIndex = 72
        '
        'Label91
        '
        Me.Label91.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(8, 450)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(53, 12)
        Me.Label91.TabIndex = 64
        Me.Label91.Text = "用量比例"
        '
        'ComboBox71
        '
        Me.ComboBox71.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ComboBox71.FormattingEnabled = True
        Me.ComboBox71.Items.AddRange(New Object() {"", "0.01", "0.025", "0.05", "0.1", "0.5", "1", "1.5", "2", "3", "4"})
        Me.ComboBox71.Location = New System.Drawing.Point(10, 465)
        Me.ComboBox71.Name = "ComboBox71"
        Me.ComboBox71.Size = New System.Drawing.Size(51, 20)
        Me.ComboBox71.TabIndex = 64
        Me.ComboBox71.Text = "1"
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.BackColor = System.Drawing.Color.Silver
        Me.Button12.Location = New System.Drawing.Point(103, 446)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(151, 44)
        Me.Button12.TabIndex = 73
        Me.Button12.Text = "原方全选"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.Color.Silver
        Me.Panel10.Controls.Add(Me.Panel8)
        Me.Panel10.Controls.Add(Me.Panel14)
        Me.Panel10.Controls.Add(Me.GroupBox13)
        Me.Panel10.Controls.Add(Me.GroupBox12)
        Me.Panel10.Controls.Add(Me.GroupBox10)
        Me.Panel10.Location = New System.Drawing.Point(3, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(696, 776)
        Me.Panel10.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.ProgressBar1)
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Controls.Add(Me.ComboBoxyl)
        Me.Panel8.Controls.Add(Me.Buttontjyw)
        Me.Panel8.Controls.Add(Me.Label93)
        Me.Panel8.Controls.Add(Me.ComboBox77)
        Me.Panel8.Controls.Add(Me.ComboBoxyf)
        Me.Panel8.Controls.Add(Me.Label94)
        Me.Panel8.Controls.Add(Me.ComboBoxywxc)
        Me.Panel8.Controls.Add(Me.Label95)
        Me.Panel8.Location = New System.Drawing.Point(8, 302)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(237, 182)
        Me.Panel8.TabIndex = 113
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Label2"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(74, 145)
        Me.ProgressBar1.MarqueeAnimationSpeed = 3000
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(106, 10)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 65
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(198, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "验方"
        '
        'ComboBoxyl
        '
        Me.ComboBoxyl.FormattingEnabled = True
        Me.ComboBoxyl.Items.AddRange(New Object() {"", "30", "15", "12", "9", "6", "3", "2", "1"})
        Me.ComboBoxyl.Location = New System.Drawing.Point(74, 50)
        Me.ComboBoxyl.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxyl.Name = "ComboBoxyl"
        Me.ComboBoxyl.Size = New System.Drawing.Size(79, 20)
        Me.ComboBoxyl.TabIndex = 63
        '
        'Buttontjyw
        '
        Me.Buttontjyw.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttontjyw.BackColor = System.Drawing.Color.Silver
        Me.Buttontjyw.Location = New System.Drawing.Point(74, 116)
        Me.Buttontjyw.Margin = New System.Windows.Forms.Padding(4)
        Me.Buttontjyw.Name = "Buttontjyw"
        Me.Buttontjyw.Size = New System.Drawing.Size(109, 28)
        Me.Buttontjyw.TabIndex = 62
        Me.Buttontjyw.Text = "添加中药"
        Me.Buttontjyw.UseVisualStyleBackColor = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(7, 17)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(59, 12)
        Me.Label93.TabIndex = 61
        Me.Label93.Text = "所选药物:"
        '
        'ComboBox77
        '
        Me.ComboBox77.FormattingEnabled = True
        Me.ComboBox77.Items.AddRange(New Object() {"克", "条", "对", "只"})
        Me.ComboBox77.Location = New System.Drawing.Point(153, 50)
        Me.ComboBox77.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox77.Name = "ComboBox77"
        Me.ComboBox77.Size = New System.Drawing.Size(79, 20)
        Me.ComboBox77.TabIndex = 60
        Me.ComboBox77.Text = "克"
        '
        'ComboBoxyf
        '
        Me.ComboBoxyf.FormattingEnabled = True
        Me.ComboBoxyf.Items.AddRange(New Object() {"炒", "炒焦", "盐水炒", "土炒", "酒炒", "姜汁炒", "矾水炒", "炙", "醋炙", "清炙", "制", "炮", "先煎", "后下", "包煎", "粉冲服", "煅", "烊化冲服", "外敷患处"})
        Me.ComboBoxyf.Location = New System.Drawing.Point(74, 82)
        Me.ComboBoxyf.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxyf.Name = "ComboBoxyf"
        Me.ComboBoxyf.Size = New System.Drawing.Size(158, 20)
        Me.ComboBoxyf.TabIndex = 59
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(37, 90)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(35, 12)
        Me.Label94.TabIndex = 58
        Me.Label94.Text = "用法:"
        '
        'ComboBoxywxc
        '
        Me.ComboBoxywxc.FormattingEnabled = True
        Me.ComboBoxywxc.Location = New System.Drawing.Point(74, 14)
        Me.ComboBoxywxc.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxywxc.MaxDropDownItems = 30
        Me.ComboBoxywxc.Name = "ComboBoxywxc"
        Me.ComboBoxywxc.Size = New System.Drawing.Size(158, 20)
        Me.ComboBoxywxc.TabIndex = 57
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(31, 58)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(35, 12)
        Me.Label95.TabIndex = 55
        Me.Label95.Text = "用量:"
        '
        'Panel14
        '
        Me.Panel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel14.BackColor = System.Drawing.Color.Silver
        Me.Panel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.RichTextBox_zyzc)
        Me.Panel14.Controls.Add(Me.ComboBox_zyzfa)
        Me.Panel14.Controls.Add(Me.Buttonbczl)
        Me.Panel14.Controls.Add(Me.Label198)
        Me.Panel14.Controls.Add(Me.ListBox10)
        Me.Panel14.Location = New System.Drawing.Point(4, 491)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(677, 190)
        Me.Panel14.TabIndex = 116
        '
        'RichTextBox_zyzc
        '
        Me.RichTextBox_zyzc.AcceptsTab = True
        Me.RichTextBox_zyzc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox_zyzc.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBox_zyzc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_zyzc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RichTextBox_zyzc.Location = New System.Drawing.Point(4, 8)
        Me.RichTextBox_zyzc.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox_zyzc.Name = "RichTextBox_zyzc"
        Me.RichTextBox_zyzc.ReadOnly = True
        Me.RichTextBox_zyzc.ShowSelectionMargin = True
        Me.RichTextBox_zyzc.Size = New System.Drawing.Size(468, 172)
        Me.RichTextBox_zyzc.TabIndex = 87
        Me.RichTextBox_zyzc.Text = ""
        '
        'ComboBox_zyzfa
        '
        Me.ComboBox_zyzfa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_zyzfa.FormattingEnabled = True
        Me.ComboBox_zyzfa.Location = New System.Drawing.Point(517, 22)
        Me.ComboBox_zyzfa.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zyzfa.Name = "ComboBox_zyzfa"
        Me.ComboBox_zyzfa.Size = New System.Drawing.Size(154, 20)
        Me.ComboBox_zyzfa.TabIndex = 88
        Me.ComboBox_zyzfa.Text = "水煎，每日一剂，三次温服"
        '
        'Buttonbczl
        '
        Me.Buttonbczl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonbczl.BackColor = System.Drawing.Color.Silver
        Me.Buttonbczl.Location = New System.Drawing.Point(517, 136)
        Me.Buttonbczl.Margin = New System.Windows.Forms.Padding(4)
        Me.Buttonbczl.Name = "Buttonbczl"
        Me.Buttonbczl.Size = New System.Drawing.Size(151, 44)
        Me.Buttonbczl.TabIndex = 79
        Me.Buttonbczl.Text = "确定辨证方药"
        Me.Buttonbczl.UseVisualStyleBackColor = False
        '
        'Label198
        '
        Me.Label198.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label198.Location = New System.Drawing.Point(480, 25)
        Me.Label198.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(29, 12)
        Me.Label198.TabIndex = 82
        Me.Label198.Text = "用法"
        '
        'ListBox10
        '
        Me.ListBox10.FormattingEnabled = True
        Me.ListBox10.ItemHeight = 12
        Me.ListBox10.Location = New System.Drawing.Point(517, 60)
        Me.ListBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox10.Name = "ListBox10"
        Me.ListBox10.Size = New System.Drawing.Size(124, 28)
        Me.ListBox10.TabIndex = 74
        Me.ListBox10.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Controls.Add(Me.FlowLayoutPanel2)
        Me.GroupBox13.Controls.Add(Me.ListBoxyxzz)
        Me.GroupBox13.Controls.Add(Me.ListBoxzczz)
        Me.GroupBox13.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Size = New System.Drawing.Size(460, 192)
        Me.GroupBox13.TabIndex = 150
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "本方可治疗"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Button35)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button36)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button37)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button38)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button39)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button40)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button41)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button42)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button43)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button44)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button45)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button46)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button47)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button48)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button49)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button50)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button51)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button52)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button53)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button54)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button55)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button56)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button57)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button58)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button59)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button60)
        Me.FlowLayoutPanel2.Controls.Add(Me.TextBox3)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(251, 15)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(197, 172)
        Me.FlowLayoutPanel2.TabIndex = 151
        '
        'Button35
        '
        Me.Button35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button35.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button35.Location = New System.Drawing.Point(3, 3)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(33, 23)
        Me.Button35.TabIndex = 0
        Me.Button35.Text = "A"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button36.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button36.Location = New System.Drawing.Point(42, 3)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(33, 23)
        Me.Button36.TabIndex = 1
        Me.Button36.Text = "B"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button37.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button37.Location = New System.Drawing.Point(81, 3)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(33, 23)
        Me.Button37.TabIndex = 2
        Me.Button37.Text = "C"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button38.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button38.Location = New System.Drawing.Point(120, 3)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(33, 23)
        Me.Button38.TabIndex = 3
        Me.Button38.Text = "D"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button39.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button39.Location = New System.Drawing.Point(159, 3)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(33, 23)
        Me.Button39.TabIndex = 4
        Me.Button39.Text = "E"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button40.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button40.Location = New System.Drawing.Point(3, 32)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(33, 23)
        Me.Button40.TabIndex = 5
        Me.Button40.Text = "F"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button41.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button41.Location = New System.Drawing.Point(42, 32)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(33, 23)
        Me.Button41.TabIndex = 6
        Me.Button41.Text = "G"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button42.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button42.Location = New System.Drawing.Point(81, 32)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(33, 23)
        Me.Button42.TabIndex = 7
        Me.Button42.Text = "H"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button43.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button43.Location = New System.Drawing.Point(120, 32)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(33, 23)
        Me.Button43.TabIndex = 8
        Me.Button43.Text = "I"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button44.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button44.Location = New System.Drawing.Point(159, 32)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(33, 23)
        Me.Button44.TabIndex = 9
        Me.Button44.Text = "J"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button45.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button45.Location = New System.Drawing.Point(3, 61)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(33, 23)
        Me.Button45.TabIndex = 10
        Me.Button45.Text = "K"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button46.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button46.Location = New System.Drawing.Point(42, 61)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(33, 23)
        Me.Button46.TabIndex = 11
        Me.Button46.Text = "L"
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button47.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button47.Location = New System.Drawing.Point(81, 61)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(33, 23)
        Me.Button47.TabIndex = 12
        Me.Button47.Text = "M"
        Me.Button47.UseVisualStyleBackColor = True
        '
        'Button48
        '
        Me.Button48.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button48.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button48.Location = New System.Drawing.Point(120, 61)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(33, 23)
        Me.Button48.TabIndex = 13
        Me.Button48.Text = "N"
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button49.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button49.Location = New System.Drawing.Point(159, 61)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(33, 23)
        Me.Button49.TabIndex = 14
        Me.Button49.Text = "O"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Button50
        '
        Me.Button50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button50.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button50.Location = New System.Drawing.Point(3, 90)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(33, 23)
        Me.Button50.TabIndex = 15
        Me.Button50.Text = "P"
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Button51
        '
        Me.Button51.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button51.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button51.Location = New System.Drawing.Point(42, 90)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(33, 23)
        Me.Button51.TabIndex = 16
        Me.Button51.Text = "Q"
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Button52
        '
        Me.Button52.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button52.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button52.Location = New System.Drawing.Point(81, 90)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(33, 23)
        Me.Button52.TabIndex = 17
        Me.Button52.Text = "R"
        Me.Button52.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button53.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button53.Location = New System.Drawing.Point(120, 90)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(33, 23)
        Me.Button53.TabIndex = 18
        Me.Button53.Text = "S"
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Button54
        '
        Me.Button54.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button54.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button54.Location = New System.Drawing.Point(159, 90)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(33, 23)
        Me.Button54.TabIndex = 19
        Me.Button54.Text = "T"
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button55.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button55.Location = New System.Drawing.Point(3, 119)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(33, 23)
        Me.Button55.TabIndex = 20
        Me.Button55.Text = "U"
        Me.Button55.UseVisualStyleBackColor = True
        '
        'Button56
        '
        Me.Button56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button56.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button56.Location = New System.Drawing.Point(42, 119)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(33, 23)
        Me.Button56.TabIndex = 21
        Me.Button56.Text = "V"
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button57.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button57.Location = New System.Drawing.Point(81, 119)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(33, 23)
        Me.Button57.TabIndex = 22
        Me.Button57.Text = "W"
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button58.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button58.Location = New System.Drawing.Point(120, 119)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(33, 23)
        Me.Button58.TabIndex = 23
        Me.Button58.Text = "X"
        Me.Button58.UseVisualStyleBackColor = True
        '
        'Button59
        '
        Me.Button59.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button59.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button59.Location = New System.Drawing.Point(159, 119)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(33, 23)
        Me.Button59.TabIndex = 24
        Me.Button59.Text = "Y"
        Me.Button59.UseVisualStyleBackColor = True
        '
        'Button60
        '
        Me.Button60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button60.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button60.Location = New System.Drawing.Point(3, 148)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(33, 23)
        Me.Button60.TabIndex = 25
        Me.Button60.Text = "Z"
        Me.Button60.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(42, 148)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(150, 21)
        Me.TextBox3.TabIndex = 26
        '
        'ListBoxyxzz
        '
        Me.ListBoxyxzz.AllowDrop = True
        Me.ListBoxyxzz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBoxyxzz.FormattingEnabled = True
        Me.ListBoxyxzz.HorizontalScrollbar = True
        Me.ListBoxyxzz.ItemHeight = 12
        Me.ListBoxyxzz.Location = New System.Drawing.Point(127, 15)
        Me.ListBoxyxzz.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBoxyxzz.Name = "ListBoxyxzz"
        Me.ListBoxyxzz.Size = New System.Drawing.Size(120, 160)
        Me.ListBoxyxzz.Sorted = True
        Me.ListBoxyxzz.TabIndex = 72
        '
        'ListBoxzczz
        '
        Me.ListBoxzczz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBoxzczz.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBoxzczz.FormattingEnabled = True
        Me.ListBoxzczz.HorizontalScrollbar = True
        Me.ListBoxzczz.ItemHeight = 12
        Me.ListBoxzczz.Location = New System.Drawing.Point(5, 15)
        Me.ListBoxzczz.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBoxzczz.Name = "ListBoxzczz"
        Me.ListBoxzczz.Size = New System.Drawing.Size(120, 160)
        Me.ListBoxzczz.Sorted = True
        Me.ListBoxzczz.TabIndex = 70
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.RichTextBoxzysm)
        Me.GroupBox12.Location = New System.Drawing.Point(466, 4)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Size = New System.Drawing.Size(215, 488)
        Me.GroupBox12.TabIndex = 117
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "中药说明"
        '
        'RichTextBoxzysm
        '
        Me.RichTextBoxzysm.AcceptsTab = True
        Me.RichTextBoxzysm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxzysm.AutoWordSelection = True
        Me.RichTextBoxzysm.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBoxzysm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBoxzysm.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RichTextBoxzysm.HideSelection = False
        Me.RichTextBoxzysm.Location = New System.Drawing.Point(4, 16)
        Me.RichTextBoxzysm.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBoxzysm.Name = "RichTextBoxzysm"
        Me.RichTextBoxzysm.ReadOnly = True
        Me.RichTextBoxzysm.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.RichTextBoxzysm.ShowSelectionMargin = True
        Me.RichTextBoxzysm.Size = New System.Drawing.Size(203, 464)
        Me.RichTextBoxzysm.TabIndex = 2
        Me.RichTextBoxzysm.Text = ""
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Silver
        Me.GroupBox10.Controls.Add(Me.GroupBox2)
        Me.GroupBox10.Controls.Add(Me.TextBox19)
        Me.GroupBox10.Controls.Add(Me.TextBox18)
        Me.GroupBox10.Controls.Add(Me.TextBox17)
        Me.GroupBox10.Controls.Add(Me.TextBox16)
        Me.GroupBox10.Controls.Add(Me.ComboBox67)
        Me.GroupBox10.Controls.Add(Me.ComboBox68)
        Me.GroupBox10.Controls.Add(Me.ComboBox69)
        Me.GroupBox10.Controls.Add(Me.ComboBox70)
        Me.GroupBox10.Location = New System.Drawing.Point(1, 202)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(462, 290)
        Me.GroupBox10.TabIndex = 109
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "随症加减/自主方药"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox_zyfs)
        Me.GroupBox2.Controls.Add(Me.ListBoxycfy)
        Me.GroupBox2.Controls.Add(Me.Buttonqrfy)
        Me.GroupBox2.Location = New System.Drawing.Point(256, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(202, 267)
        Me.GroupBox2.TabIndex = 183
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "已选方药"
        '
        'ComboBox_zyfs
        '
        Me.ComboBox_zyfs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_zyfs.FormattingEnabled = True
        Me.ComboBox_zyfs.Items.AddRange(New Object() {"", "一付", "二付", "三付", "四付", "五付", "六付", "七付", "八付", "九付", "十付", "十五付"})
        Me.ComboBox_zyfs.Location = New System.Drawing.Point(142, 235)
        Me.ComboBox_zyfs.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zyfs.Name = "ComboBox_zyfs"
        Me.ComboBox_zyfs.Size = New System.Drawing.Size(52, 20)
        Me.ComboBox_zyfs.TabIndex = 81
        Me.ComboBox_zyfs.Text = "三副"
        '
        'ListBoxycfy
        '
        Me.ListBoxycfy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBoxycfy.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBoxycfy.FormattingEnabled = True
        Me.ListBoxycfy.ItemHeight = 12
        Me.ListBoxycfy.Location = New System.Drawing.Point(7, 21)
        Me.ListBoxycfy.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBoxycfy.Name = "ListBoxycfy"
        Me.ListBoxycfy.ScrollAlwaysVisible = True
        Me.ListBoxycfy.Size = New System.Drawing.Size(187, 208)
        Me.ListBoxycfy.TabIndex = 75
        '
        'Buttonqrfy
        '
        Me.Buttonqrfy.BackColor = System.Drawing.Color.Silver
        Me.Buttonqrfy.Location = New System.Drawing.Point(16, 232)
        Me.Buttonqrfy.Name = "Buttonqrfy"
        Me.Buttonqrfy.Size = New System.Drawing.Size(95, 29)
        Me.Buttonqrfy.TabIndex = 110
        Me.Buttonqrfy.Text = "确认方药"
        Me.Buttonqrfy.UseVisualStyleBackColor = False
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.Silver
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Location = New System.Drawing.Point(22, 113)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(88, 14)
        Me.TextBox19.TabIndex = 182
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.Silver
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Location = New System.Drawing.Point(22, 82)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(88, 14)
        Me.TextBox18.TabIndex = 181
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.Silver
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Location = New System.Drawing.Point(22, 51)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(88, 14)
        Me.TextBox17.TabIndex = 180
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.Silver
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.CausesValidation = False
        Me.TextBox16.Location = New System.Drawing.Point(22, 21)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(88, 14)
        Me.TextBox16.TabIndex = 179
        Me.TextBox16.TabStop = False
        Me.TextBox16.WordWrap = False
        '
        'ComboBox67
        '
        Me.ComboBox67.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox67.FormattingEnabled = True
        Me.ComboBox67.Location = New System.Drawing.Point(117, 15)
        Me.ComboBox67.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox67.Name = "ComboBox67"
        Me.ComboBox67.Size = New System.Drawing.Size(117, 20)
        Me.ComboBox67.TabIndex = 89
        '
        'ComboBox68
        '
        Me.ComboBox68.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox68.FormattingEnabled = True
        Me.ComboBox68.Location = New System.Drawing.Point(117, 45)
        Me.ComboBox68.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox68.Name = "ComboBox68"
        Me.ComboBox68.Size = New System.Drawing.Size(117, 20)
        Me.ComboBox68.TabIndex = 90
        '
        'ComboBox69
        '
        Me.ComboBox69.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox69.FormattingEnabled = True
        Me.ComboBox69.Location = New System.Drawing.Point(117, 76)
        Me.ComboBox69.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox69.Name = "ComboBox69"
        Me.ComboBox69.Size = New System.Drawing.Size(117, 20)
        Me.ComboBox69.TabIndex = 91
        '
        'ComboBox70
        '
        Me.ComboBox70.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox70.FormattingEnabled = True
        Me.ComboBox70.Location = New System.Drawing.Point(117, 107)
        Me.ComboBox70.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox70.Name = "ComboBox70"
        Me.ComboBox70.Size = New System.Drawing.Size(117, 20)
        Me.ComboBox70.TabIndex = 92
        '
        'zybzxy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(961, 688)
        Me.Controls.Add(Me.SplitContainer5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "zybzxy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "方药加减"
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
