<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_jqm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_zcm As System.Windows.Forms.TextBox
    Friend WithEvents Button_zc As System.Windows.Forms.Button
    Friend WithEvents Button_qx As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_jqm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_zcm = New System.Windows.Forms.TextBox()
        Me.Button_zc = New System.Windows.Forms.Button()
        Me.Button_qx = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "机器码"
        '
        'TextBox_jqm
        '
        Me.TextBox_jqm.Location = New System.Drawing.Point(20, 42)
        Me.TextBox_jqm.Name = "TextBox_jqm"
        Me.TextBox_jqm.Size = New System.Drawing.Size(300, 21)
        Me.TextBox_jqm.TabIndex = 1
        Me.TextBox_jqm.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "注册码"
        '
        'TextBox_zcm
        '
        Me.TextBox_zcm.Location = New System.Drawing.Point(20, 97)
        Me.TextBox_zcm.Name = "TextBox_zcm"
        Me.TextBox_zcm.Size = New System.Drawing.Size(300, 21)
        Me.TextBox_zcm.TabIndex = 3
        '
        'Button_zc
        '
        Me.Button_zc.Location = New System.Drawing.Point(60, 135)
        Me.Button_zc.Name = "Button_zc"
        Me.Button_zc.Size = New System.Drawing.Size(94, 23)
        Me.Button_zc.TabIndex = 4
        Me.Button_zc.Text = "注册"
        '
        'Button_qx
        '
        Me.Button_qx.Location = New System.Drawing.Point(186, 135)
        Me.Button_qx.Name = "Button_qx"
        Me.Button_qx.Size = New System.Drawing.Size(94, 23)
        Me.Button_qx.TabIndex = 5
        Me.Button_qx.Text = "取消"
        '
        'Form7
        '
        Me.AcceptButton = Me.Button_zc
        Me.ClientSize = New System.Drawing.Size(342, 175)
        Me.Controls.Add(Me.Button_qx)
        Me.Controls.Add(Me.Button_zc)
        Me.Controls.Add(Me.TextBox_zcm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox_jqm)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "注册"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
