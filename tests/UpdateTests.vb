Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' 更新: the version check against stubs/update_server.py, reached as a proxy.
''' </summary>
Public Class UpdateTests
    Inherits ClosesWindows

    <Fact>
    Public Sub VersionCheck_MarksUpdateWhenTheServerOffersMore_AndSaysLatestOtherwise()
        ' Resets the databases, clears Messages and sets Answer back to OK, so the messages
        ' asserted below come only from this test.
        FreshDatabases()
        ' A random temporary directory that the stub server is given as its site; the files under
        ' it are laid out by host name and path.
        Dim site As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim versionFile As String = Path.Combine(site, "www.tcm-helper.example/update/123.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(versionFile))
        ' Port 0 lets the system pick a free loopback port. The listener is stopped at once so
        ' that the stub can bind that port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim server As Process = Process.Start(New ProcessStartInfo("python3", String.Format("""{0}"" {1} ""{2}""",
            Path.Combine(Application.StartupPath, "../../../../stubs/update_server.py"), port, site)) With {.UseShellExecute = False})
        ' Kept so that the Finally block can restore the process-wide default proxy for later
        ' tests.
        Dim oldProxy As IWebProxy = WebRequest.DefaultWebProxy
        Try
            ' Polls every 50 ms until the stub accepts a connection, because the server process
            ' starts asynchronously.
            Do
                Try
                    Using New TcpClient("127.0.0.1", port)
                    End Using
                    Exit Do
                Catch ex As SocketException
                    Threading.Thread.Sleep(50)
                End Try
            Loop
            ' From here on, WebRequest traffic that uses the default proxy goes to the stub.
            WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
            Dim setA As MethodInfo = GetType(MDIParent1).GetMethod("setA", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim item As ToolStripMenuItem = Forms.MDIParent1.更新ToolStripMenuItem

            ' Offering 101 against the current version of 100, shown in the first expected
            ' message, should mark the menu item as an update.
            File.WriteAllText(versionFile, "101")
            Directory.CreateDirectory(Path.Combine(site, "www.tcm-assist.example/update"))
            File.WriteAllText(Path.Combine(site, "www.tcm-assist.example/update/中医疾病辨治(辅助)系统update.exe"), "installer")
            ' Deleted first, so that reading it afterwards proves that this click downloaded it.
            Dim installer As String = Application.StartupPath & "\Temp\中医疾病辨治(辅助)系统update.exe"
            File.Delete(installer)
            ' The check runs once the window is up, as its Load starts it, and sets the menu item on
            ' the window's thread when that thread next takes its queued calls.
            Forms.MDIParent1.Show()
            setA.Invoke(Forms.MDIParent1, Nothing)
            Application.DoEvents()
            Assert.Equal(ToolStripItemDisplayStyle.ImageAndText, item.DisplayStyle)
            ' Yes answers the version prompt. That leads to the download and then to the second
            ' message.
            Answer = DialogResult.Yes
            item.PerformClick()
            ' The installer is downloaded; it is a Windows program, which Shell cannot run here.
            Assert.Equal("installer", File.ReadAllText(installer))
            Assert.Equal({"当前版本：100" & vbCrLf & "最新版本：101", "不能连接网络更新"}, Messages)

            Messages.Clear()
            ' With an equal version, the item goes back to plain text and a click only reports
            ' that the version is current.
            File.WriteAllText(versionFile, "100")
            setA.Invoke(Forms.MDIParent1, Nothing)
            Application.DoEvents()
            Assert.Equal(ToolStripItemDisplayStyle.Text, item.DisplayStyle)
            item.PerformClick()
            Assert.Equal({"目前为最新版本无需更新"}, Messages)
        Finally
            WebRequest.DefaultWebProxy = oldProxy
            server.Kill()
            Directory.Delete(site, True)
        End Try
    End Sub

End Class
