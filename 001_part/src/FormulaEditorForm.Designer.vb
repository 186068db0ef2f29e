<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormulaEditorForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_xu As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_xu_jnxu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_xu_jnxu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_jingxu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_xu_jingxu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_yangxu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_xu_yangxu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_yingxu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_xu_yingxu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_xiexu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_xu_xuexu As System.Windows.Forms.Label
    Friend WithEvents Label_xu_qixu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_qixu As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_by As System.Windows.Forms.GroupBox
    Friend WithEvents Label_by_cong As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_cong As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_by_du As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_du As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_huo As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_huo As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_shizi As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_sizi As System.Windows.Forms.Label
    Friend WithEvents Label_by_qizhi As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_qizi As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_shuiyun As System.Windows.Forms.Label
    Friend WithEvents Label_by_xueyu As System.Windows.Forms.Label
    Friend WithEvents Label_by_tang As System.Windows.Forms.Label
    Friend WithEvents Label_by_re As System.Windows.Forms.Label
    Friend WithEvents Label_by_zao As System.Windows.Forms.Label
    Friend WithEvents Label_by_si As System.Windows.Forms.Label
    Friend WithEvents Label_by_shu As System.Windows.Forms.Label
    Friend WithEvents Label_by_han As System.Windows.Forms.Label
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Label_by_fong As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_shuiyun As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_by_xueyu As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_by_tang As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_by_re As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_by_zao As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_by_si As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_by_su As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_by_han As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_by_fong As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_bw As System.Windows.Forms.GroupBox
    Friend WithEvents Label_bw_xiajiao As System.Windows.Forms.Label
    Friend WithEvents Label_bw_zhongjiao As System.Windows.Forms.Label
    Friend WithEvents Label_bw_shongjiao As System.Windows.Forms.Label
    Friend WithEvents Label_bw_sanjiao As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_xiajiao As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_zhongjiao As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_shangjiao As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_sanjiao As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_chongreng As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_shongren As System.Windows.Forms.Label
    Friend WithEvents Label_bw_nvzhibao As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_nvzhibao As System.Windows.Forms.ComboBox
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label_bw_panggang As System.Windows.Forms.Label
    Friend WithEvents Label_bw_sheng As System.Windows.Forms.Label
    Friend WithEvents Label_bw_dachang As System.Windows.Forms.Label
    Friend WithEvents Label_bw_fei As System.Windows.Forms.Label
    Friend WithEvents Label_bw_wei As System.Windows.Forms.Label
    Friend WithEvents Label_bw_pi As System.Windows.Forms.Label
    Friend WithEvents Label_bw_dan As System.Windows.Forms.Label
    Friend WithEvents Label_bw_gan As System.Windows.Forms.Label
    Friend WithEvents Label_bw_xiaochang As System.Windows.Forms.Label
    Friend WithEvents Label_bw_xing As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_pangguang As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_sheng As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_dachang As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_fei As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_wei As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_pi As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_dan As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_gan As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_xiaochong As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bw_xing As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_bingxing As System.Windows.Forms.GroupBox
    Friend WithEvents Label_bx_xushijz As System.Windows.Forms.Label
    Friend WithEvents Label_bx_hrjz As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bx_hrjz As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bx_shi As System.Windows.Forms.Label
    Friend WithEvents Label_bx_xu As System.Windows.Forms.Label
    Friend WithEvents Label_bx_re As System.Windows.Forms.Label
    Friend WithEvents Label_bx_han As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bx_xu As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bx_han As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bx_re As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bx_xsjz As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bx_shi As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_biaoli As System.Windows.Forms.GroupBox
    Friend WithEvents Label_bbblz As System.Windows.Forms.Label
    Friend WithEvents Label_lizheng As System.Windows.Forms.Label
    Friend WithEvents ComboBox_banbiaobanlizheng As System.Windows.Forms.ComboBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_biaozheng As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_lizheng As System.Windows.Forms.ComboBox
    Friend WithEvents Label_biaozheng As System.Windows.Forms.Label
    Friend WithEvents TextBox_fjid As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_fjmc As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxzjjf As System.Windows.Forms.ComboBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
End Class
