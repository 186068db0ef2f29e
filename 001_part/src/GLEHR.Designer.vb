Partial Class GLEHR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GLEHR))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印处方ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印病历ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.节点ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.DateTimePicker1_bl = New System.Windows.Forms.DateTimePicker
        Me.Button1 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.修改ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label92 = New System.Windows.Forms.Label
        Me.DateTimePicker2_bl = New System.Windows.Forms.DateTimePicker
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox_zhxm = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox_xb = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox_NL = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.ComboBox_jg = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBox_mz = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBox_Hｙ = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.ComboBox_ZYE = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBox_zuzi = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.ComboBo_lxfs = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox_sfzh = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox_yegms = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox_GQBS = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1_bl = New System.Windows.Forms.Button
        Me.TextBox13_bl = New System.Windows.Forms.TextBox
        Me.RadioButton1_bl = New System.Windows.Forms.RadioButton
        Me.RadioButton2_bl = New System.Windows.Forms.RadioButton
        Me.RadioButton3_bl = New System.Windows.Forms.RadioButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TextBox_zybz = New System.Windows.Forms.TextBox
        Me.TextBox_zysz = New System.Windows.Forms.TextBox
        Me.TextBox_xbs = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox_blxyzd = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.复制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.粘贴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox_cfzysx = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label_cfyf = New System.Windows.Forms.Label
        Me.Label_cfxsqm = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label_cfxm = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label_cfxb = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label_cfnl = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.MenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存ToolStripMenuItem, Me.打印ToolStripMenuItem, Me.节点ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1604, 25)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Enabled = False
        Me.保存ToolStripMenuItem.Image = My.Resources.Resources.Save
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(60, 21)
        Me.保存ToolStripMenuItem.Text = "保存"
        '
        '打印ToolStripMenuItem
        '
        Me.打印ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打印处方ToolStripMenuItem, Me.打印病历ToolStripMenuItem})
        Me.打印ToolStripMenuItem.Image = My.Resources.Resources.Print
        Me.打印ToolStripMenuItem.Name = "打印ToolStripMenuItem"
        Me.打印ToolStripMenuItem.Size = New System.Drawing.Size(60, 21)
        Me.打印ToolStripMenuItem.Text = "打印"
        '
        '打印处方ToolStripMenuItem
        '
        Me.打印处方ToolStripMenuItem.Name = "打印处方ToolStripMenuItem"
        Me.打印处方ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.打印处方ToolStripMenuItem.Text = "打印处方"
        '
        '打印病历ToolStripMenuItem
        '
        Me.打印病历ToolStripMenuItem.Name = "打印病历ToolStripMenuItem"
        Me.打印病历ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.打印病历ToolStripMenuItem.Text = "打印病历"
        '
        '节点ToolStripMenuItem
        '
        Me.节点ToolStripMenuItem.Name = "节点ToolStripMenuItem"
        Me.节点ToolStripMenuItem.Size = New System.Drawing.Size(44, 21)
        Me.节点ToolStripMenuItem.Text = "节点"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1604, 746)
        Me.SplitContainer1.SplitterDistance = 225
        Me.SplitContainer1.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(221, 742)
        Me.TabControl1.TabIndex = 250
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TreeView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(213, 716)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "病位症状"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Location = New System.Drawing.Point(3, 3)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(207, 710)
        Me.TreeView1.TabIndex = 250
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.TextBox7)
        Me.TabPage2.Controls.Add(Me.DateTimePicker1_bl)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.ListBox1)
        Me.TabPage2.Controls.Add(Me.Label92)
        Me.TabPage2.Controls.Add(Me.DateTimePicker2_bl)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(213, 716)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "已诊患者"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(41, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(0, 12)
        Me.Label21.TabIndex = 253
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label20.Location = New System.Drawing.Point(6, 36)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 252
        Me.Label20.Text = "有效"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(0, 12)
        Me.Label12.TabIndex = 251
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 63)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 250
        Me.Label11.Text = "姓名"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(54, 58)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(129, 21)
        Me.TextBox7.TabIndex = 250
        '
        'DateTimePicker1_bl
        '
        Me.DateTimePicker1_bl.Location = New System.Drawing.Point(7, 85)
        Me.DateTimePicker1_bl.Name = "DateTimePicker1_bl"
        Me.DateTimePicker1_bl.ShowUpDown = True
        Me.DateTimePicker1_bl.Size = New System.Drawing.Size(180, 21)
        Me.DateTimePicker1_bl.TabIndex = 190
        Me.DateTimePicker1_bl.Value = New Date(2016, 9, 8, 0, 0, 0, 0)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(7, 156)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(176, 23)
        Me.Button1.TabIndex = 193
        Me.Button1.Text = "查询"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.ListBox1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(3, 185)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(204, 532)
        Me.ListBox1.TabIndex = 192
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.修改ToolStripMenuItem, Me.删除ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(101, 48)
        '
        '修改ToolStripMenuItem
        '
        Me.修改ToolStripMenuItem.Name = "修改ToolStripMenuItem"
        Me.修改ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.修改ToolStripMenuItem.Text = "修改"
        '
        '删除ToolStripMenuItem
        '
        Me.删除ToolStripMenuItem.Name = "删除ToolStripMenuItem"
        Me.删除ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.删除ToolStripMenuItem.Text = "删除"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(67, 108)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(17, 12)
        Me.Label92.TabIndex = 188
        Me.Label92.Text = "至"
        '
        'DateTimePicker2_bl
        '
        Me.DateTimePicker2_bl.Location = New System.Drawing.Point(7, 131)
        Me.DateTimePicker2_bl.Name = "DateTimePicker2_bl"
        Me.DateTimePicker2_bl.ShowUpDown = True
        Me.DateTimePicker2_bl.Size = New System.Drawing.Size(180, 21)
        Me.DateTimePicker2_bl.TabIndex = 191
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer2.Size = New System.Drawing.Size(1375, 746)
        Me.SplitContainer2.SplitterDistance = 688
        Me.SplitContainer2.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.TextBox_zybz)
        Me.Panel1.Controls.Add(Me.TextBox_zysz)
        Me.Panel1.Controls.Add(Me.TextBox_xbs)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.TextBox_blxyzd)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.TextBox15)
        Me.Panel1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Panel1.Location = New System.Drawing.Point(-1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(682, 731)
        Me.Panel1.TabIndex = 238
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(21, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 12)
        Me.Label13.TabIndex = 251
        Me.Label13.Text = "Label13"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_zhxm)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_xb)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_NL)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label55)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_jg)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_mz)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_Hｙ)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label17)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_ZYE)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBox_zuzi)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label25)
        Me.FlowLayoutPanel1.Controls.Add(Me.ComboBo_lxfs)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label16)
        Me.FlowLayoutPanel1.Controls.Add(Me.TextBox_sfzh)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label18)
        Me.FlowLayoutPanel1.Controls.Add(Me.TextBox_yegms)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.TextBox_GQBS)
        Me.FlowLayoutPanel1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(2, 62)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(678, 114)
        Me.FlowLayoutPanel1.TabIndex = 250
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 14)
        Me.Label2.TabIndex = 210
        Me.Label2.Text = "姓名"
        '
        'ComboBox_zhxm
        '
        Me.ComboBox_zhxm.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_zhxm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_zhxm.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_zhxm.FormattingEnabled = True
        Me.ComboBox_zhxm.Location = New System.Drawing.Point(47, 4)
        Me.ComboBox_zhxm.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zhxm.Name = "ComboBox_zhxm"
        Me.ComboBox_zhxm.Size = New System.Drawing.Size(70, 22)
        Me.ComboBox_zhxm.TabIndex = 206
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(125, 6)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 14)
        Me.Label3.TabIndex = 211
        Me.Label3.Text = "性别"
        '
        'ComboBox_xb
        '
        Me.ComboBox_xb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_xb.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_xb.FormattingEnabled = True
        Me.ComboBox_xb.Items.AddRange(New Object() {"男", "女"})
        Me.ComboBox_xb.Location = New System.Drawing.Point(167, 3)
        Me.ComboBox_xb.Name = "ComboBox_xb"
        Me.ComboBox_xb.Size = New System.Drawing.Size(43, 22)
        Me.ComboBox_xb.TabIndex = 207
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(217, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 14)
        Me.Label4.TabIndex = 212
        Me.Label4.Text = "年龄"
        '
        'ComboBox_NL
        '
        Me.ComboBox_NL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_NL.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_NL.FormattingEnabled = True
        Me.ComboBox_NL.Location = New System.Drawing.Point(260, 4)
        Me.ComboBox_NL.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_NL.Name = "ComboBox_NL"
        Me.ComboBox_NL.Size = New System.Drawing.Size(47, 22)
        Me.ComboBox_NL.TabIndex = 208
        '
        'ComboBox2
        '
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"天", "月", "岁"})
        Me.ComboBox2.Location = New System.Drawing.Point(315, 4)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(41, 22)
        Me.ComboBox2.TabIndex = 209
        Me.ComboBox2.Text = "岁"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label55.Location = New System.Drawing.Point(364, 6)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(35, 14)
        Me.Label55.TabIndex = 217
        Me.Label55.Text = "籍贯"
        '
        'ComboBox_jg
        '
        Me.ComboBox_jg.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_jg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_jg.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_jg.FormattingEnabled = True
        Me.ComboBox_jg.Location = New System.Drawing.Point(407, 4)
        Me.ComboBox_jg.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_jg.Name = "ComboBox_jg"
        Me.ComboBox_jg.Size = New System.Drawing.Size(99, 22)
        Me.ComboBox_jg.TabIndex = 214
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(514, 6)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 14)
        Me.Label8.TabIndex = 216
        Me.Label8.Text = "民族"
        '
        'ComboBox_mz
        '
        Me.ComboBox_mz.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_mz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_mz.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_mz.FormattingEnabled = True
        Me.ComboBox_mz.Items.AddRange(New Object() {"阿昌族", "白族", "保安族", "布朗族", "布依族", "藏族", "朝鲜族", "达斡尔族", "傣族", "德昂族", "东乡族", "侗族", "独龙族", "俄罗斯族", "鄂伦春族", "鄂温克族", "高山族", "哈尼族", "哈萨克族", "汉族", "赫哲族", "回族", "基诺族", "京族", "景颇族", "克尔克孜族", "拉祜族", "黎族", "珞巴族", "满族", "毛南族", "门巴族", "蒙古族", "苗族", "仫佬族", "纳西族", "怒族", "普米族", "羌族", "撒拉族", "畲族", "水族", "僳族", "塔吉克族", "塔塔尔族", "土家族", "土族", "佤族", "维吾尔族", "乌兹别克族", "锡伯族", "瑶族", "彝族", "仡佬族", "裕固族", "壮族"})
        Me.ComboBox_mz.Location = New System.Drawing.Point(557, 4)
        Me.ComboBox_mz.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_mz.Name = "ComboBox_mz"
        Me.ComboBox_mz.Size = New System.Drawing.Size(113, 22)
        Me.ComboBox_mz.Sorted = True
        Me.ComboBox_mz.TabIndex = 215
        Me.ComboBox_mz.Text = "汉族"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 36)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 14)
        Me.Label14.TabIndex = 220
        Me.Label14.Text = "婚否"
        '
        'ComboBox_Hｙ
        '
        Me.ComboBox_Hｙ.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_Hｙ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_Hｙ.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_Hｙ.FormattingEnabled = True
        Me.ComboBox_Hｙ.Items.AddRange(New Object() {"", "未婚", "已婚"})
        Me.ComboBox_Hｙ.Location = New System.Drawing.Point(47, 34)
        Me.ComboBox_Hｙ.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_Hｙ.Name = "ComboBox_Hｙ"
        Me.ComboBox_Hｙ.Size = New System.Drawing.Size(84, 22)
        Me.ComboBox_Hｙ.TabIndex = 218
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(139, 36)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 14)
        Me.Label17.TabIndex = 221
        Me.Label17.Text = "职业"
        '
        'ComboBox_ZYE
        '
        Me.ComboBox_ZYE.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ComboBox_ZYE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_ZYE.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_ZYE.FormattingEnabled = True
        Me.ComboBox_ZYE.Location = New System.Drawing.Point(182, 34)
        Me.ComboBox_ZYE.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_ZYE.Name = "ComboBox_ZYE"
        Me.ComboBox_ZYE.Size = New System.Drawing.Size(81, 22)
        Me.ComboBox_ZYE.TabIndex = 219
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(271, 36)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 14)
        Me.Label15.TabIndex = 223
        Me.Label15.Text = "住址"
        '
        'ComboBox_zuzi
        '
        Me.ComboBox_zuzi.DropDownWidth = 360
        Me.ComboBox_zuzi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_zuzi.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_zuzi.FormattingEnabled = True
        Me.ComboBox_zuzi.Location = New System.Drawing.Point(314, 34)
        Me.ComboBox_zuzi.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zuzi.Name = "ComboBox_zuzi"
        Me.ComboBox_zuzi.Size = New System.Drawing.Size(148, 22)
        Me.ComboBox_zuzi.Sorted = True
        Me.ComboBox_zuzi.TabIndex = 222
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.Location = New System.Drawing.Point(470, 36)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 14)
        Me.Label25.TabIndex = 227
        Me.Label25.Text = "联系方式"
        '
        'ComboBo_lxfs
        '
        Me.ComboBo_lxfs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBo_lxfs.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBo_lxfs.FormattingEnabled = True
        Me.ComboBo_lxfs.Location = New System.Drawing.Point(540, 33)
        Me.ComboBo_lxfs.Name = "ComboBo_lxfs"
        Me.ComboBo_lxfs.Size = New System.Drawing.Size(130, 22)
        Me.ComboBo_lxfs.TabIndex = 226
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 65)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 14)
        Me.Label16.TabIndex = 225
        Me.Label16.Text = "身份证号"
        '
        'TextBox_sfzh
        '
        Me.TextBox_sfzh.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_sfzh.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_sfzh.Location = New System.Drawing.Point(75, 64)
        Me.TextBox_sfzh.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_sfzh.Name = "TextBox_sfzh"
        Me.TextBox_sfzh.Size = New System.Drawing.Size(276, 16)
        Me.TextBox_sfzh.TabIndex = 224
        Me.TextBox_sfzh.Text = "未带"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(359, 65)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 14)
        Me.Label18.TabIndex = 231
        Me.Label18.Text = "过敏"
        '
        'TextBox_yegms
        '
        Me.TextBox_yegms.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_yegms.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_yegms.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_yegms.Location = New System.Drawing.Point(402, 64)
        Me.TextBox_yegms.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_yegms.Name = "TextBox_yegms"
        Me.TextBox_yegms.Size = New System.Drawing.Size(268, 16)
        Me.TextBox_yegms.TabIndex = 230
        Me.TextBox_yegms.Text = "未发现"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 89)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 14)
        Me.Label5.TabIndex = 229
        Me.Label5.Text = "过去病史"
        '
        'TextBox_GQBS
        '
        Me.TextBox_GQBS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_GQBS.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_GQBS.Location = New System.Drawing.Point(75, 88)
        Me.TextBox_GQBS.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_GQBS.Name = "TextBox_GQBS"
        Me.TextBox_GQBS.Size = New System.Drawing.Size(595, 16)
        Me.TextBox_GQBS.TabIndex = 228
        Me.TextBox_GQBS.Text = "无"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1_bl)
        Me.GroupBox1.Controls.Add(Me.TextBox13_bl)
        Me.GroupBox1.Controls.Add(Me.RadioButton1_bl)
        Me.GroupBox1.Controls.Add(Me.RadioButton2_bl)
        Me.GroupBox1.Controls.Add(Me.RadioButton3_bl)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 498)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(667, 230)
        Me.GroupBox1.TabIndex = 249
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "治疗情况："
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(283, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 47
        Me.Button2.Text = "确认"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1_bl
        '
        Me.Button1_bl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1_bl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1_bl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1_bl.Enabled = False
        Me.Button1_bl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1_bl.Location = New System.Drawing.Point(591, 191)
        Me.Button1_bl.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1_bl.Name = "Button1_bl"
        Me.Button1_bl.Size = New System.Drawing.Size(69, 32)
        Me.Button1_bl.TabIndex = 46
        Me.Button1_bl.Text = "保存结果"
        Me.Button1_bl.UseVisualStyleBackColor = True
        '
        'TextBox13_bl
        '
        Me.TextBox13_bl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox13_bl.Location = New System.Drawing.Point(14, 46)
        Me.TextBox13_bl.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox13_bl.Multiline = True
        Me.TextBox13_bl.Name = "TextBox13_bl"
        Me.TextBox13_bl.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox13_bl.Size = New System.Drawing.Size(569, 177)
        Me.TextBox13_bl.TabIndex = 45
        '
        'RadioButton1_bl
        '
        Me.RadioButton1_bl.AutoSize = True
        Me.RadioButton1_bl.Location = New System.Drawing.Point(67, 21)
        Me.RadioButton1_bl.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton1_bl.Name = "RadioButton1_bl"
        Me.RadioButton1_bl.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1_bl.TabIndex = 42
        Me.RadioButton1_bl.TabStop = True
        Me.RadioButton1_bl.Text = "效佳"
        Me.RadioButton1_bl.UseVisualStyleBackColor = True
        '
        'RadioButton2_bl
        '
        Me.RadioButton2_bl.AutoSize = True
        Me.RadioButton2_bl.Location = New System.Drawing.Point(132, 21)
        Me.RadioButton2_bl.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton2_bl.Name = "RadioButton2_bl"
        Me.RadioButton2_bl.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2_bl.TabIndex = 43
        Me.RadioButton2_bl.TabStop = True
        Me.RadioButton2_bl.Text = "好转"
        Me.RadioButton2_bl.UseVisualStyleBackColor = True
        '
        'RadioButton3_bl
        '
        Me.RadioButton3_bl.AutoSize = True
        Me.RadioButton3_bl.Location = New System.Drawing.Point(195, 21)
        Me.RadioButton3_bl.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton3_bl.Name = "RadioButton3_bl"
        Me.RadioButton3_bl.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton3_bl.TabIndex = 44
        Me.RadioButton3_bl.TabStop = True
        Me.RadioButton3_bl.Text = "无效"
        Me.RadioButton3_bl.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(519, 33)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(145, 20)
        Me.ComboBox1.TabIndex = 247
        '
        'TextBox_zybz
        '
        Me.TextBox_zybz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_zybz.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_zybz.Location = New System.Drawing.Point(72, 419)
        Me.TextBox_zybz.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_zybz.Multiline = True
        Me.TextBox_zybz.Name = "TextBox_zybz"
        Me.TextBox_zybz.Size = New System.Drawing.Size(606, 72)
        Me.TextBox_zybz.TabIndex = 246
        '
        'TextBox_zysz
        '
        Me.TextBox_zysz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_zysz.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_zysz.Location = New System.Drawing.Point(72, 291)
        Me.TextBox_zysz.Multiline = True
        Me.TextBox_zysz.Name = "TextBox_zysz"
        Me.TextBox_zysz.Size = New System.Drawing.Size(606, 54)
        Me.TextBox_zysz.TabIndex = 245
        '
        'TextBox_xbs
        '
        Me.TextBox_xbs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_xbs.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_xbs.Location = New System.Drawing.Point(71, 230)
        Me.TextBox_xbs.Multiline = True
        Me.TextBox_xbs.Name = "TextBox_xbs"
        Me.TextBox_xbs.Size = New System.Drawing.Size(607, 43)
        Me.TextBox_xbs.TabIndex = 244
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("宋体", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(2, 176)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(683, 8)
        Me.TextBox6.TabIndex = 243
        Me.TextBox6.Text = "——————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————————" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_blxyzd
        '
        Me.TextBox_blxyzd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_blxyzd.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_blxyzd.Location = New System.Drawing.Point(73, 355)
        Me.TextBox_blxyzd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_blxyzd.Multiline = True
        Me.TextBox_blxyzd.Name = "TextBox_blxyzd"
        Me.TextBox_blxyzd.Size = New System.Drawing.Size(605, 56)
        Me.TextBox_blxyzd.TabIndex = 241
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 358)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 14)
        Me.Label10.TabIndex = 240
        Me.Label10.Text = "疾病参考"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 423)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 14)
        Me.Label9.TabIndex = 238
        Me.Label9.Text = "中医辨治"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label27.Location = New System.Drawing.Point(3, 233)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 14)
        Me.Label27.TabIndex = 232
        Me.Label27.Text = "现病史:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(282, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "门 诊 病 历"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 14)
        Me.Label6.TabIndex = 233
        Me.Label6.Text = "主诉："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 294)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 14)
        Me.Label7.TabIndex = 236
        Me.Label7.Text = "中医四诊"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(71, 190)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(607, 16)
        Me.TextBox1.TabIndex = 234
        '
        'TextBox15
        '
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("宋体", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(3, 55)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(679, 8)
        Me.TextBox15.TabIndex = 213
        Me.TextBox15.Text = resources.GetString("TextBox15.Text")
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.SystemColors.Window
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.TextBox5)
        Me.Panel6.Controls.Add(Me.TextBox4)
        Me.Panel6.Controls.Add(Me.TextBox2)
        Me.Panel6.Controls.Add(Me.TextBox3)
        Me.Panel6.Controls.Add(Me.RichTextBox1)
        Me.Panel6.Controls.Add(Me.TextBox27)
        Me.Panel6.Controls.Add(Me.TextBox22)
        Me.Panel6.Controls.Add(Me.TextBox_cfzysx)
        Me.Panel6.Controls.Add(Me.Label126)
        Me.Panel6.Controls.Add(Me.Label129)
        Me.Panel6.Controls.Add(Me.Label147)
        Me.Panel6.Controls.Add(Me.Label_cfyf)
        Me.Panel6.Controls.Add(Me.Label_cfxsqm)
        Me.Panel6.Controls.Add(Me.Label134)
        Me.Panel6.Controls.Add(Me.Label132)
        Me.Panel6.Controls.Add(Me.Label_cfxm)
        Me.Panel6.Controls.Add(Me.Label131)
        Me.Panel6.Controls.Add(Me.Label_cfxb)
        Me.Panel6.Controls.Add(Me.Label135)
        Me.Panel6.Controls.Add(Me.Label137)
        Me.Panel6.Controls.Add(Me.Label_cfnl)
        Me.Panel6.Controls.Add(Me.Label138)
        Me.Panel6.Controls.Add(Me.Label140)
        Me.Panel6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Panel6.Location = New System.Drawing.Point(-1, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(682, 738)
        Me.Panel6.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(24, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 12)
        Me.Label19.TabIndex = 224
        Me.Label19.Text = "Label19"
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("宋体", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(1, 478)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(523, 8)
        Me.TextBox5.TabIndex = 222
        Me.TextBox5.Text = resources.GetString("TextBox5.Text")
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("宋体", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(0, 194)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(522, 8)
        Me.TextBox4.TabIndex = 221
        Me.TextBox4.Text = resources.GetString("TextBox4.Text")
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("宋体", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(0, 150)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(522, 8)
        Me.TextBox2.TabIndex = 220
        Me.TextBox2.Text = resources.GetString("TextBox2.Text")
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("宋体", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(0, 105)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(522, 8)
        Me.TextBox3.TabIndex = 219
        Me.TextBox3.Text = resources.GetString("TextBox3.Text")
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(40, 238)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(468, 204)
        Me.RichTextBox1.TabIndex = 218
        Me.RichTextBox1.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制ToolStripMenuItem, Me.粘贴ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(101, 48)
        '
        '复制ToolStripMenuItem
        '
        Me.复制ToolStripMenuItem.Name = "复制ToolStripMenuItem"
        Me.复制ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.复制ToolStripMenuItem.Text = "复制"
        '
        '粘贴ToolStripMenuItem
        '
        Me.粘贴ToolStripMenuItem.Name = "粘贴ToolStripMenuItem"
        Me.粘贴ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.粘贴ToolStripMenuItem.Text = "粘贴"
        '
        'TextBox27
        '
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox27.Location = New System.Drawing.Point(106, 168)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(395, 16)
        Me.TextBox27.TabIndex = 56
        '
        'TextBox22
        '
        Me.TextBox22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox22.Location = New System.Drawing.Point(348, 83)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(172, 16)
        Me.TextBox22.TabIndex = 55
        '
        'TextBox_cfzysx
        '
        Me.TextBox_cfzysx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_cfzysx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_cfzysx.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_cfzysx.Location = New System.Drawing.Point(94, 452)
        Me.TextBox_cfzysx.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox_cfzysx.Name = "TextBox_cfzysx"
        Me.TextBox_cfzysx.Size = New System.Drawing.Size(426, 16)
        Me.TextBox_cfzysx.TabIndex = 54
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label126.Location = New System.Drawing.Point(16, 83)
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
        Me.Label129.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label129.Location = New System.Drawing.Point(137, 22)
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
        Me.Label147.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label147.Location = New System.Drawing.Point(33, 207)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(20, 19)
        Me.Label147.TabIndex = 51
        Me.Label147.Text = "R"
        '
        'Label_cfyf
        '
        Me.Label_cfyf.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_cfyf.AutoSize = True
        Me.Label_cfyf.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_cfyf.Location = New System.Drawing.Point(51, 452)
        Me.Label_cfyf.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_cfyf.Name = "Label_cfyf"
        Me.Label_cfyf.Size = New System.Drawing.Size(35, 14)
        Me.Label_cfyf.TabIndex = 50
        Me.Label_cfyf.Text = "用法"
        '
        'Label_cfxsqm
        '
        Me.Label_cfxsqm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_cfxsqm.AutoSize = True
        Me.Label_cfxsqm.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_cfxsqm.Location = New System.Drawing.Point(337, 493)
        Me.Label_cfxsqm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_cfxsqm.Name = "Label_cfxsqm"
        Me.Label_cfxsqm.Size = New System.Drawing.Size(0, 14)
        Me.Label_cfxsqm.TabIndex = 40
        '
        'Label134
        '
        Me.Label134.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label134.Location = New System.Drawing.Point(274, 493)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(49, 14)
        Me.Label134.TabIndex = 49
        Me.Label134.Text = "医师："
        '
        'Label132
        '
        Me.Label132.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label132.Location = New System.Drawing.Point(193, 70)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(95, 16)
        Me.Label132.TabIndex = 47
        Me.Label132.Text = "处  方  笺"
        '
        'Label_cfxm
        '
        Me.Label_cfxm.AutoSize = True
        Me.Label_cfxm.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_cfxm.Location = New System.Drawing.Point(70, 124)
        Me.Label_cfxm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_cfxm.Name = "Label_cfxm"
        Me.Label_cfxm.Size = New System.Drawing.Size(0, 14)
        Me.Label_cfxm.TabIndex = 41
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label131.Location = New System.Drawing.Point(18, 177)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(473, 0)
        Me.Label131.TabIndex = 46
        Me.Label131.Text = "____________________________________________________________________________"
        '
        'Label_cfxb
        '
        Me.Label_cfxb.AutoSize = True
        Me.Label_cfxb.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_cfxb.Location = New System.Drawing.Point(184, 124)
        Me.Label_cfxb.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_cfxb.Name = "Label_cfxb"
        Me.Label_cfxb.Size = New System.Drawing.Size(0, 14)
        Me.Label_cfxb.TabIndex = 42
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label135.Location = New System.Drawing.Point(226, 124)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(35, 14)
        Me.Label135.TabIndex = 39
        Me.Label135.Text = "年龄"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label137.Location = New System.Drawing.Point(22, 168)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(77, 14)
        Me.Label137.TabIndex = 44
        Me.Label137.Text = "病症名称："
        '
        'Label_cfnl
        '
        Me.Label_cfnl.AutoSize = True
        Me.Label_cfnl.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_cfnl.Location = New System.Drawing.Point(272, 124)
        Me.Label_cfnl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_cfnl.Name = "Label_cfnl"
        Me.Label_cfnl.Size = New System.Drawing.Size(0, 14)
        Me.Label_cfnl.TabIndex = 43
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label138.Location = New System.Drawing.Point(139, 124)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(35, 14)
        Me.Label138.TabIndex = 38
        Me.Label138.Text = "性别"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label140.Location = New System.Drawing.Point(23, 124)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(35, 14)
        Me.Label140.TabIndex = 37
        Me.Label140.Text = "姓名"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'GLEHR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1604, 771)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "GLEHR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "疾病记录"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
