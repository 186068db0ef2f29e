<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeLoginForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_dqmm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_xyhm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_xmm As System.Windows.Forms.TextBox
    Friend WithEvents Button_qd As System.Windows.Forms.Button
    Friend WithEvents Button_qx As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_dqmm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_xyhm = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_xmm = New System.Windows.Forms.TextBox()
        Me.Button_qd = New System.Windows.Forms.Button()
        Me.Button_qx = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "当前密码"
        '
        'TextBox_dqmm
        '
        Me.TextBox_dqmm.Location = New System.Drawing.Point(20, 42)
        Me.TextBox_dqmm.Name = "TextBox_dqmm"
        Me.TextBox_dqmm.Size = New System.Drawing.Size(220, 21)
        Me.TextBox_dqmm.TabIndex = 1
        Me.TextBox_dqmm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "新用户名"
        '
        'TextBox_xyhm
        '
        Me.TextBox_xyhm.Location = New System.Drawing.Point(20, 97)
        Me.TextBox_xyhm.Name = "TextBox_xyhm"
        Me.TextBox_xyhm.Size = New System.Drawing.Size(220, 21)
        Me.TextBox_xyhm.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "新密码"
        '
        'TextBox_xmm
        '
        Me.TextBox_xmm.Location = New System.Drawing.Point(20, 152)
        Me.TextBox_xmm.Name = "TextBox_xmm"
        Me.TextBox_xmm.Size = New System.Drawing.Size(220, 21)
        Me.TextBox_xmm.TabIndex = 5
        Me.TextBox_xmm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'Button_qd
        '
        Me.Button_qd.Location = New System.Drawing.Point(40, 190)
        Me.Button_qd.Name = "Button_qd"
        Me.Button_qd.Size = New System.Drawing.Size(94, 23)
        Me.Button_qd.TabIndex = 6
        Me.Button_qd.Text = "确定"
        '
        'Button_qx
        '
        Me.Button_qx.Location = New System.Drawing.Point(146, 190)
        Me.Button_qx.Name = "Button_qx"
        Me.Button_qx.Size = New System.Drawing.Size(94, 23)
        Me.Button_qx.TabIndex = 7
        Me.Button_qx.Text = "取消"
        '
        'ChangeLoginForm
        '
        Me.AcceptButton = Me.Button_qd
        Me.ClientSize = New System.Drawing.Size(262, 230)
        Me.Controls.Add(Me.Button_qx)
        Me.Controls.Add(Me.Button_qd)
        Me.Controls.Add(Me.TextBox_xmm)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox_xyhm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox_dqmm)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangeLoginForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "修改登录信息"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
