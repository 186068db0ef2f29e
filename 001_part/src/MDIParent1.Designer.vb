<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.界面风格ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.默认ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.清爽ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.古典ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.蔚蓝ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.清空ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.修改登录信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.清空复位ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.清空复位ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.注册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.主页ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.LicenseControl = New Axzyxt.Axzyjb()
        Me.MenuStrip.SuspendLayout()
        CType(Me.LicenseControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.AutoSize = False
        Me.MenuStrip.BackColor = System.Drawing.Color.White
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.设置ToolStripMenuItem, Me.清空复位ToolStripMenuItem, Me.更新ToolStripMenuItem, Me.HelpMenu, Me.ToolStripMenuItem2})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.MenuStrip.Size = New System.Drawing.Size(1197, 20)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.TabStop = True
        Me.MenuStrip.Text = "MenuStrip"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.AccessibleRole = System.Windows.Forms.AccessibleRole.Cursor
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeyDisplayString = ""
        Me.ToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(60, 20)
        Me.ToolStripMenuItem1.Text = "开始"
        '
        '设置ToolStripMenuItem
        '
        Me.设置ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.界面风格ToolStripMenuItem, Me.修改登录信息ToolStripMenuItem})
        Me.设置ToolStripMenuItem.Image = CType(resources.GetObject("设置ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.设置ToolStripMenuItem.Name = "设置ToolStripMenuItem"
        Me.设置ToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.设置ToolStripMenuItem.Text = "设置"
        '
        '界面风格ToolStripMenuItem
        '
        Me.界面风格ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.默认ToolStripMenuItem, Me.清爽ToolStripMenuItem, Me.古典ToolStripMenuItem, Me.蔚蓝ToolStripMenuItem, Me.清空ToolStripMenuItem})
        Me.界面风格ToolStripMenuItem.Name = "界面风格ToolStripMenuItem"
        Me.界面风格ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.界面风格ToolStripMenuItem.Text = "界面风格"
        '
        '默认ToolStripMenuItem
        '
        Me.默认ToolStripMenuItem.Checked = True
        Me.默认ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.默认ToolStripMenuItem.Name = "默认ToolStripMenuItem"
        Me.默认ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.默认ToolStripMenuItem.Text = "默认"
        '
        '清爽ToolStripMenuItem
        '
        Me.清爽ToolStripMenuItem.Name = "清爽ToolStripMenuItem"
        Me.清爽ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.清爽ToolStripMenuItem.Text = "清爽"
        '
        '古典ToolStripMenuItem
        '
        Me.古典ToolStripMenuItem.Name = "古典ToolStripMenuItem"
        Me.古典ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.古典ToolStripMenuItem.Text = "古典"
        '
        '蔚蓝ToolStripMenuItem
        '
        Me.蔚蓝ToolStripMenuItem.Name = "蔚蓝ToolStripMenuItem"
        Me.蔚蓝ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.蔚蓝ToolStripMenuItem.Text = "蔚蓝"
        '
        '清空ToolStripMenuItem
        '
        Me.清空ToolStripMenuItem.Name = "清空ToolStripMenuItem"
        Me.清空ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.清空ToolStripMenuItem.Text = "清空"
        '
        '修改登录信息ToolStripMenuItem
        '
        Me.修改登录信息ToolStripMenuItem.Name = "修改登录信息ToolStripMenuItem"
        Me.修改登录信息ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.修改登录信息ToolStripMenuItem.Text = "修改登录信息"
        '
        '清空复位ToolStripMenuItem
        '
        Me.清空复位ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.清空复位ToolStripMenuItem1})
        Me.清空复位ToolStripMenuItem.Image = CType(resources.GetObject("清空复位ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.清空复位ToolStripMenuItem.Name = "清空复位ToolStripMenuItem"
        Me.清空复位ToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.清空复位ToolStripMenuItem.Text = "数据清理"
        '
        '清空复位ToolStripMenuItem1
        '
        Me.清空复位ToolStripMenuItem1.Name = "清空复位ToolStripMenuItem1"
        Me.清空复位ToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.清空复位ToolStripMenuItem1.Text = "清空复位"
        '
        '更新ToolStripMenuItem
        '
        Me.更新ToolStripMenuItem.Image = My.Resources.Resources.XtsjImage
        Me.更新ToolStripMenuItem.Name = "更新ToolStripMenuItem"
        Me.更新ToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.更新ToolStripMenuItem.Text = "更新"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator8, Me.注册ToolStripMenuItem, Me.主页ToolStripMenuItem})
        Me.HelpMenu.Image = CType(resources.GetObject("HelpMenu.Image"), System.Drawing.Image)
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(77, 20)
        Me.HelpMenu.Text = "帮助(&H)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(193, 6)
        '
        '注册ToolStripMenuItem
        '
        Me.注册ToolStripMenuItem.Image = My.Resources.Resources.Project1
        Me.注册ToolStripMenuItem.Name = "注册ToolStripMenuItem"
        Me.注册ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.注册ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.注册ToolStripMenuItem.Text = "注册(&R)"
        '
        '主页ToolStripMenuItem
        '
        Me.主页ToolStripMenuItem.Name = "主页ToolStripMenuItem"
        Me.主页ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.主页ToolStripMenuItem.Text = "主页（最新版本下载）"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(12, 20)
        '
        'LicenseControl
        '
        Me.LicenseControl.Enabled = True
        Me.LicenseControl.Location = New System.Drawing.Point(503, 491)
        Me.LicenseControl.Name = "Axzyjb1"
        Me.LicenseControl.OcxState = CType(resources.GetObject("Axzyjb1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.LicenseControl.Size = New System.Drawing.Size(32, 31)
        Me.LicenseControl.TabIndex = 9
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Zy551Image
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1197, 577)
        Me.Controls.Add(Me.LicenseControl)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIParent1"
        Me.Text = "中医疾病辨治(辅助)系统"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.LicenseControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents 清空复位ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 更新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 界面风格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 默认ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 注册ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改登录信息ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseControl As Axzyxt.Axzyjb
    Friend WithEvents 主页ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 清爽ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 古典ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 蔚蓝ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 清空复位ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 清空ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
