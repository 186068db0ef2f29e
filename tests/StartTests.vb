Imports System.IO
Imports ProgramSettings = 中医疾病辨治_辅助_系统.My.Settings

''' <summary>
''' The program's start, its login and the main window's menus.
''' </summary>
Public Class StartTests
    Inherits ClosesWindows

    <Fact>
    Public Sub Main_CopiesTheVisitsOnTheFirstRun_AndRunsTheMainWindow()
        FreshDatabases()
        Directory.Delete("C:\中医疾病辨治系统", True)
        File.Delete("C:\中医疾病辨治系统\userdata.dll")
        ' With FolderStatus set to 0ff, Main is expected to copy userdata.dll into the program
        ' folder.
        FolderStatus = "0ff"
        Dim title As String = ""
        ' Closing from Shown ends the main window's run so that Module1.Main returns; the title is
        ' read first.
        AddHandler Forms.MDIParent1.Shown, Sub()
                                         title = Forms.MDIParent1.Text
                                         Forms.MDIParent1.Close()
                                     End Sub
        Module1.Main()
        Assert.True(File.Exists("C:\中医疾病辨治系统\userdata.dll"))
        Assert.Contains("版本 V100(", title)
    End Sub

    <Fact>
    Public Sub Start_AsksForTheLogin_RefusesAWrongPassword_ThenOpensTheRecord()
        FreshDatabases()
        ' An empty LoginStatus counts as logged out, so the menu shows LoginForm1 instead of
        ' Form1.
        LoginStatus = ""
        Forms.MDIParent1.Show()
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        Assert.True(Forms.LoginForm1.Visible)
        Assert.False(Forms.Form1.Visible)
        Forms.LoginForm1.UsernameTextBox.Text = "admin"
        Forms.LoginForm1.PasswordTextBox.Text = "wrong"
        ' A wrong password leaves LoginStatus empty; its error message is checked after the
        ' second, correct attempt.
        Forms.LoginForm1.OK.PerformClick()
        Assert.Equal("", LoginStatus)
        Forms.LoginForm1.PasswordTextBox.Text = "admin"
        Forms.LoginForm1.OK.PerformClick()
        Assert.Equal({"用户名或密码错误"}, Messages)
        Assert.Equal("admin", UserName)
        ' Once logged in, the same menu opens Form1 as a child of the main window.
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        Assert.True(Forms.Form1.Visible)
        Assert.Same(Forms.MDIParent1, Forms.Form1.MdiParent)
    End Sub

    <Fact>
    Public Sub ChangeLogin_NeedsTheCurrentPassword_AndLastsAcrossRuns()
        FreshDatabases()
        Dim w As New ChangeLoginForm
        w.Show()
        w.TextBox_dqmm.Text = "nope"
        w.TextBox_xyhm.Text = "doctor"
        w.TextBox_xmm.Text = "s3cret"
        ' With a wrong current password nothing is saved, and the login name stays admin.
        w.Button_qd.PerformClick()
        Assert.Equal("admin", ProgramSettings.Default.LoginName)
        w.TextBox_dqmm.Text = ProgramSettings.Default.LoginPassword
        w.Button_qd.PerformClick()
        ' Reload rereads the saved settings, which shows the change was persisted; Reset
        ' afterwards restores the defaults for later tests.
        ProgramSettings.Default.Reload()
        Assert.Equal({"doctor", "s3cret"}, {ProgramSettings.Default.LoginName, ProgramSettings.Default.LoginPassword})
        Assert.Equal("当前密码错误", Messages(0))
        ProgramSettings.Default.Reset()
    End Sub

    <Fact>
    Public Sub Styles_RecolourTheMainWindow()
        StartLoggedIn()
        ' The 古典 style sets the back colour and xt_Color 2; 默认 sets xt_Color back to 0.
        Forms.MDIParent1.古典ToolStripMenuItem.PerformClick()
        Assert.Equal(ColorTranslator.FromHtml("#d4e9da"), Forms.MDIParent1.BackColor)
        Assert.Equal(2, xt_Color)
        Forms.MDIParent1.默认ToolStripMenuItem.PerformClick()
        Assert.Equal(0, xt_Color)
    End Sub

    <Fact>
    Public Sub ClearAndReset_ResetsTheKnowledgeBaseScores()
        StartLoggedIn()
        Sql("insert into zhongyao (id, zhongyao_zzmc, probility) values (1, ?, 7)", Enc("麻黄"))
        ' Clearing brings the stored probility of 7 back to 0.
        Forms.MDIParent1.清空复位ToolStripMenuItem1.PerformClick()
        Assert.Equal(0L, Sql("select probility from zhongyao"))
    End Sub

    <Fact>
    Public Sub Closing_WithAnUnsavedRecord_AsksFirst()
        StartLoggedIn()
        Dim main As MDIParent1 = Forms.MDIParent1
        main.ToolStripMenuItem1.PerformClick()
        Forms.Form1.ComboBox_zhxm1.Text = "张三"
        Forms.Form1.TabControl1.SelectedIndex = 3
        ' Confirming a prescription with a patient name leaves an unsaved record behind.
        Forms.Form1.Buttonqrfy.PerformClick()
        Answer = DialogResult.No
        ' No to the save question keeps the record unsaved; Cancel on closing keeps the window
        ' open, while OK lets it close and be disposed.
        Forms.Form1.保存ToolStripMenuItem.PerformClick()
        Answer = DialogResult.Cancel
        main.Close()
        Assert.True(main.Visible)
        Answer = DialogResult.OK
        main.Close()
        Assert.True(main.IsDisposed)
        Assert.Equal({"是否保存张三", "未保存患者病历！是否确定退出？", "未保存患者病历！是否确定退出？"}, Messages)
    End Sub

    <Fact>
    Public Sub TypedKey_OfferedAsAMnemonicToTheLicenceControl_LeavesTheProgramRunning()
        StartLoggedIn()
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        Dim tabs As TabControl = Forms.Form1.TabControl4
        tabs.Focus()
        ' &H102 is WM_CHAR; the character x is offered as a mnemonic, and the record window must
        ' still be open afterwards.
        tabs.PreProcessMessage(Message.Create(tabs.Handle, &H102, New IntPtr(AscW("x"c)), IntPtr.Zero))
        Assert.True(Forms.Form1.Visible)
    End Sub

End Class
