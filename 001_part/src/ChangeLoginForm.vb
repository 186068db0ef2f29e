''' <summary>
''' Changes the user name and password that LoginForm1 checks. The current password is asked
''' first; the new values are saved with My.Settings and so last across runs.
''' </summary>
Public Class ChangeLoginForm

    Private Sub Button_qd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_qd.Click
        If TextBox_dqmm.Text <> My.Settings.Default.LoginPassword Then
            MsgBox("当前密码错误")
        ElseIf Trim(TextBox_xyhm.Text) = "" Or TextBox_xmm.Text = "" Then
            MsgBox("用户名和密码不能为空")
        Else
            My.Settings.Default.LoginName = Trim(TextBox_xyhm.Text)
            My.Settings.Default.LoginPassword = TextBox_xmm.Text
            My.Settings.Default.Save()
            MsgBox("登录信息已修改")
            Me.Close()
        End If
    End Sub

    Private Sub Button_qx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_qx.Click
        Me.Close()
    End Sub

End Class
