Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.FlowLayoutPanel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(0, 19)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(194, 50)
        Me.FlowLayoutPanel4.TabIndex = 13
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.FlowLayoutPanel10)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1075, 574)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "中西疾病互参"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel10
        '
        Me.FlowLayoutPanel10.BackColor = System.Drawing.Color.Gainsboro
        Me.FlowLayoutPanel10.Controls.Add(Me.SplitContainer4)
        Me.FlowLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel10.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel10.Name = "FlowLayoutPanel10"
        Me.FlowLayoutPanel10.Size = New System.Drawing.Size(1075, 574)
        Me.FlowLayoutPanel10.TabIndex = 47
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.GroupBox8)
        Me.SplitContainer4.Panel1.Controls.Add(Me.GroupBox9)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer4.Size = New System.Drawing.Size(1065, 523)
        Me.SplitContainer4.SplitterDistance = 610
        Me.SplitContainer4.TabIndex = 47
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox8.Controls.Add(Me.ComboBox_zyjbbc)
        Me.GroupBox8.Controls.Add(Me.Label52)
        Me.GroupBox8.Controls.Add(Me.ListBox4)
        Me.GroupBox8.Controls.Add(Me.Label65)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox8.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(602, 178)
        Me.GroupBox8.TabIndex = 46
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "可能存在以下中医病症中"
        '
        'ComboBox_zyjbbc
        '
        Me.ComboBox_zyjbbc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_zyjbbc.FormattingEnabled = True
        Me.ComboBox_zyjbbc.Location = New System.Drawing.Point(69, 150)
        Me.ComboBox_zyjbbc.Name = "ComboBox_zyjbbc"
        Me.ComboBox_zyjbbc.Size = New System.Drawing.Size(263, 20)
        Me.ComboBox_zyjbbc.TabIndex = 49
        '
        'Label52
        '
        Me.Label52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(761, 153)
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
        Me.ListBox4.Size = New System.Drawing.Size(593, 124)
        Me.ListBox4.TabIndex = 41
        '
        'Label65
        '
        Me.Label65.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label65.Location = New System.Drawing.Point(4, 154)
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
        Me.GroupBox9.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox9.Controls.Add(Me.ComboBoxxjb)
        Me.GroupBox9.Controls.Add(Me.Button_qrjb)
        Me.GroupBox9.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox9.Controls.Add(Me.CheckedListBox3)
        Me.GroupBox9.Controls.Add(Me.Label60)
        Me.GroupBox9.Controls.Add(Me.Label64)
        Me.GroupBox9.Controls.Add(Me.ListBox_XYJBSSXT)
        Me.GroupBox9.Controls.Add(Me.ListBox3)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox9.Location = New System.Drawing.Point(0, 190)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(606, 329)
        Me.GroupBox9.TabIndex = 45
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "可能存在以下西医疾病"
        '
        'ComboBoxxjb
        '
        Me.ComboBoxxjb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxxjb.FormattingEnabled = True
        Me.ComboBoxxjb.Location = New System.Drawing.Point(73, 305)
        Me.ComboBoxxjb.Name = "ComboBoxxjb"
        Me.ComboBoxxjb.Size = New System.Drawing.Size(263, 20)
        Me.ComboBoxxjb.TabIndex = 164
        '
        'Button_qrjb
        '
        Me.Button_qrjb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_qrjb.Location = New System.Drawing.Point(400, 301)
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
        Me.CheckedListBox1.Location = New System.Drawing.Point(231, 189)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(370, 100)
        Me.CheckedListBox1.TabIndex = 162
        '
        'CheckedListBox3
        '
        Me.CheckedListBox3.CheckOnClick = True
        Me.CheckedListBox3.ColumnWidth = 360
        Me.CheckedListBox3.FormattingEnabled = True
        Me.CheckedListBox3.HorizontalScrollbar = True
        Me.CheckedListBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.CheckedListBox3.IntegralHeight = False
        Me.CheckedListBox3.Location = New System.Drawing.Point(-2, 189)
        Me.CheckedListBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckedListBox3.Name = "CheckedListBox3"
        Me.CheckedListBox3.ScrollAlwaysVisible = True
        Me.CheckedListBox3.Size = New System.Drawing.Size(226, 100)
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
        Me.Label60.Location = New System.Drawing.Point(5, 311)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(70, 12)
        Me.Label60.TabIndex = 40
        Me.Label60.Text = "西医疾病："
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(2, 173)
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
        Me.ListBox_XYJBSSXT.Size = New System.Drawing.Size(225, 148)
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
        Me.ListBox3.Size = New System.Drawing.Size(370, 160)
        Me.ListBox3.TabIndex = 1
        '
        'SplitContainer5
        '
        Me.SplitContainer5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.RichTextBox3)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.RichTextBox2)
        Me.SplitContainer5.Size = New System.Drawing.Size(451, 523)
        Me.SplitContainer5.SplitterDistance = 225
        Me.SplitContainer5.TabIndex = 0
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox3.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox3.Margin = New System.Windows.Forms.Padding(1)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(449, 223)
        Me.RichTextBox3.TabIndex = 27
        Me.RichTextBox3.Text = ""
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox2.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox2.Margin = New System.Windows.Forms.Padding(1)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Size = New System.Drawing.Size(449, 292)
        Me.RichTextBox2.TabIndex = 31
        Me.RichTextBox2.Text = ""
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage9.Controls.Add(Me.GroupBox12)
        Me.TabPage9.Controls.Add(Me.GroupBox11)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(1075, 574)
        Me.TabPage9.TabIndex = 4
        Me.TabPage9.Text = "证型方药加减"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox12.Controls.Add(Me.ListBox10)
        Me.GroupBox12.Controls.Add(Me.ListBoxycfy)
        Me.GroupBox12.Controls.Add(Me.Label24)
        Me.GroupBox12.Controls.Add(Me.RichTextBoxzysm)
        Me.GroupBox12.Controls.Add(Me.ComboBox_fanz)
        Me.GroupBox12.Controls.Add(Me.ComboBox_zyfs)
        Me.GroupBox12.Controls.Add(Me.ComboBox_zy)
        Me.GroupBox12.Controls.Add(Me.ComboBox_fy)
        Me.GroupBox12.Controls.Add(Me.ComboBox_zyao)
        Me.GroupBox12.Controls.Add(Me.ComboBoxsiyao)
        Me.GroupBox12.Controls.Add(Me.Buttonqrfy)
        Me.GroupBox12.Controls.Add(Me.Panel8)
        Me.GroupBox12.Controls.Add(Me.TextBox6)
        Me.GroupBox12.Controls.Add(Me.TextBox19)
        Me.GroupBox12.Controls.Add(Me.TextBox18)
        Me.GroupBox12.Controls.Add(Me.TextBox17)
        Me.GroupBox12.Controls.Add(Me.TextBox16)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox12.Location = New System.Drawing.Point(0, 311)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox12.Size = New System.Drawing.Size(1075, 263)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "随症加减/自主方药"
        '
        'ListBox10
        '
        Me.ListBox10.FormattingEnabled = True
        Me.ListBox10.ItemHeight = 12
        Me.ListBox10.Location = New System.Drawing.Point(433, 123)
        Me.ListBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBox10.Name = "ListBox10"
        Me.ListBox10.Size = New System.Drawing.Size(72, 28)
        Me.ListBox10.TabIndex = 197
        Me.ListBox10.Visible = False
        '
        'ListBoxycfy
        '
        Me.ListBoxycfy.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBoxycfy.FormattingEnabled = True
        Me.ListBoxycfy.ItemHeight = 12
        Me.ListBoxycfy.Location = New System.Drawing.Point(433, 39)
        Me.ListBoxycfy.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBoxycfy.Name = "ListBoxycfy"
        Me.ListBoxycfy.ScrollAlwaysVisible = True
        Me.ListBoxycfy.Size = New System.Drawing.Size(176, 184)
        Me.ListBoxycfy.TabIndex = 75
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(431, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 12)
        Me.Label24.TabIndex = 198
        Me.Label24.Text = "Label24"
        '
        'RichTextBoxzysm
        '
        Me.RichTextBoxzysm.Location = New System.Drawing.Point(615, 39)
        Me.RichTextBoxzysm.Margin = New System.Windows.Forms.Padding(2)
        Me.RichTextBoxzysm.Name = "RichTextBoxzysm"
        Me.RichTextBoxzysm.Size = New System.Drawing.Size(438, 219)
        Me.RichTextBoxzysm.TabIndex = 0
        Me.RichTextBoxzysm.Text = ""
        '
        'ComboBox_fanz
        '
        Me.ComboBox_fanz.FormattingEnabled = True
        Me.ComboBox_fanz.Items.AddRange(New Object() {"砂仁", "紫苏叶", "紫苏梗", "生姜", "大枣", "甘草"})
        Me.ComboBox_fanz.Location = New System.Drawing.Point(98, 131)
        Me.ComboBox_fanz.Name = "ComboBox_fanz"
        Me.ComboBox_fanz.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox_fanz.TabIndex = 202
        '
        'ComboBox_zyfs
        '
        Me.ComboBox_zyfs.FormattingEnabled = True
        Me.ComboBox_zyfs.Items.AddRange(New Object() {"", "一付", "二付", "三付", "四付", "五付", "六付", "七付", "八付", "九付", "十付", "十五付"})
        Me.ComboBox_zyfs.Location = New System.Drawing.Point(541, 233)
        Me.ComboBox_zyfs.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zyfs.Name = "ComboBox_zyfs"
        Me.ComboBox_zyfs.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox_zyfs.TabIndex = 81
        Me.ComboBox_zyfs.Text = "三副"
        '
        'ComboBox_zy
        '
        Me.ComboBox_zy.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_zy.FormattingEnabled = True
        Me.ComboBox_zy.Location = New System.Drawing.Point(98, 16)
        Me.ComboBox_zy.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zy.Name = "ComboBox_zy"
        Me.ComboBox_zy.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox_zy.Sorted = True
        Me.ComboBox_zy.TabIndex = 198
        Me.ComboBox_zy.Text = " "
        '
        'ComboBox_fy
        '
        Me.ComboBox_fy.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_fy.FormattingEnabled = True
        Me.ComboBox_fy.Location = New System.Drawing.Point(98, 44)
        Me.ComboBox_fy.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_fy.Name = "ComboBox_fy"
        Me.ComboBox_fy.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox_fy.Sorted = True
        Me.ComboBox_fy.TabIndex = 199
        '
        'ComboBox_zyao
        '
        Me.ComboBox_zyao.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_zyao.FormattingEnabled = True
        Me.ComboBox_zyao.Location = New System.Drawing.Point(98, 72)
        Me.ComboBox_zyao.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox_zyao.Name = "ComboBox_zyao"
        Me.ComboBox_zyao.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox_zyao.Sorted = True
        Me.ComboBox_zyao.TabIndex = 200
        '
        'ComboBoxsiyao
        '
        Me.ComboBoxsiyao.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBoxsiyao.FormattingEnabled = True
        Me.ComboBoxsiyao.Location = New System.Drawing.Point(98, 100)
        Me.ComboBoxsiyao.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxsiyao.MaxDropDownItems = 16
        Me.ComboBoxsiyao.Name = "ComboBoxsiyao"
        Me.ComboBoxsiyao.Size = New System.Drawing.Size(102, 20)
        Me.ComboBoxsiyao.TabIndex = 201
        '
        'Buttonqrfy
        '
        Me.Buttonqrfy.BackColor = System.Drawing.Color.Gainsboro
        Me.Buttonqrfy.Location = New System.Drawing.Point(436, 227)
        Me.Buttonqrfy.Name = "Buttonqrfy"
        Me.Buttonqrfy.Size = New System.Drawing.Size(100, 31)
        Me.Buttonqrfy.TabIndex = 110
        Me.Buttonqrfy.Text = "确认方药"
        Me.Buttonqrfy.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel8.Controls.Add(Me.Button61)
        Me.Panel8.Controls.Add(Me.ComboBoxyl)
        Me.Panel8.Controls.Add(Me.ClickButtonTjyw)
        Me.Panel8.Controls.Add(Me.Label93)
        Me.Panel8.Controls.Add(Me.ComboBox77)
        Me.Panel8.Controls.Add(Me.ComboBoxyf)
        Me.Panel8.Controls.Add(Me.Label94)
        Me.Panel8.Controls.Add(Me.ComboBoxywxc)
        Me.Panel8.Controls.Add(Me.Label95)
        Me.Panel8.Location = New System.Drawing.Point(202, 16)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(213, 138)
        Me.Panel8.TabIndex = 196
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(14, 94)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(43, 23)
        Me.Button61.TabIndex = 64
        Me.Button61.Text = "注意"
        Me.Button61.UseVisualStyleBackColor = True
        '
        'ComboBoxyl
        '
        Me.ComboBoxyl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxyl.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxyl.FormattingEnabled = True
        Me.ComboBoxyl.Items.AddRange(New Object() {"", "30", "24", "18", "15", "12", "9", "6", "3", "2", "1"})
        Me.ComboBoxyl.Location = New System.Drawing.Point(80, 36)
        Me.ComboBoxyl.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxyl.Name = "ComboBoxyl"
        Me.ComboBoxyl.Size = New System.Drawing.Size(80, 20)
        Me.ComboBoxyl.TabIndex = 63
        '
        'ClickButtonTjyw
        '
        Me.ClickButtonTjyw.BackColor = System.Drawing.Color.Gainsboro
        Me.ClickButtonTjyw.Location = New System.Drawing.Point(80, 92)
        Me.ClickButtonTjyw.Margin = New System.Windows.Forms.Padding(4)
        Me.ClickButtonTjyw.Name = "Buttontjyw"
        Me.ClickButtonTjyw.Size = New System.Drawing.Size(124, 25)
        Me.ClickButtonTjyw.TabIndex = 62
        Me.ClickButtonTjyw.Text = "添加中药"
        Me.ClickButtonTjyw.UseVisualStyleBackColor = False
        '
        'Label93
        '
        Me.Label93.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(12, 13)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(59, 12)
        Me.Label93.TabIndex = 61
        Me.Label93.Text = "所选药物:"
        '
        'ComboBox77
        '
        Me.ComboBox77.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBox77.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox77.FormattingEnabled = True
        Me.ComboBox77.Items.AddRange(New Object() {"克", "条", "对", "只"})
        Me.ComboBox77.Location = New System.Drawing.Point(166, 38)
        Me.ComboBox77.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox77.Name = "ComboBox77"
        Me.ComboBox77.Size = New System.Drawing.Size(38, 20)
        Me.ComboBox77.TabIndex = 60
        Me.ComboBox77.Text = "克"
        '
        'ComboBoxyf
        '
        Me.ComboBoxyf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxyf.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxyf.FormattingEnabled = True
        Me.ComboBoxyf.Items.AddRange(New Object() {"炒", "炒焦", "盐水炒", "土炒", "酒炒", "姜汁炒", "矾水炒", "炙", "醋炙", "清炙", "制", "炮", "先煎", "后下", "包煎", "粉冲服", "煅", "烊化冲服", "外敷患处"})
        Me.ComboBoxyf.Location = New System.Drawing.Point(80, 64)
        Me.ComboBoxyf.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxyf.Name = "ComboBoxyf"
        Me.ComboBoxyf.Size = New System.Drawing.Size(123, 20)
        Me.ComboBoxyf.TabIndex = 59
        '
        'Label94
        '
        Me.Label94.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(36, 71)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(35, 12)
        Me.Label94.TabIndex = 58
        Me.Label94.Text = "用法:"
        '
        'ComboBoxywxc
        '
        Me.ComboBoxywxc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxywxc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxywxc.FormattingEnabled = True
        Me.ComboBoxywxc.Location = New System.Drawing.Point(80, 10)
        Me.ComboBoxywxc.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxywxc.MaxDropDownItems = 30
        Me.ComboBoxywxc.Name = "ComboBoxywxc"
        Me.ComboBoxywxc.Size = New System.Drawing.Size(123, 20)
        Me.ComboBoxywxc.TabIndex = 57
        '
        'Label95
        '
        Me.Label95.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(36, 44)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(35, 12)
        Me.Label95.TabIndex = 55
        Me.Label95.Text = "用量:"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Location = New System.Drawing.Point(44, 137)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(48, 14)
        Me.TextBox6.TabIndex = 195
        Me.TextBox6.Text = "反佐"
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Location = New System.Drawing.Point(5, 101)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(88, 14)
        Me.TextBox19.TabIndex = 193
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Location = New System.Drawing.Point(5, 72)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(88, 14)
        Me.TextBox18.TabIndex = 192
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Location = New System.Drawing.Point(5, 45)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(88, 14)
        Me.TextBox17.TabIndex = 191
        Me.TextBox17.WordWrap = False
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.CausesValidation = False
        Me.TextBox16.Location = New System.Drawing.Point(5, 19)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(88, 14)
        Me.TextBox16.TabIndex = 190
        Me.TextBox16.TabStop = False
        Me.TextBox16.WordWrap = False
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox11.Controls.Add(Me.GroupBox18)
        Me.GroupBox11.Controls.Add(Me.ComboBox_fj)
        Me.GroupBox11.Controls.Add(Me.GroupBox13)
        Me.GroupBox11.Controls.Add(Me.TextBox5)
        Me.GroupBox11.Controls.Add(Me.Label90)
        Me.GroupBox11.Controls.Add(Me.Label89)
        Me.GroupBox11.Controls.Add(Me.Label88)
        Me.GroupBox11.Controls.Add(Me.Label87)
        Me.GroupBox11.Controls.Add(Me.TextBox_zxzx)
        Me.GroupBox11.Controls.Add(Me.TextBox1_zzzf)
        Me.GroupBox11.Controls.Add(Me.ListBoxzyzx)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox11.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(1075, 250)
        Me.GroupBox11.TabIndex = 90
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "中医基本证型病机"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.ListBoxfyzc)
        Me.GroupBox18.Controls.Add(Me.Buttontjfj)
        Me.GroupBox18.Controls.Add(Me.ComboBoxyzs)
        Me.GroupBox18.Controls.Add(Me.ComboBoxbili)
        Me.GroupBox18.Controls.Add(Me.Labelyl)
        Me.GroupBox18.Location = New System.Drawing.Point(327, 17)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(282, 227)
        Me.GroupBox18.TabIndex = 196
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "方药组成"
        '
        'ListBoxfyzc
        '
        Me.ListBoxfyzc.FormattingEnabled = True
        Me.ListBoxfyzc.ItemHeight = 12
        Me.ListBoxfyzc.Location = New System.Drawing.Point(19, 20)
        Me.ListBoxfyzc.Name = "ListBoxfyzc"
        Me.ListBoxfyzc.ScrollAlwaysVisible = True
        Me.ListBoxfyzc.Size = New System.Drawing.Size(257, 160)
        Me.ListBoxfyzc.TabIndex = 73
        '
        'Buttontjfj
        '
        Me.Buttontjfj.AutoSize = True
        Me.Buttontjfj.BackColor = System.Drawing.Color.Gainsboro
        Me.Buttontjfj.Location = New System.Drawing.Point(185, 190)
        Me.Buttontjfj.Name = "Buttontjfj"
        Me.Buttontjfj.Size = New System.Drawing.Size(73, 31)
        Me.Buttontjfj.TabIndex = 77
        Me.Buttontjfj.Text = "原方全选"
        Me.Buttontjfj.UseVisualStyleBackColor = False
        '
        'ComboBoxyzs
        '
        Me.ComboBoxyzs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxyzs.FormattingEnabled = True
        Me.ComboBoxyzs.Items.AddRange(New Object() {"*", "/"})
        Me.ComboBoxyzs.Location = New System.Drawing.Point(86, 194)
        Me.ComboBoxyzs.Name = "ComboBoxyzs"
        Me.ComboBoxyzs.Size = New System.Drawing.Size(44, 20)
        Me.ComboBoxyzs.TabIndex = 76
        Me.ComboBoxyzs.Text = "*"
        '
        'ComboBoxbili
        '
        Me.ComboBoxbili.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxbili.FormattingEnabled = True
        Me.ComboBoxbili.Items.AddRange(New Object() {"", "0.01", "0.025", "0.05", "0.1", "0.5", "1", "1.5", "2", "3", "4"})
        Me.ComboBoxbili.Location = New System.Drawing.Point(124, 194)
        Me.ComboBoxbili.Name = "ComboBoxbili"
        Me.ComboBoxbili.Size = New System.Drawing.Size(55, 20)
        Me.ComboBoxbili.TabIndex = 74
        Me.ComboBoxbili.Text = "1"
        '
        'Labelyl
        '
        Me.Labelyl.AutoSize = True
        Me.Labelyl.Location = New System.Drawing.Point(27, 199)
        Me.Labelyl.Name = "Labelyl"
        Me.Labelyl.Size = New System.Drawing.Size(53, 12)
        Me.Labelyl.TabIndex = 75
        Me.Labelyl.Text = "用量比例"
        '
        'ComboBox_fj
        '
        Me.ComboBox_fj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_fj.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox_fj.FormattingEnabled = True
        Me.ComboBox_fj.Location = New System.Drawing.Point(74, 166)
        Me.ComboBox_fj.Name = "ComboBox_fj"
        Me.ComboBox_fj.Size = New System.Drawing.Size(247, 20)
        Me.ComboBox_fj.Sorted = True
        Me.ComboBox_fj.TabIndex = 187
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox13.Controls.Add(Me.Label51)
        Me.GroupBox13.Controls.Add(Me.FlowLayoutPanel6)
        Me.GroupBox13.Controls.Add(Me.ListBoxzczz)
        Me.GroupBox13.Controls.Add(Me.ListBoxyxzz)
        Me.GroupBox13.Location = New System.Drawing.Point(615, 20)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Size = New System.Drawing.Size(448, 224)
        Me.GroupBox13.TabIndex = 151
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "其他症状"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(5, 131)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(53, 12)
        Me.Label51.TabIndex = 152
        Me.Label51.Text = "已选症状"
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button35)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button36)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button37)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button38)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button39)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button40)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button41)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button42)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button43)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button44)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button45)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button46)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button47)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button48)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button49)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button50)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button51)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button52)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button53)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button54)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button55)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button56)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button57)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button58)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button59)
        Me.FlowLayoutPanel6.Controls.Add(Me.Button60)
        Me.FlowLayoutPanel6.Controls.Add(Me.TextBox4)
        Me.FlowLayoutPanel6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(202, 14)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(240, 204)
        Me.FlowLayoutPanel6.TabIndex = 151
        '
        'Button35
        '
        Me.Button35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button35.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button36.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button37.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button38.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button38.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button39.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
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
        Me.Button40.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button40.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button40.Location = New System.Drawing.Point(198, 3)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(33, 23)
        Me.Button40.TabIndex = 5
        Me.Button40.Text = "F"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button41.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button41.Location = New System.Drawing.Point(3, 32)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(33, 23)
        Me.Button41.TabIndex = 6
        Me.Button41.Text = "G"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button42.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button42.Location = New System.Drawing.Point(42, 32)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(33, 23)
        Me.Button42.TabIndex = 7
        Me.Button42.Text = "H"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button43.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button43.Location = New System.Drawing.Point(81, 32)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(33, 23)
        Me.Button43.TabIndex = 8
        Me.Button43.Text = "I"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button44.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button44.Location = New System.Drawing.Point(120, 32)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(33, 23)
        Me.Button44.TabIndex = 9
        Me.Button44.Text = "J"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button45.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button45.Location = New System.Drawing.Point(159, 32)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(33, 23)
        Me.Button45.TabIndex = 10
        Me.Button45.Text = "K"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button46.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button46.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button46.Location = New System.Drawing.Point(198, 32)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(33, 23)
        Me.Button46.TabIndex = 11
        Me.Button46.Text = "L"
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button47.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button47.Location = New System.Drawing.Point(3, 61)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(33, 23)
        Me.Button47.TabIndex = 12
        Me.Button47.Text = "M"
        Me.Button47.UseVisualStyleBackColor = True
        '
        'Button48
        '
        Me.Button48.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button48.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button48.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button48.Location = New System.Drawing.Point(42, 61)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(33, 23)
        Me.Button48.TabIndex = 13
        Me.Button48.Text = "N"
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button49.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button49.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button49.Location = New System.Drawing.Point(81, 61)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(33, 23)
        Me.Button49.TabIndex = 14
        Me.Button49.Text = "O"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Button50
        '
        Me.Button50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button50.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button50.Location = New System.Drawing.Point(120, 61)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(33, 23)
        Me.Button50.TabIndex = 15
        Me.Button50.Text = "P"
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Button51
        '
        Me.Button51.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button51.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button51.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button51.Location = New System.Drawing.Point(159, 61)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(33, 23)
        Me.Button51.TabIndex = 16
        Me.Button51.Text = "Q"
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Button52
        '
        Me.Button52.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button52.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button52.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button52.Location = New System.Drawing.Point(198, 61)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(33, 23)
        Me.Button52.TabIndex = 17
        Me.Button52.Text = "R"
        Me.Button52.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button53.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button53.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button53.Location = New System.Drawing.Point(3, 90)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(33, 23)
        Me.Button53.TabIndex = 18
        Me.Button53.Text = "S"
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Button54
        '
        Me.Button54.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

End Class
