Imports Microsoft.Win32
Imports TelneTo

<TestFixture>
Public Class OptionsTests
    ''' <summary>
    ''' This is the per-user Windows start-up key. The test looks for a value named Norrivel in it.
    ''' </summary>
    Private Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    ''' <summary>
    ''' Returns Nothing both when the key is missing and when the value is absent. Using closes the
    ''' key.
    ''' </summary>
    Private Function RunEntry() As Object
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(RunKey)
            Return If(key Is Nothing, Nothing, key.GetValue("Norrivel"))
        End Using
    End Function

    ''' <summary>
    ''' Clears Shown, clicks OK, waits for the first message, and then requires exactly one success
    ''' notice. This lets each of the two presses be checked on its own.
    ''' </summary>
    Private Sub PressOk(ByVal sys As FrmSystem)
        ResetBoxes()
        sys.Button2.PerformClick()
        WaitFor(Function() Shown.Count > 0)
        Assert.AreEqual({"提示: 设置成功"}, Shown.ToArray())
    End Sub

    <Test>
    Public Sub OptionsOkSavesReloadsAndWritesThenRemovesStartEntry()
        ' The config text is written back in Finally, so the values entered here do not outlast
        ' the test.
        Dim saved As String = IO.File.ReadAllText(AppPath("Config.xml"))
        Try
            Mod_File.LoadConfig()
            Dim sys As FrmSystem = TelneTo.My.MyProject.Forms.FrmSystem
            sys.Show()
            ' The timeout is entered in seconds, but Mod_File keeps it in milliseconds: 45 becomes
            ' 45000, as asserted below.
            sys.Sys_HttpTimeout.Value = 45
            sys.Sys_TautologyNum.Value = 5
            sys.Sys_ReWebNum.Value = 20
            sys.Sys_RuningTaskNum.Value = 2
            sys.Sys_SoftIcoTrue.Checked = True
            ' Checking the tray box shows the notify icon right away, before OK is pressed.
            Assert.IsTrue(TelneTo.My.MyProject.Forms.FrmMain.Notifyicon.Visible)
            sys.Sys_chkUseProxy.Checked = True
            ' The proxy checkbox enables the proxy fields as soon as it is ticked.
            Assert.IsTrue(sys.Sys_txtProxyPort.Enabled)
            sys.Sys_txtProxyAddress.Text = "127.0.0.1"
            sys.Sys_txtProxyPort.Text = "3128"
            sys.Sys_txtUserName.Text = "u1"
            sys.Sys_txtPassword.Text = "p1"
            sys.Sys_txtDomain.Text = "d1"
            sys.Sys_Test_Url.Text = "http://127.0.0.1:1/"
            ' With this box checked, OK must add the Run entry checked below.
            sys.IfWinRum.Checked = True
            PressOk(sys)
            Assert.IsFalse(sys.Visible)
            ' Worked example: the stored path may use backslashes. Replacing them with the
            ' platform separator (/ under Mono on Linux) lets it equal AppPath.
            Assert.AreEqual(AppPath("TelneTo.exe"), CStr(RunEntry()).Replace("\"c, IO.Path.DirectorySeparatorChar))

            Dim xml As New Xml.XmlDocument
            xml.Load(AppPath("Config.xml"))
            Dim c As Xml.XmlElement = xml.Item("Configuration")
            ' The file stores every value as text under the Configuration element. The two
            ' checkboxes are written as "True".
            Assert.AreEqual({"45", "5", "20", "2", "True", "True", "127.0.0.1", "3128", "u1", "p1", "d1", "http://127.0.0.1:1/"},
                {c("HttpTimeout").InnerText, c("TautologyNum").InnerText, c("ReWebNum").InnerText, c("RuningTaskNum").InnerText,
                 c("SoftIcoTrue").InnerText, c("chkUseProxy").InnerText, c("txtProxyAddress").InnerText, c("txtProxyPort").InnerText,
                 c("txtUserName").InnerText, c("txtPassword").InnerText, c("txtDomain").InnerText, c("Test_Url").InnerText})
            ' After OK the settings are reloaded as numbers: 45 seconds becomes 45000 ms, the
            ' counts stay 5, 20 and 2, and the proxy port becomes 3128.
            Assert.AreEqual({45000, 5, 20, 2, 3128}, {Mod_File.HttpTimeout, Mod_File.TautologyNum, Mod_File.ReWebNum, Mod_File.RuningTaskNum, Mod_File.txtProxyPort})
            Assert.IsTrue(Mod_File.SoftIcoTrue And Mod_File.chkUseProxy)
            Assert.AreEqual("127.0.0.1|u1|p1|d1|http://127.0.0.1:1/", String.Join("|", Mod_File.txtProxyAddress, Mod_File.txtUserName, Mod_File.txtPassword, Mod_File.txtDomain, Mod_File.Test_Url))

            ' Reopened, the form shows what was saved; OK with the start box clear removes the entry.
            sys = TelneTo.My.MyProject.Forms.FrmSystem
            sys.Show()
            ' NumericUpDown.Value is a Decimal, hence the D suffixes.
            Assert.AreEqual({45D, 5D, 20D, 2D}, {sys.Sys_HttpTimeout.Value, sys.Sys_TautologyNum.Value, sys.Sys_ReWebNum.Value, sys.Sys_RuningTaskNum.Value})
            Assert.IsTrue(sys.Sys_SoftIcoTrue.Checked And sys.Sys_chkUseProxy.Checked And sys.IfWinRum.Checked)
            Assert.AreEqual("127.0.0.1|3128|u1", String.Join("|", sys.Sys_txtProxyAddress.Text, sys.Sys_txtProxyPort.Text, sys.Sys_txtUserName.Text))
            sys.IfWinRum.Checked = False
            ' Pressing OK with the start box clear must delete the Run value, so RunEntry returns
            ' Nothing.
            PressOk(sys)
            Assert.IsNull(RunEntry())
        Finally
            IO.File.WriteAllText(AppPath("Config.xml"), saved)
            Mod_File.LoadConfig()
            ' The tray icon this test turned on is hidden here, so later tests start without it.
            TelneTo.My.MyProject.Forms.FrmMain.Notifyicon.Visible = False
        End Try
    End Sub

    <Test>
    Public Sub ProxyTestFetchesTheTestPageThroughTheDialogsProxy()
        ' An HttpListener on a free port plays the proxy. The + prefix makes it accept any host
        ' name.
        Dim port As Integer = FreePort()
        Dim proxy As New Net.HttpListener
        proxy.Prefixes.Add("http://+:" & port & "/")
        proxy.Start()
        Dim asked As String = Nothing
        ' The thread answers exactly one request and records its RawUrl. A request sent through a
        ' proxy carries the absolute URL, so the recorded value equals the full test URL.
        Dim t As New Threading.Thread(Sub()
                                          Dim c As Net.HttpListenerContext = proxy.GetContext()
                                          asked = c.Request.RawUrl
                                          Dim body() As Byte = Text.Encoding.UTF8.GetBytes("<html>ok</html>")
                                          c.Response.OutputStream.Write(body, 0, body.Length)
                                          c.Response.Close()
                                      End Sub) With {.IsBackground = True}
        t.Start()
        Dim sys As FrmSystem = TelneTo.My.MyProject.Forms.FrmSystem
        Try
            sys.Show()
            sys.Sys_chkUseProxy.Checked = True
            sys.Sys_txtProxyAddress.Text = "127.0.0.1"
            sys.Sys_txtProxyPort.Text = port
            ' The host is under the reserved example domain, so a fetch can only succeed by going
            ' through the proxy.
            sys.Sys_Test_Url.Text = "http://proxied.example/test.htm"
            sys.TabControl1.SelectedTab = sys.TabPage2
            ResetBoxes()
            sys.Button3.PerformClick()
            Assert.AreEqual("http://proxied.example/test.htm", asked)
            ' Once the proxy is stopped, the second click must fail. The expected messages are
            ' success first, then failure.
            proxy.Stop()
            sys.Button3.PerformClick()
            Assert.AreEqual({"提示: 代理服务器连接成功", "提示: 代理服务器连接失败"}, Shown.ToArray())
        Finally
            ' Close frees the listener's prefix even when an assertion above fails.
            proxy.Close()
            sys.Close()
        End Try
    End Sub

    <Test>
    Public Sub MinimizeHidesToTheTrayOnlyWithSoftIcoTrue()
        ' Minimizing needs the window manager that .ci/run starts.
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        main.Show()
        Try
            ' With SoftIcoTrue off, minimizing keeps the window visible and shows no tray icon.
            ' With it on, the window hides and the icon appears.
            Mod_File.SoftIcoTrue = False
            main.WindowState = FormWindowState.Minimized
            ' Window state changes pass through the window manager, so each change is awaited
            ' rather than assumed.
            WaitFor(Function() main.WindowState = FormWindowState.Minimized)
            Assert.IsTrue(main.Visible)
            Assert.IsFalse(main.Notifyicon.Visible)
            main.WindowState = FormWindowState.Normal
            WaitFor(Function() main.WindowState = FormWindowState.Normal)
            Mod_File.SoftIcoTrue = True
            main.WindowState = FormWindowState.Minimized
            WaitFor(Function() Not main.Visible)
            Assert.IsTrue(main.Notifyicon.Visible)
        Finally
            ' Reloading the configuration restores SoftIcoTrue. The tray menu item then brings the
            ' main window back for later tests.
            Mod_File.LoadConfig()
            main.Notifyicon.Visible = False
            main.显示程序ToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Test>
    Public Sub ToolItemsStartTheirProgramOrSayItIsMissing()
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        ' Once started, the tool writes the name it was run as into this log. Deleting the log
        ' first lets the test wait for fresh content.
        Dim log As String = AppPath("ToolStandIn.log")
        IO.File.Delete(log)
        ResetBoxes()
        main.正则表达式测试软件RToolStripMenuItem.PerformClick()
        ' The tool writes the log from its own process, so the test waits until the file exists
        ' and is non-empty.
        WaitFor(Function() IO.File.Exists(log) AndAlso IO.File.ReadAllText(log) <> "")
        Assert.AreEqual("RegExSetup.exe", IO.File.ReadAllText(log).Trim())
        ' Mono runs the tool as "mono <path>"; its command line names the path the code started.
        Dim started As Process() = Array.FindAll(Process.GetProcesses(), Function(p) IO.File.Exists("/proc/" & p.Id & "/cmdline") AndAlso
            IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(Application.StartupPath & "\RegExSetup.exe"))
        Assert.AreEqual(1, started.Length)
        started(0).Kill()
        IO.File.Delete(log)

        ' Renaming both executables sends their menu items down the missing-program path. Finally
        ' renames them back.
        IO.File.Move(AppPath("GetPageCode.exe"), AppPath("GetPageCode.off"))
        IO.File.Move(AppPath("AutoUpdate.exe"), AppPath("AutoUpdate.off"))
        Try
            main.ToolStripMenuItem15.PerformClick()
            main.ToolStripButton9.PerformClick()
            ' Each item gives one message, so the test waits for two and checks their order.
            WaitFor(Function() Shown.Count = 2)
            Assert.AreEqual({"出错: 网页源码采集器不存在！", "提示: 找不到升级程序！"}, Shown.ToArray())
        Finally
            IO.File.Move(AppPath("GetPageCode.off"), AppPath("GetPageCode.exe"))
            IO.File.Move(AppPath("AutoUpdate.off"), AppPath("AutoUpdate.exe"))
        End Try
        ' The log still being absent shows that neither missing-tool click launched a program.
        Assert.IsFalse(IO.File.Exists(log))
    End Sub

    <Test>
    Public Sub MemoItemCreatesTheMemoFile()
        Dim memo As String = AppPath("Files\Mode\备忘录.txt")
        ' The memo is deleted first, so its existence afterwards proves the click created it.
        IO.File.Delete(memo)
        ResetBoxes()
        TelneTo.My.MyProject.Forms.FrmMain.菜单_记事本.PerformClick()
        Assert.IsTrue(IO.File.Exists(memo))
        Assert.IsEmpty(Shown)
        IO.File.Delete(memo)
    End Sub

    <Test>
    Public Sub CloseWithARunningTaskAsksAndOnlyOkStopsTheTask()
        Dim task As String = AppPath("TaskList\OptionsExit.xml")
        ' A task file with TaskState 1, registered in Task_Hashtable, makes main treat the task as
        ' running when it closes.
        IO.File.WriteAllText(task, "<Task><TaskName>OptionsExit</TaskName><TaskState>1</TaskState></Task>")
        Try
            Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
            Dim splash As FrmWelcome = TelneTo.My.MyProject.Forms.FrmWelcome
            main.Show()
            main.Task_Hashtable.Add(task, "OptionsExit")
            main.Notifyicon.Visible = True
            ' Answering Cancel to the warning must leave everything as it was: main shown, splash
            ' not disposed, and the task still at state 1.
            ResetBoxes(DialogResult.Cancel)
            main.Tool关闭.PerformClick()
            Assert.AreEqual({"提示: 还有任务在运行,强行退出不保存任务进度。"}, Shown.ToArray())
            Assert.IsTrue(main.Visible)
            Assert.IsFalse(splash.IsDisposed)
            StringAssert.Contains("<TaskState>1<", IO.File.ReadAllText(task))

            ' Answering OK closes the program: main is disposed, the tray icon is hidden, and the
            ' task file is rewritten with state 0.
            ResetBoxes(DialogResult.OK)
            main.Tool关闭.PerformClick()
            ' ResetBoxes cleared the earlier warning, so this one message is the repeated warning.
            Assert.AreEqual(1, Shown.Count)
            Assert.IsTrue(main.IsDisposed)
            Assert.IsFalse(main.Notifyicon.Visible)
            StringAssert.Contains("<TaskState>0<", IO.File.ReadAllText(task))
        Finally
            IO.File.Delete(task)
        End Try
    End Sub
End Class
