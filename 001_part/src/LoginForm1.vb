''' <summary>
''' Checks the user name and password kept in My.Settings (changed in ChangeLoginForm). Success
''' sets LoginStatus and UserName, which 开始 and 清空复位 test before they open Form1.
''' </summary>
Public Class LoginForm1

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If Trim(UsernameTextBox.Text) = "" Or PasswordTextBox.Text = "" Then
            MsgBox("用户名和密码不能为空")
        ElseIf Trim(UsernameTextBox.Text) = My.Settings.Default.LoginName And PasswordTextBox.Text = My.Settings.Default.LoginPassword Then
            UserName = Trim(UsernameTextBox.Text)
            LoginStatus = "yes"
            Me.Close()
        Else
            MsgBox("用户名或密码错误")
            PasswordTextBox.Text = ""
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

End Class
