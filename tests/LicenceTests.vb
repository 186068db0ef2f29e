Imports Microsoft.Win32

''' <summary>
''' MDIParent1_Load's trial check against the licence control's records (its stand-in keeps them
''' under HKEY_CURRENT_USER; the test command gives the run a HOME of its own).
''' </summary>
Public Class LicenceTests
    Inherits ClosesWindows

    Private Shared Function Opened(ByVal firstRun As Date, ByVal lastRun As Date) As MDIParent1
        FreshDatabases()
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(Axzyxt.zyjbStandIn.DefaultRegistryPath)
        key.SetValue("FirstRunDate", firstRun.ToString("yyyy-MM-dd HH:mm:ss"))
        key.SetValue("LastRunDate", lastRun.ToString("yyyy-MM-dd HH:mm:ss"))
        key.Close()
        Forms.MDIParent1.Show()
        ' DoEvents handles the messages queued by Show before the caller inspects the window.
        Application.DoEvents()
        Return Forms.MDIParent1
    End Function

    <Fact>
    Public Sub FirstRun_ShowsThirtyDaysLeft_AndScoringRuns()
        ' With no run dates recorded, the first run shows 30 days left and keeps the within-trial
        ' token.
        FreshDatabases()
        Dim f As MDIParent1 = Forms.MDIParent1
        f.Show()
        Assert.EndsWith("(未注册)剩余30天)", f.Text)
        Assert.Equal("cccccccccc", SecretTokenA)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TrialOver_StopsScoring_AndOpensRegistration()
        ' A first run 31 days ago puts the trial past its 30 days.
        Dim f As MDIParent1 = Opened(Now.AddDays(-31), Now.AddDays(-1))
        Assert.EndsWith("(试用期已满,请注册后使用！)", f.Text)
        Assert.Equal("yesyes", SecretTokenA)
        Assert.True(Forms.Form7.Visible)
        ' Setting a My.Forms default instance to Nothing disposes that form.
        Forms.Form7 = Nothing
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ClockTurnedBack_IsReported()
        ' The last run lies two days ahead of now, which the check reports as a turned-back clock.
        Dim f As MDIParent1 = Opened(Now.AddDays(-3), Now.AddDays(2))
        Assert.Contains("你已改变了你的系统时间", Messages)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Registration_RefusesAnEmptyKeyBeforeTheControl_AndAnyKeyAfterIt()
        StartLoggedIn()
        Dim w As New Form7
        w.Show()
        Assert.Equal(Forms.MDIParent1.LicenseControl.SoftwareCode, w.TextBox_jqm.Text)
        ' The first click has no key to send.
        w.Button_zc.PerformClick()
        w.TextBox_zcm.Text = "ABCD-1234-EFGH-5678"
        w.Button_zc.PerformClick()
        Assert.Equal({"请输入注册码", "注册码无效，注册失败"}, Messages)
        Assert.False(Forms.MDIParent1.LicenseControl.RegisteredUser)
        w.Close()
    End Sub

End Class
