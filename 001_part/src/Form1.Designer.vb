Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.CheckBox_yx = New System.Windows.Forms.CheckBox
        Me.TabControl5 = New System.Windows.Forms.TabControl
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.ComboBox_yxzz = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.Button62 = New System.Windows.Forms.Button
        Me.DateTimePicker1_bl = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2_bl = New System.Windows.Forms.DateTimePicker
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.删除病人ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripProgressBar2 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印处方ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印病历ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.ContextMenuStrip_sx = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.刷新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.确定刷新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanel9 = New System.Windows.Forms.FlowLayoutPanel
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox_zhxm = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox_GQBS = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox_yegms = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBox_zuzi = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.ComboBox_ZYE = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.ComboBo_lxfs = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBox_Hｙ = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox_sfzh = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBox_mz = New System.Windows.Forms.ComboBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.ComboBox_jg = New System.Windows.Forms.ComboBox
        Me.ComboBox_NL = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox_xb = New System.Windows.Forms.ComboBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.RadioButton_bnfy = New System.Windows.Forms.RadioButton
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button1_bl = New System.Windows.Forms.Button
        Me.Label75 = New System.Windows.Forms.Label
        Me.ComboBox_blzyzz = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox_xyjb = New System.Windows.Forms.ComboBox
        Me.RadioButton1_bl = New System.Windows.Forms.RadioButton
        Me.Label72 = New System.Windows.Forms.Label
        Me.RadioButton3_bl = New System.Windows.Forms.RadioButton
        Me.Button5 = New System.Windows.Forms.Button
        Me.RadioButton2_bl = New System.Windows.Forms.RadioButton
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.TextBox13_bl = New System.Windows.Forms.TextBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.FlowLayoutPanel11 = New System.Windows.Forms.FlowLayoutPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ComboBox_xzbszz = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox_hzzyzz = New System.Windows.Forms.ComboBox
        Me.TextBox_bszz = New System.Windows.Forms.TextBox
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.TextBox_zyzzsj = New System.Windows.Forms.TextBox
        Me.ComboBox_zztd = New System.Windows.Forms.ComboBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button31 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox_xyjbmc = New System.Windows.Forms.ComboBox
        Me.ComboBox_xyjbfk = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBox_ZLXG = New System.Windows.Forms.ComboBox
        Me.ComboBox_ZLFF = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.ComboBox_ZQZD = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ComboBox_ZLDD = New System.Windows.Forms.ComboBox
        Me.ComboBox_FBZZ = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.ComboBox_FBYY = New System.Windows.Forms.ComboBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ComboBox64 = New System.Windows.Forms.ComboBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.ComboBox63 = New System.Windows.Forms.ComboBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.ComboBox49 = New System.Windows.Forms.ComboBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.ComboBox26 = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.ComboBox27 = New System.Windows.Forms.ComboBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.ComboBox32 = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label139 = New System.Windows.Forms.Label
        Me.ComboBox74 = New System.Windows.Forms.ComboBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.ComboBox73 = New System.Windows.Forms.ComboBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.ComboBox59 = New System.Windows.Forms.ComboBox
        Me.ComboBox50 = New System.Windows.Forms.ComboBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.ComboBox51 = New System.Windows.Forms.ComboBox
        Me.ComboBox57 = New System.Windows.Forms.ComboBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.ComboBox56 = New System.Windows.Forms.ComboBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ListBox6 = New System.Windows.Forms.ListBox
        Me.ListBox5 = New System.Windows.Forms.ListBox
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox_zzjs = New System.Windows.Forms.ComboBox
        Me.ComboBoxzyfycl = New System.Windows.Forms.ComboBox
        Me.ComboBoxzyzybz = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.ComboBox_MAIWEI1 = New System.Windows.Forms.ComboBox
        Me.ComboBox_MAIL1 = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.ComboBox_MAIYLWL1 = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.ComboBox_MAIX11 = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.ComboBox_MAIX12 = New System.Windows.Forms.ComboBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.ComboBox_zsmaiwei = New System.Windows.Forms.ComboBox
        Me.ComboBox_xs = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.ComboBox_ysmx = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.ComboBox_ysmail = New System.Windows.Forms.ComboBox
        Me.ComboBox_ysmx1 = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ComboBox_MAIWEI = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.ComboBox_MAIYLWL = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.ComboBox_MAIX1 = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.ComboBox_MAIL = New System.Windows.Forms.ComboBox
        Me.ComboBox_MAIX2 = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.ComboBox_setai = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.ComboBox_ses = New System.Windows.Forms.ComboBox
        Me.ComboBox_sesfb = New System.Windows.Forms.ComboBox
        Me.ComboBox_SEXING = New System.Windows.Forms.ComboBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.ComboBox_SEXTAI = New System.Windows.Forms.ComboBox
        Me.ComboBox_stfb = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.ComboBox_SEYJWJ = New System.Windows.Forms.ComboBox
        Me.Button63 = New System.Windows.Forms.Button
        Me.FlowLayoutPanel12 = New System.Windows.Forms.FlowLayoutPanel
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanel10 = New System.Windows.Forms.FlowLayoutPanel
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ComboBox_zyjbbc = New System.Windows.Forms.ComboBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.ListBox4 = New System.Windows.Forms.ListBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.ComboBoxxjb = New System.Windows.Forms.ComboBox
        Me.Button_qrjb = New System.Windows.Forms.Button
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.CheckedListBox3 = New System.Windows.Forms.CheckedListBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.ListBox_XYJBSSXT = New System.Windows.Forms.ListBox
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.ListBox10 = New System.Windows.Forms.ListBox
        Me.ListBoxycfy = New System.Windows.Forms.ListBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.RichTextBoxzysm = New System.Windows.Forms.RichTextBox
        Me.ComboBox_fanz = New System.Windows.Forms.ComboBox
        Me.ComboBox_zyfs = New System.Windows.Forms.ComboBox
        Me.ComboBox_zy = New System.Windows.Forms.ComboBox
        Me.ComboBox_fy = New System.Windows.Forms.ComboBox
        Me.ComboBox_zyao = New System.Windows.Forms.ComboBox
        Me.ComboBoxsiyao = New System.Windows.Forms.ComboBox
        Me.Buttonqrfy = New System.Windows.Forms.Button
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Button61 = New System.Windows.Forms.Button
        Me.ComboBoxyl = New System.Windows.Forms.ComboBox
        Me.ClickButtonTjyw = New System.Windows.Forms.Button
        Me.Label93 = New System.Windows.Forms.Label
        Me.ComboBox77 = New System.Windows.Forms.ComboBox
        Me.ComboBoxyf = New System.Windows.Forms.ComboBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.ComboBoxywxc = New System.Windows.Forms.ComboBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.ListBoxfyzc = New System.Windows.Forms.ListBox
        Me.Buttontjfj = New System.Windows.Forms.Button
        Me.ComboBoxyzs = New System.Windows.Forms.ComboBox
        Me.ComboBoxbili = New System.Windows.Forms.ComboBox
        Me.Labelyl = New System.Windows.Forms.Label
        Me.ComboBox_fj = New System.Windows.Forms.ComboBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button37 = New System.Windows.Forms.Button
        Me.Button38 = New System.Windows.Forms.Button
        Me.Button39 = New System.Windows.Forms.Button
        Me.Button40 = New System.Windows.Forms.Button
        Me.Button41 = New System.Windows.Forms.Button
        Me.Button42 = New System.Windows.Forms.Button
        Me.Button43 = New System.Windows.Forms.Button
        Me.Button44 = New System.Windows.Forms.Button
        Me.Button45 = New System.Windows.Forms.Button
        Me.Button46 = New System.Windows.Forms.Button
        Me.Button47 = New System.Windows.Forms.Button
        Me.Button48 = New System.Windows.Forms.Button
        Me.Button49 = New System.Windows.Forms.Button
        Me.Button50 = New System.Windows.Forms.Button
        Me.Button51 = New System.Windows.Forms.Button
        Me.Button52 = New System.Windows.Forms.Button
        Me.Button53 = New System.Windows.Forms.Button
        Me.Button54 = New System.Windows.Forms.Button
        Me.Button55 = New System.Windows.Forms.Button
        Me.Button56 = New System.Windows.Forms.Button
        Me.Button57 = New System.Windows.Forms.Button
        Me.Button58 = New System.Windows.Forms.Button
        Me.Button59 = New System.Windows.Forms.Button
        Me.Button60 = New System.Windows.Forms.Button
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.ListBoxzczz = New System.Windows.Forms.ListBox
        Me.ListBoxyxzz = New System.Windows.Forms.ListBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.TextBox_zxzx = New System.Windows.Forms.TextBox
        Me.TextBox1_zzzf = New System.Windows.Forms.TextBox
        Me.ListBoxzyzx = New System.Windows.Forms.ListBox
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.FlowLayoutPanel14 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel_zymzbl = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label78 = New System.Windows.Forms.Label
        Me.ComboBox_zhxm1 = New System.Windows.Forms.ComboBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.ComboBox_xb1 = New System.Windows.Forms.ComboBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.ComboBox_NL1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2_1 = New System.Windows.Forms.ComboBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.ComboBox_jg1 = New System.Windows.Forms.ComboBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.ComboBox_mz1 = New System.Windows.Forms.ComboBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.ComboBox_Hｙ1 = New System.Windows.Forms.ComboBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.ComboBox_ZYE1 = New System.Windows.Forms.ComboBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.ComboBox_zuzi1 = New System.Windows.Forms.ComboBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.ComboBo_lxfs1 = New System.Windows.Forms.ComboBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.TextBox_sfzh1 = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.TextBox_yegms1 = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.TextBox_GQBS1 = New System.Windows.Forms.TextBox
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.TextBox_zybz = New System.Windows.Forms.TextBox
        Me.TextBox_zysz = New System.Windows.Forms.TextBox
        Me.TextBox_xbs = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox_blxyzd = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.TextBox_zs = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.Panel_zymzcf = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel8 = New System.Windows.Forms.FlowLayoutPanel
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.DiagnosisBox = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox_cfzysx = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label_cfxsqm = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label_cfxm = New System.Windows.Forms.Label
        Me.Label_cfxb = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label_cfnl = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox
        Me.ListBox7 = New System.Windows.Forms.ListBox
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.ContextMenuStrip_sx.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.FlowLayoutPanel9.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.FlowLayoutPanel11.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.FlowLayoutPanel10.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.FlowLayoutPanel14.SuspendLayout()
        Me.Panel_zymzbl.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.Panel_zymzcf.SuspendLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(2)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl4)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MenuStrip1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1259, 635)
        Me.SplitContainer1.SplitterDistance = 174
        Me.SplitContainer1.SplitterWidth = 3
        Me.SplitContainer1.TabIndex = 1
        '
        'TabControl4
        '
        Me.TabControl4.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl4.Controls.Add(Me.TabPage10)
        Me.TabControl4.Controls.Add(Me.TabPage11)
        Me.TabControl4.Controls.Add(Me.TabPage12)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(0, 0)
        Me.TabControl4.Margin = New System.Windows.Forms.Padding(1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(170, 631)
        Me.TabControl4.TabIndex = 251
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.TreeView1)
        Me.TabPage10.Location = New System.Drawing.Point(4, 25)
        Me.TabPage10.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(162, 602)
        Me.TabPage10.TabIndex = 0
        Me.TabPage10.Text = "病位症状"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TreeView1.Indent = 10
        Me.TreeView1.LineColor = System.Drawing.Color.MediumBlue
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(1)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(162, 602)
        Me.TreeView1.TabIndex = 250
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.TextBox8)
        Me.TabPage11.Controls.Add(Me.Label59)
        Me.TabPage11.Controls.Add(Me.ListBox2)
        Me.TabPage11.Controls.Add(Me.Label61)
        Me.TabPage11.Location = New System.Drawing.Point(4, 25)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(162, 602)
        Me.TabPage11.TabIndex = 2
        Me.TabPage11.Text = "全部症状"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(5, 28)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(147, 21)
        Me.TextBox8.TabIndex = 256
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(6, 8)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 12)
        Me.Label59.TabIndex = 255
        Me.Label59.Text = "病症查找"
        '
        'ListBox2
        '
        Me.ListBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 12
        Me.ListBox2.Location = New System.Drawing.Point(0, 53)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(158, 532)
        Me.ListBox2.Sorted = True
        Me.ListBox2.TabIndex = 254
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(6, 8)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(0, 12)
        Me.Label61.TabIndex = 1
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.CheckBox_yx)
        Me.TabPage12.Controls.Add(Me.TabControl5)
        Me.TabPage12.Controls.Add(Me.Label66)
        Me.TabPage12.Controls.Add(Me.Label70)
        Me.TabPage12.Controls.Add(Me.ListBox1)
        Me.TabPage12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.TabPage12.Location = New System.Drawing.Point(4, 25)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(162, 602)
        Me.TabPage12.TabIndex = 1
        Me.TabPage12.Text = "已诊患者"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'CheckBox_yx
        '
        Me.CheckBox_yx.AutoSize = True
        Me.CheckBox_yx.Location = New System.Drawing.Point(5, 27)
        Me.CheckBox_yx.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_yx.Name = "CheckBox_yx"
        Me.CheckBox_yx.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_yx.TabIndex = 255
        Me.CheckBox_yx.Text = "有效"
        Me.CheckBox_yx.UseVisualStyleBackColor = True
        '
        'TabControl5
        '
        Me.TabControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl5.Controls.Add(Me.TabPage13)
        Me.TabControl5.Controls.Add(Me.TabPage14)
        Me.TabControl5.Controls.Add(Me.TabPage15)
        Me.TabControl5.Location = New System.Drawing.Point(3, 46)
        Me.TabControl5.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(158, 121)
        Me.TabControl5.TabIndex = 254
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.TextBox7)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage13.Size = New System.Drawing.Size(150, 95)
        Me.TabPage13.TabIndex = 0
        Me.TabPage13.Text = "姓名"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(3, 27)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(142, 21)
        Me.TextBox7.TabIndex = 250
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.ComboBox_yxzz)
        Me.TabPage14.Controls.Add(Me.Button1)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage14.Size = New System.Drawing.Size(150, 95)
        Me.TabPage14.TabIndex = 1
        Me.TabPage14.Text = "主诉"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'ComboBox_yxzz
        '
        Me.ComboBox_yxzz.DropDownWidth = 230
        Me.ComboBox_yxzz.FormattingEnabled = True
        Me.ComboBox_yxzz.Location = New System.Drawing.Point(4, 5)
        Me.ComboBox_yxzz.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox_yxzz.Name = "ComboBox_yxzz"
        Me.ComboBox_yxzz.Size = New System.Drawing.Size(143, 20)
        Me.ComboBox_yxzz.Sorted = True
        Me.ComboBox_yxzz.TabIndex = 194
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(14, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 23)
        Me.Button1.TabIndex = 193
        Me.Button1.Text = "查询"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Button62)
        Me.TabPage15.Controls.Add(Me.DateTimePicker1_bl)
        Me.TabPage15.Controls.Add(Me.DateTimePicker2_bl)
        Me.TabPage15.Controls.Add(Me.Label92)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(150, 95)
        Me.TabPage15.TabIndex = 2
        Me.TabPage15.Text = "时间"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'Button62
        '
        Me.Button62.Location = New System.Drawing.Point(37, 74)
        Me.Button62.Margin = New System.Windows.Forms.Padding(2)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(56, 18)
        Me.Button62.TabIndex = 192
        Me.Button62.Text = "Button62"
        Me.Button62.UseVisualStyleBackColor = True
        '
        'DateTimePicker1_bl
        '
        Me.DateTimePicker1_bl.Location = New System.Drawing.Point(3, 7)
        Me.DateTimePicker1_bl.Name = "DateTimePicker1_bl"
        Me.DateTimePicker1_bl.ShowUpDown = True
        Me.DateTimePicker1_bl.Size = New System.Drawing.Size(146, 21)
        Me.DateTimePicker1_bl.TabIndex = 190
        Me.DateTimePicker1_bl.Value = New Date(2016, 9, 8, 0, 0, 0, 0)
        '
        'DateTimePicker2_bl
        '
        Me.DateTimePicker2_bl.Location = New System.Drawing.Point(3, 47)
        Me.DateTimePicker2_bl.Name = "DateTimePicker2_bl"
        Me.DateTimePicker2_bl.ShowUpDown = True
        Me.DateTimePicker2_bl.Size = New System.Drawing.Size(146, 21)
        Me.DateTimePicker2_bl.TabIndex = 191
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(59, 30)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(17, 12)
        Me.Label92.TabIndex = 188
        Me.Label92.Text = "至"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(158, 30)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(0, 12)
        Me.Label66.TabIndex = 253
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(6, 4)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(0, 12)
        Me.Label70.TabIndex = 251
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(3, 178)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(157, 396)
        Me.ListBox1.TabIndex = 192
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.删除病人ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(141, 26)
        '
        '删除病人ToolStripMenuItem
        '
        Me.删除病人ToolStripMenuItem.Name = "删除病人ToolStripMenuItem"
        Me.删除病人ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.删除病人ToolStripMenuItem.Text = "删除病人"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AllowMerge = False
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.Font = New System.Drawing.Font("宋体", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(14, 14)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripProgressBar1, Me.ToolStripProgressBar2, Me.ToolStripTextBox1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 573)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1078, 27)
        Me.ToolStrip2.TabIndex = 3
        Me.ToolStrip2.Text = "ToolStrip2"
        Me.ToolStrip2.Visible = False
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoToolTip = True
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(35, 24)
        Me.ToolStripLabel1.Text = "进程："
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(0, 24)
        '
        'ToolStripProgressBar2
        '
        Me.ToolStripProgressBar2.Name = "ToolStripProgressBar2"
        Me.ToolStripProgressBar2.Size = New System.Drawing.Size(525, 24)
        Me.ToolStripProgressBar2.Step = 1
        Me.ToolStripProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ToolStripTextBox1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(151, 27)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存ToolStripMenuItem, Me.打印ToolStripMenuItem, Me.ToolStripTextBox2})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(1078, 25)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Enabled = False
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(44, 21)
        Me.保存ToolStripMenuItem.Text = "保存"
        '
        '打印ToolStripMenuItem
        '
        Me.打印ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打印处方ToolStripMenuItem, Me.打印病历ToolStripMenuItem})
        Me.打印ToolStripMenuItem.Name = "打印ToolStripMenuItem"
        Me.打印ToolStripMenuItem.Size = New System.Drawing.Size(44, 21)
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
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox2.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripTextBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(500, 21)
        Me.ToolStripTextBox2.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.ContextMenuStrip = Me.ContextMenuStrip_sx
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage16)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(2, 27)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1083, 600)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 1
        '
        'ContextMenuStrip_sx
        '
        Me.ContextMenuStrip_sx.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.刷新ToolStripMenuItem})
        Me.ContextMenuStrip_sx.Name = "ContextMenuStrip_sx"
        Me.ContextMenuStrip_sx.Size = New System.Drawing.Size(125, 26)
        '
        '刷新ToolStripMenuItem
        '
        Me.刷新ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.确定刷新ToolStripMenuItem})
        Me.刷新ToolStripMenuItem.Name = "刷新ToolStripMenuItem"
        Me.刷新ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.刷新ToolStripMenuItem.Text = "重新开始"
        '
        '确定刷新ToolStripMenuItem
        '
        Me.确定刷新ToolStripMenuItem.Name = "确定刷新ToolStripMenuItem"
        Me.确定刷新ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.确定刷新ToolStripMenuItem.Text = "清空"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage1.Controls.Add(Me.FlowLayoutPanel9)
        Me.TabPage1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(1075, 574)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "病人信息"
        '
        'FlowLayoutPanel9
        '
        Me.FlowLayoutPanel9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel9.BackColor = System.Drawing.Color.Gainsboro
        Me.FlowLayoutPanel9.Controls.Add(Me.GroupBox16)
        Me.FlowLayoutPanel9.Controls.Add(Me.GroupBox15)
        Me.FlowLayoutPanel9.Location = New System.Drawing.Point(2, 2)
        Me.FlowLayoutPanel9.Margin = New System.Windows.Forms.Padding(2)
        Me.FlowLayoutPanel9.Name = "FlowLayoutPanel9"
        Me.FlowLayoutPanel9.Size = New System.Drawing.Size(986, 570)
        Me.FlowLayoutPanel9.TabIndex = 259
        '
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox16.Controls.Add(Me.Label2)
        Me.GroupBox16.Controls.Add(Me.ComboBox2)
        Me.GroupBox16.Controls.Add(Me.ComboBox_zhxm)
        Me.GroupBox16.Controls.Add(Me.Label4)
        Me.GroupBox16.Controls.Add(Me.Label5)
        Me.GroupBox16.Controls.Add(Me.TextBox_GQBS)
        Me.GroupBox16.Controls.Add(Me.Label18)
        Me.GroupBox16.Controls.Add(Me.TextBox_yegms)
        Me.GroupBox16.Controls.Add(Me.Label15)
        Me.GroupBox16.Controls.Add(Me.ComboBox_zuzi)
        Me.GroupBox16.Controls.Add(Me.Label17)
        Me.GroupBox16.Controls.Add(Me.ComboBox_ZYE)
        Me.GroupBox16.Controls.Add(Me.Label25)
        Me.GroupBox16.Controls.Add(Me.ComboBo_lxfs)
        Me.GroupBox16.Controls.Add(Me.Label14)
        Me.GroupBox16.Controls.Add(Me.ComboBox_Hｙ)
        Me.GroupBox16.Controls.Add(Me.Label16)
        Me.GroupBox16.Controls.Add(Me.TextBox_sfzh)
        Me.GroupBox16.Controls.Add(Me.Label8)
        Me.GroupBox16.Controls.Add(Me.ComboBox_mz)
        Me.GroupBox16.Controls.Add(Me.Label55)
        Me.GroupBox16.Controls.Add(Me.ComboBox_jg)
        Me.GroupBox16.Controls.Add(Me.ComboBox_NL)
        Me.GroupBox16.Controls.Add(Me.Label3)
        Me.GroupBox16.Controls.Add(Me.ComboBox_xb)
        Me.GroupBox16.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox16.Size = New System.Drawing.Size(990, 237)
        Me.GroupBox16.TabIndex = 258
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "一般情况"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(12, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.Label2.Name = "Label2"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub
End Class
