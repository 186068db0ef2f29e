Imports System.IO
Imports System.Net

Public Class MDIParent1
    ''' <summary>
    ''' Starts as "0ff" and becomes "yes" only when CreateFile really creates a directory.
    ''' </summary>
    Dim wjj As String = "0ff"
    Private m_ChildFormNumber As Integer
    ''' <summary>
    ''' Scales a control's size and location by the ratio of SystemInformation.PrimaryMonitorSize to
    ''' the primary screen bounds, with 30 pixels taken off the screen height. It then gives each
    ''' child a new font and recurses into that child. A Nothing control returns at once.
    ''' </summary>
    Public Sub AutoCtlSize(ByVal inObj As Control)
        If inObj Is Nothing Then Exit Sub
        Dim sx As Long = CType(Screen.PrimaryScreen.Bounds.Width.ToString(), Long)
        Dim sy As Long = CType(Screen.PrimaryScreen.Bounds.Height.ToString(), Double) - 30
        ' Font size is 9 times the height ratio. For example, a 1080-high screen gives sy = 1050,
        ' so if the monitor height is also 1080, fData = 9 × 1080 / 1050 ≈ 9.26.
        Dim fData As Single = CType((9 * SystemInformation.PrimaryMonitorSize.Height) / sy, Single)
        Dim x As Integer = Int((inObj.Size.Width * SystemInformation.PrimaryMonitorSize.Width) / sx)
        inObj.Size = New Size(x, CType(Int((inObj.Size.Height * SystemInformation.PrimaryMonitorSize.Height) / sy), Integer))
        inObj.Location = New System.Drawing.Point(CType(Int((inObj.Location.X * SystemInformation.PrimaryMonitorSize.Width) / sx), Integer), CType(Int((inObj.Location.Y * SystemInformation.PrimaryMonitorSize.Height) / sy), Integer))
        ' Each child gets its font before its own size and location are scaled by the recursive
        ' call.
        For i As Integer = 0 To inObj.Controls.Count - 1
            inObj.Controls(i).Font = New System.Drawing.Font(inObj.Controls(i).Font.FontFamily, fData)
            AutoCtlSize(inObj.Controls(i))
        Next
    End Sub
    ''' <summary>
    ''' Runs on a worker thread, so every change to the menu item goes through BeginInvoke. The item
    ''' is first reset to text only and becomes ImageAndText only when the remote number is larger.
    ''' Any exception, or no network, leaves it text only.
    ''' </summary>
    Private Sub setA()
        Try
            Me.BeginInvoke(New MethodInvoker(Sub() 更新ToolStripMenuItem.DisplayStyle = ToolStripItemDisplayStyle.Text))
            If My.Computer.Network.IsAvailable Then
                Dim mybyt1() As Byte
                Using wc1 As New WebClient()
                    mybyt1 = wc1.DownloadData("http://www.tcm-helper.example/update/123.txt")
                End Using
                Dim content1 = System.Text.Encoding.Default.GetString(mybyt1)
                ' Joins Major, Minor and Build with no separator, so version 2.1.5 becomes "215".
                ' Val then compares it numerically with the leading number of the downloaded text.
                Dim A = My.Application.Info.Version.Major & My.Application.Info.Version.Minor & My.Application.Info.Version.Build
                If Val(content1) > Val(A) Then
                    Me.BeginInvoke(New MethodInvoker(Sub() 更新ToolStripMenuItem.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText))

                End If
            Else


            End If
        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' Reports the outcome as a message instead of throwing: one text for created, one for already
    ''' present, or the exception's message on failure.
    ''' </summary>
    Public Function CreateFile(ByVal path As String, ByVal IsDirectorySecurity As Boolean) As String
        Try
            If Not Directory.Exists(path) Then
                Directory.CreateDirectory(path)
                wjj = "yes"
                Return "创建文件夹成功"
            Else
                Return "文件夹已经存在"
            End If
        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Asks before closing only when Form1's save item shows the unsaved marker, with Cancel as the
    ''' default button. OK closes Form1 and disposes this window, while Cancel sets e.Cancel so the
    ''' window stays open.
    ''' </summary>
    Private Sub MDIParent1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim xddd As String = ""
        If Form1.保存ToolStripMenuItem.Text = "病人信息未保存" Then
            xddd = "未保存患者病历！"
            If MessageBox.Show(xddd & "是否确定退出？", "退出", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                Form1.Close()
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        Else
            Form1.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub MDIParent1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The version check runs on its own thread so network delay does not hold up loading.
        Dim t As New Threading.Thread(AddressOf setA)
        t.Start()
        Dim a As New HerbProbabilityUpdater
        ' Values 0 to 3 each select one scheme; any other value leaves the controls as they are.
        If xt_Color = 0 Then
            a.IterateThroughControls_mr(Me)

            Me.Refresh()
        End If
        If xt_Color = 1 Then
            a.IterateThroughControls(Me)

            Me.Refresh()
        End If
        If xt_Color = 2 Then
            a.IterateThroughControls_gd(Me)

            Me.Refresh()
        End If
        If xt_Color = 3 Then
            a.IterateThroughControls_wl(Me)

            Me.Refresh()
        End If
        ' A stored last-run date later than now is treated as a clock set backwards, and the
        ' status text is not updated in that case.
        If LicenseControl.LastRunDate > Now Then
            MsgBox("你已改变了你的系统时间")
        Else
            If LicenseControl.UsedDays >= 0 Then
                ' Remaining trial days equal DataPathCode minus days used, so 30 and 12 give 18.
                ' The value is set only when UsedDays is not negative.
                UsageFlag = (DataPathCode) - LicenseControl.UsedDays
            End If
            If Not LicenseControl.RegisteredUser Then
                If UsageFlag > 0 Then
                    IdCardNumber = "(未注册)剩余" & UsageFlag & "天"
                    SecretTokenA = "cccccccccc"
                Else
                    IdCardNumber = "试用期已满,请注册后使用！"
                    SecretTokenA = "yesyes"
                    ' An expired trial opens Form7.
                    Form7.Show()
                End If
            Else

                ' Registration runs for 365 days counted by UsedDays_zc, so 300 days used shows 65
                ' left. Past 365, this text is replaced by the expiry message.
                IdCardNumber = "已注册！剩余" & (365 - LicenseControl.UsedDays_zc) & "天"
                If LicenseControl.UsedDays_zc <= 365 Then
                    SecretTokenA = "cccccccccc"
                Else
                    IdCardNumber = "注册期满,请注册后使用！"
                    SecretTokenA = "yesyes"
                    Form7.Show()
                End If

            End If
        End If


        Me.Text = (My.Application.Info.ProductName & String.Format("版本 {0}", "V" & My.Application.Info.Version.Major & My.Application.Info.Version.Minor & My.Application.Info.Version.Build)) & "(" & (IdCardNumber & ")")


        TrimWorkingSet(Process.GetCurrentProcess)
        TrimWorkingSet(Process.GetCurrentProcess)
    End Sub

    Private Sub 更新ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 更新ToolStripMenuItem.Click
        ' ImageAndText, set only by setA, means a newer version was found. The handler downloads
        ' the file again to show the latest version text, stores it in content, and on Yes hands
        ' off to DownloadAndRunUpdate.
        If 更新ToolStripMenuItem.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            Try
                If My.Computer.Network.IsAvailable Then
                    Dim mybyt1() As Byte
                    Using wc1 As New WebClient()
                        mybyt1 = wc1.DownloadData("http://www.tcm-helper.example/update/123.txt")
                    End Using
                    content = System.Text.Encoding.Default.GetString(mybyt1)
                    Dim re As DialogResult = MessageBox.Show("当前版本：" & My.Application.Info.Version.Major & My.Application.Info.Version.Minor & My.Application.Info.Version.Build & vbCrLf & "最新版本：" & content, My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    If re = Windows.Forms.DialogResult.Yes Then
                        Dim a As New HerbProbabilityUpdater
                        a.DownloadAndRunUpdate()
                    Else
                        MsgBox("已取消更新")
                    End If
                End If
            Catch ex As Exception
                MsgBox("不能连接网络更新")
            End Try

        Else
            MsgBox("目前为最新版本无需更新")
        End If
    End Sub

    Private Sub 默认ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 默认ToolStripMenuItem.Click
        ' Each scheme handler stores its choice in xt_Color before applying it, so the load
        ' handler's checks pick the same scheme.
        xt_Color = 0
        Dim a As New HerbProbabilityUpdater
        a.IterateThroughControls_mr(Me)

        Me.Refresh()
    End Sub

    Private Sub 注册ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 注册ToolStripMenuItem.Click
        Dim CompanyName11 As String
        ' Unlike the load handler, this opens Form7 for unregistered users who still have days
        ' left, while an expired trial only updates the status. Registered users within their term
        ' see a message with the expiry date, one year after InitialDate1.
        If LicenseControl.RegisteredUser = False Then
            If UsageFlag > 0 Then
                IdCardNumber = "(未注册)剩余" & UsageFlag & "天"
                SecretTokenA = "cccccccccc"
                Form7.Show()
            Else
                IdCardNumber = "试用期已满,请注册后使用！"
                SecretTokenA = "yesyes"
            End If
        Else
            Dim date1 As DateTime = CDate(LicenseControl.InitialDate1) '软件注册起始日期  
            CompanyName11 = "过期日期：" & Format(date1.AddYears(1), "yyyy年MM月dd日HH点mm分") '软件注册过期日期
            IdCardNumber = "已注册！剩余" & (365 - LicenseControl.UsedDays_zc) & "天"
            If LicenseControl.UsedDays_zc <= 365 Then
                SecretTokenA = "cccccccccc"
                MsgBox(My.Application.Info.AssemblyName & My.Application.Info.Version.Major & My.Application.Info.Version.Minor & My.Application.Info.Version.Build & "注册信息:" & vbCrLf & IdCardNumber & vbCrLf & CompanyName11, MsgBoxStyle.OkOnly, "系统提示")
            Else
                IdCardNumber = "注册期满,请注册后使用！"
                SecretTokenA = "yesyes"
                Form7.Show()
            End If
        End If
    End Sub

    Private Sub 修改登录信息ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 修改登录信息ToolStripMenuItem.Click
        Dim a As New ChangeLoginForm
        a.Show()
    End Sub

    Private Sub 主页ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 主页ToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start("http://www.tcm-helper.example")
        Catch ex As System.ComponentModel.Win32Exception
            ' Mono 6.6 and later throw here instead of handing a URL to the desktop's opener.
            System.Diagnostics.Process.Start("xdg-open", "http://www.tcm-helper.example")
        End Try
    End Sub

    ''' <summary>
    ''' Probabilities are reset before the login check. With no login, only the login form is shown
    ''' and Form1 is not opened.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim a As New HerbProbabilityUpdater
        a.ResetProbabilities()
        TrimWorkingSet(Process.GetCurrentProcess)
        TrimWorkingSet(Process.GetCurrentProcess)
        If LoginStatus = "" Then
            LoginForm1.Show()
            Exit Sub
        End If
        Form1.MdiParent = Me
        Form1.Show()
    End Sub

    Private Sub 古典ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 古典ToolStripMenuItem.Click
        xt_Color = 2
        Dim a As New HerbProbabilityUpdater
        a.IterateThroughControls_gd(Me)

        Me.Refresh()
    End Sub

    Private Sub 清爽ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清爽ToolStripMenuItem.Click
        xt_Color = 1
        Dim a As New HerbProbabilityUpdater
        a.IterateThroughControls(Me)

        Me.Refresh()
    End Sub

    Private Sub 蔚蓝ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 蔚蓝ToolStripMenuItem.Click
        xt_Color = 3
        Dim a As New HerbProbabilityUpdater
        a.IterateThroughControls_wl(Me)

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Resets probabilities and controls, running ResetFormControls a second time when logged in.
    ''' Setting the save item back to "保存" means closing no longer prompts. Exceptions are
    ''' swallowed, and the cursor is restored to Default after the try block either way.
    ''' </summary>
    Private Sub 清空复位ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清空复位ToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim a As New HerbProbabilityUpdater
            a.ResetProbabilities()
            Me.Cursor = Cursors.AppStarting
            a.ResetFormControls(Me)
            Me.Refresh()
            If LoginStatus = "" Then
                LoginForm1.Show()
            Else

                a.ResetFormControls(Me)
                Me.Refresh()
            End If
            Form1.保存ToolStripMenuItem.Text = "保存"
        Catch ex As Exception

        End Try

        TrimWorkingSet(Process.GetCurrentProcess)
        TrimWorkingSet(Process.GetCurrentProcess)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub 清空复位ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清空复位ToolStripMenuItem.Click
        Form1.Refresh()
    End Sub

    Private Sub 清空ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清空ToolStripMenuItem.Click
        Dim a As New HerbProbabilityUpdater
        a.ResetFormControls(Me)
        Me.Refresh()
    End Sub

    Private Sub ZzsxToolStripMenuItem_Click(sender As Object, e As EventArgs)
        SymptomAttributesForm.Show()
    End Sub
End Class
