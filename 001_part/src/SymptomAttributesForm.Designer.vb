<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SymptomAttributesForm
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

    Friend WithEvents ComboBox_zzsx As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_xu As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label_xu_qixu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_qixu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_xu_xuexu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_xiexu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_xu_yingxu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_yingxu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_xu_yangxu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_yangxu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_xu_jingxu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_jingxu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_xu_jnxu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_xu_jnxu As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_by As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label_by_fong As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_fong As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_han As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_han As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_shu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_su As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_si As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_si As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_zao As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_zao As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_re As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_re As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_du As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_du As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_tang As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_tang As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_huo As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_huo As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_cong As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_cong As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_xueyu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_xueyu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_shuiyun As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_shuiyun As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_qizhi As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_qizi As System.Windows.Forms.ComboBox
    Friend WithEvents Label_by_sizi As System.Windows.Forms.Label
    Friend WithEvents ComboBox_by_shizi As System.Windows.Forms.ComboBox
    Friend WithEvents Label_jk As System.Windows.Forms.Label
    Friend WithEvents ComboBox_jk As System.Windows.Forms.ComboBox
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_bw As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel5 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label_bw_xing As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_xing As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_xiaochang As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_xiaochong As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_gan As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_gan As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_dan As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_dan As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_pi As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_pi As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_wei As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_wei As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_fei As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_fei As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_dachang As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_dachang As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_sheng As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_sheng As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_panggang As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_pangguang As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_shongren As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_chongreng As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_sanjiao As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_sanjiao As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_shongjiao As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_shangjiao As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_zhongjiao As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_zhongjiao As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_xiajiao As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_xiajiao As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bw_nvzhibao As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bw_nvzhibao As System.Windows.Forms.ComboBox
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_bingxing As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label_bx_han As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bx_han As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bx_re As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bx_re As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bx_hrjz As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bx_hrjz As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bx_xu As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bx_xu As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bx_shi As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bx_shi As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bx_xushijz As System.Windows.Forms.Label
    Friend WithEvents ComboBox_bx_xsjz As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_biaoli As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label_biaozheng As System.Windows.Forms.Label
    Friend WithEvents ComboBox_biaozheng As System.Windows.Forms.ComboBox
    Friend WithEvents Label_lizheng As System.Windows.Forms.Label
    Friend WithEvents ComboBox_lizheng As System.Windows.Forms.ComboBox
    Friend WithEvents Label_bbblz As System.Windows.Forms.Label
    Friend WithEvents ComboBox_banbiaobanlizheng As System.Windows.Forms.ComboBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
