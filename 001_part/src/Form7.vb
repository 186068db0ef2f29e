''' <summary>
''' The registration window: shows this machine's code from the licence control and passes the
''' key typed in to LicenseControl.Register. Whether the copy is registered afterwards is read
''' back from RegisteredUser.
''' </summary>
Public Class Form7

    Private Sub Form7_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox_jqm.Text = MDIParent1.LicenseControl.SoftwareCode
    End Sub

    Private Sub Button_zc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_zc.Click
        Dim key As String = Trim(TextBox_zcm.Text)
        If key = "" Then
            MsgBox("请输入注册码")
            Exit Sub
        End If
        MDIParent1.LicenseControl.Register(key)
        If MDIParent1.LicenseControl.RegisteredUser Then
            MsgBox("注册成功，请重新启动程序")
            Me.Close()
        Else
            MsgBox("注册码无效，注册失败")
        End If
    End Sub

    Private Sub Button_qx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_qx.Click
        Me.Close()
    End Sub

End Class
