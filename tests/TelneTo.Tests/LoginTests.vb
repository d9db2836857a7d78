Imports TelneTo

''' <summary>
''' Login against the sign-in stand-in (on a port of its own), registration refusals, and the login log
''' setting's round trip through the options.
''' </summary>
<TestFixture>
Public Class LoginTests
    ''' <summary>
    ''' The StubServer from the one-time setup listens on this port. Save points Sum_ServerUrl at it
    ''' before every test, and the plus-sign test starts its own server on a free port instead.
    ''' </summary>
    Private Const Port As String = "8396"
    ''' <summary>
    ''' These fields hold the settings a test may change. Save captures them and Restore writes them
    ''' back, so the login user, server URL, status bar text and log setting do not carry over from
    ''' one test to the next.
    ''' </summary>
    Private SavedUrl, SavedUser, SavedPassword, SavedBarUser, SavedBarTime As String
    Private SavedLog, SavedVisible As Boolean

    <OneTimeSetUp>
    Public Sub StartStandIn()
        Mod_File.LoadConfig()
        ' The server runs on a background thread so it cannot keep the test process alive. Its
        ' arguments are the port and a folder; the plus-sign test shows that this folder's
        ' users.xml holds the accounts the server accepts.
        Dim server As New Threading.Thread(Sub() StubServer.StubServer.Main({Port, AppPath("www")})) With {.IsBackground = True}
        server.Start()
        ' There is no readiness signal from the server, so a fixed half-second pause gives it time
        ' to start listening before the first login.
        Threading.Thread.Sleep(500)
    End Sub

    <SetUp>
    Public Sub Save()
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        SavedUrl = Mod_File.Sum_ServerUrl : SavedLog = Mod_File.IfSaveUserLog
        SavedUser = Mod_File.Sum_username : SavedPassword = Mod_File.Sum_userpassword
        SavedBarUser = main.TxtUser.Text : SavedBarTime = main.Txt_LoginTime.Text
        Mod_File.Sum_ServerUrl = "http://127.0.0.1:" & Port
        ' Removing the log before each test lets assertions tell whether this test's login wrote
        ' it. File.Delete does nothing when the file is absent.
        IO.File.Delete(AppPath("UserLog.txt"))
        SavedVisible = main.Visible
        ' Main must be visible because OpenLogin asserts that opening the login form hides it.
        main.Show()
        ResetBoxes()
    End Sub

    <TearDown>
    Public Sub Restore()
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        Mod_File.Sum_ServerUrl = SavedUrl : Mod_File.IfSaveUserLog = SavedLog
        Mod_File.Sum_username = SavedUser : Mod_File.Sum_userpassword = SavedPassword
        main.TxtUser.Text = SavedBarUser : main.Txt_LoginTime.Text = SavedBarTime
        IO.File.Delete(AppPath("UserLog.txt"))
        ' The open forms are copied into a list first, because closing a form removes it from
        ' Application.OpenForms while the loop is running.
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If TypeOf f Is Welcome Or TypeOf f Is FrmReg Or TypeOf f Is FrmSystem Then f.Close()
        Next
        main.Visible = SavedVisible
    End Sub

    ''' <summary>
    ''' Opens the login form through the main window's menu and checks the swap: login shown, main
    ''' hidden. The returned default instance is what each test types into.
    ''' </summary>
    Private Function OpenLogin() As Welcome
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        main.ToolStripMenuItem5.PerformClick()
        Dim login As Welcome = TelneTo.My.MyProject.Forms.Welcome
        Assert.IsTrue(login.Visible And Not main.Visible)
        Return login
    End Function

    <Test>
    Public Sub LoginAcceptedSetsUserStatusBarAndLogLine()
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        Mod_File.IfSaveUserLog = True
        Dim login As Welcome = OpenLogin()
        login.UserName.Text = "demo"
        login.PassWord.Text = "demo2026"
        login.B_Login.PerformClick()
        ' A successful login is detected by the main window reappearing, so WaitFor polls for it
        ' instead of asserting at once.
        WaitFor(Function() main.Visible)
        Assert.IsEmpty(Shown)
        Assert.AreEqual("demo", Mod_File.Sum_username)
        Assert.AreEqual("demo2026", Mod_File.Sum_userpassword)
        Assert.AreEqual("demo", main.TxtUser.Text)
        ' The displayed login time is parsed back with CDate and only has to fall within a minute
        ' of now, which absorbs the wait above.
        Assert.That(CDate(main.Txt_LoginTime.Text), Iz.EqualTo(Now).Within(1).Minutes)
        StringAssert.Contains("demo", IO.File.ReadAllText(AppPath("UserLog.txt")))
    End Sub

    <Test>
    Public Sub NameWithAPlusSignReachesTheServerAsTyped()
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        ' The copied user list renames the demo account to demo+1. A plus sign read with form
        ' encoding would become a space, so only a name sent as typed can match.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "users-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        IO.File.WriteAllText(IO.Path.Combine(dir, "users.xml"), IO.File.ReadAllText(AppPath("www\users.xml")).Replace(">demo<", ">demo+1<"))
        Dim otherPort As String = FreePort().ToString()
        ' A second server on a free port serves the altered list and leaves the fixture's server
        ' untouched.
        Dim server As New Threading.Thread(Sub() StubServer.StubServer.Main({otherPort, dir})) With {.IsBackground = True}
        server.Start()
        Threading.Thread.Sleep(500)
        Mod_File.Sum_ServerUrl = "http://127.0.0.1:" & otherPort
        Try
            Dim login As Welcome = OpenLogin()
            login.UserName.Text = "demo+1"
            login.PassWord.Text = "demo2026"
            login.B_Login.PerformClick()
            Assert.IsEmpty(Shown)
            Assert.AreEqual("demo+1", main.TxtUser.Text)
        Finally
            ' The temporary folder is removed even when an assertion fails; the background server
            ' thread is simply left running.
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Test>
    Public Sub EmptyFieldsWrongPasswordAndNoServerAreRefused()
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        Mod_File.IfSaveUserLog = True
        Dim login As Welcome = OpenLogin()
        ' These are three refusals, one message each: empty name, empty password, and wrong
        ' password.
        For Each entry As String() In {New String() {"", "demo2026"}, New String() {"demo", ""}, New String() {"demo", "wrong"}}
            login.UserName.Text = entry(0)
            login.PassWord.Text = entry(1)
            login.B_Login.PerformClick()
        Next
        ' Port 1 on loopback is expected to have no listener, so the fourth click fails to
        ' connect.
        Mod_File.Sum_ServerUrl = "http://127.0.0.1:1"
        login.B_Login.PerformClick()
        ' Worked count: two empty-field messages (不能为空), then the wrong password and the
        ' unreachable server, each giving 登录出错, makes 4.
        Assert.AreEqual(4, Shown.Count)
        StringAssert.Contains("不能为空", Shown(0))
        StringAssert.Contains("不能为空", Shown(1))
        For i As Integer = 2 To 3
            StringAssert.Contains("登录出错", Shown(i))
        Next
        ' After every refusal, the form stays usable and the stored user is unchanged. No log line
        ' is written even though logging is on.
        Assert.IsTrue(login.B_Login.Enabled And login.Visible)
        Assert.AreEqual(SavedUser, Mod_File.Sum_username)
        Assert.IsFalse(IO.File.Exists(AppPath("UserLog.txt")))
        login.Close()
        Assert.IsTrue(main.Visible)
        Assert.AreEqual(SavedBarUser, main.TxtUser.Text)
    End Sub

    <Test>
    Public Sub WrongRegistrationCodeIsRefusedAndNothingSaved()
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        ' The bytes are captured so the test can prove a refused code leaves the saved user
        ' configuration byte-for-byte unchanged.
        Dim before() As Byte = IO.File.ReadAllBytes(AppPath("Files\UserConfig.xml"))
        main.SoftReg_RToolStripMenuItem.PerformClick()
        Dim reg As FrmReg = TelneTo.My.MyProject.Forms.FrmReg
        ' The registration form shows the same value that RegCheck.GetMACAddress returns on this
        ' machine.
        Assert.AreEqual(New RegCheck().GetMACAddress(), reg.ComputerID.Text)
        reg.HostName.Text = "tester"
        reg.RegCode.Text = "0123456789ABCDEF"
        reg.Button1.PerformClick()
        Assert.AreEqual(1, Shown.Count)
        StringAssert.Contains("注册码错误", Shown(0))
        Assert.IsTrue(reg.Visible)
        CollectionAssert.AreEqual(before, IO.File.ReadAllBytes(AppPath("Files\UserConfig.xml")))
    End Sub

    <Test>
    Public Sub OptionsKeepCrawlerNameAndLoginLogApart()
        ' Config.xml is restored in Finally and then reloaded, so later tests see the original
        ' settings.
        Dim saved() As Byte = IO.File.ReadAllBytes(AppPath("Config.xml"))
        Try
            Mod_File.LoadConfig()
            Dim sys As FrmSystem = TelneTo.My.MyProject.Forms.FrmSystem
            sys.Show()
            sys.Sys_Reptile_Name.Text = "LoginTests/1.0"
            sys.IfSaveUserLog.Checked = True
            ' The crawler name and the login log setting are saved from the same dialog, and each
            ' must reach its own Mod_File setting.
            sys.Button2.PerformClick()
            Assert.AreEqual("LoginTests/1.0", Mod_File.Reptile_Name)
            Assert.IsTrue(Mod_File.IfSaveUserLog)
            ' The default instance is fetched again and shown, so the assertions read values
            ' loaded back into the form.
            sys = TelneTo.My.MyProject.Forms.FrmSystem
            sys.Show()
            Assert.AreEqual("LoginTests/1.0", sys.Sys_Reptile_Name.Text)
            Assert.IsTrue(sys.IfSaveUserLog.Checked)
            sys.Close()
            ' The only message expected is the success notice from OK.
            Assert.AreEqual(1, Shown.Count)
            StringAssert.Contains("设置成功", Shown(0))
        Finally
            IO.File.WriteAllBytes(AppPath("Config.xml"), saved)
            Mod_File.LoadConfig()
        End Try
    End Sub
End Class
