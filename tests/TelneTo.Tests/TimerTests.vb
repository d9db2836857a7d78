Imports System.Linq
Imports System.Net
Imports System.Xml
Imports TelneTo

''' <summary>
''' The task timer: 加入任务定时器, FrmTime's OK and Timer_TaskTime, with two tasks of a category of
''' their own whose page, served here, is held until the test ends, so a run goes on until stopped.
''' </summary>
<TestFixture>
Public Class TimerTests
    ''' <summary>
    ''' The category name is both the folder under TaskList that holds the two task files and the
    ''' ItemName inside them, so ListFiles and TearDown's Delete reach only these two tasks.
    ''' </summary>
    Private Const Category As String = "定时器测试"
    Private Main As FrmMain
    Private Server As HttpListener
    ''' <summary>
    ''' Every served page waits on this event until it is set, so a started task keeps running until
    ''' TearDown sets it; SetUp resets it because the field outlives each test.
    ''' </summary>
    Private ReadOnly Release As New Threading.ManualResetEvent(False)
    ''' <summary>
    ''' Each holds the Tag that ListFiles gave the task's row; Task_Hashtable keys, tab checks and
    ''' the saved schedule are all compared against these, not the bare file names.
    ''' </summary>
    Private PathA, PathB As String

    <SetUp>
    Public Sub SetUp()
        ' Clears the record of message boxes and starts the answering timer on its first call, so
        ' a box raised while loading or showing the form is closed with OK instead of blocking.
        ResetBoxes()
        Mod_File.LoadConfig()
        Main = TelneTo.My.MyProject.Forms.FrmMain
        Main.Show()
        ' FreePort closes its probe before the listener starts here, so the port is free at that
        ' moment but not held.
        Dim url As String = "http://127.0.0.1:" & FreePort() & "/"
        Release.Reset()
        Server = New HttpListener
        Server.Prefixes.Add(url)
        Server.Start()
        ' Only one request is awaited here; Serve asks for the next before it blocks, so both
        ' tasks' requests can be held at once.
        Server.BeginGetContext(AddressOf Serve, Nothing)
        IO.Directory.CreateDirectory(AppPath("TaskList\" & Category))
        For Each name As String In {"定时任务A", "定时任务B"}
            IO.File.WriteAllText(AppPath("TaskList\" & Category & "\" & name & ".xml"), "<?xml version=""1.0""?><Task Version=""1.7.1""><TaskName>" & name &
                "</TaskName><IndexUrl>" & url & name & "</IndexUrl><TaskRemark /><ItemName>" & Category & "</ItemName><IfGetCharset>True</IfGetCharset><SiteCharset>Default</SiteCharset>" &
                "<IfLogin>False</IfLogin><SiteCookies /><ThreeNum>1</ThreeNum><GetPauseNum>0</GetPauseNum><PauseTimes>0</PauseTimes><IfWriteTaskLog>False</IfWriteTaskLog><TaskLogSavePath />" &
                "<IfShowTaskLogList>True</IfShowTaskLogList><IfShowTaskUrlList>False</IfShowTaskUrlList><IfShowTaskDownFileList>False</IfShowTaskDownFileList><TaskState>0</TaskState><InfoNum>0</InfoNum>" &
                "<WebPageNum>0</WebPageNum><TaskPercent>0</TaskPercent><RunTime>00:00:00</RunTime><IfSaveInfoUrl>False</IfSaveInfoUrl><IfSaveInfoHtmlCode>False</IfSaveInfoHtmlCode>" &
                "<IfSaveGetTime>False</IfSaveGetTime><IfSaveEmail>False</IfSaveEmail><IfSaveImages>False</IfSaveImages><IfSaveFlash>False</IfSaveFlash><DataSave><IfSaveTempData>True</IfSaveTempData>" &
                "<IfSaveDataBase>False</IfSaveDataBase><SaveAccess>False</SaveAccess><SaveSqlServer>False</SaveSqlServer><SaveMySql>False</SaveMySql><SaveOracle>False</SaveOracle><DataSource />" &
                "<IfSqlSentence>False</IfSqlSentence><SaveDataTableName /><IfLoseError>True</IfLoseError><IfDelTempData>False</IfDelTempData><SaveDateNum>0</SaveDateNum></DataSave>" &
                "<InfoList><InfoName>标题</InfoName><FieldName /><Info_Flag_L>&lt;title&gt;</Info_Flag_L><Info_Flag_R>&lt;/title&gt;</Info_Flag_R><IfDelHtml>True</IfDelHtml><IfDelPBN>False</IfDelPBN>" &
                "<InfoNotNull>False</InfoNotNull><IFInfoRepeat>False</IFInfoRepeat><IfDownPic>False</IfDownPic><IfDownFlash>False</IfDownFlash><DownSavePath /><IFSaveVD>False</IFSaveVD><VirtualDirectory />" &
                "<IfAutoSubdirectory>False</IfAutoSubdirectory><InfoReplace /><IfSaveDownPicAdd>False</IfSaveDownPicAdd><DownMax>0</DownMax><IFGetAllHtml>False</IFGetAllHtml><IFVer>False</IFVer><IFGUID>False</IFGUID></InfoList></Task>")
        Next
        ' Fills ListView_Task from the category folder; Row then finds each task by its shown text
        ' and throws if the listing lacks it.
        Main.ListFiles(AppPath("TaskList\" & Category), False, Category)
        PathA = Row("定时任务A").Tag
        PathB = Row("定时任务B").Tag
    End Sub

    ''' <summary>Answers every request once the test lets go of the pages.</summary>
    Private Sub Serve(ar As IAsyncResult)
        Try
            ' Once TearDown has closed the listener, EndGetContext throws; the empty Catch
            ' swallows that and any failure writing to a client that has gone.
            Dim ctx As HttpListenerContext = Server.EndGetContext(ar)
            ' Re-armed before blocking, so a second task's request is accepted while the first
            ' still waits on Release.
            Server.BeginGetContext(AddressOf Serve, Nothing)
            Release.WaitOne()
            Dim page As Byte() = Text.Encoding.UTF8.GetBytes("<html><head><title>定时页</title></head><body>定时</body></html>")
            ctx.Response.ContentType = "text/html; charset=utf-8"
            ctx.Response.OutputStream.Write(page, 0, page.Length)
            ctx.Response.Close()
        Catch
        End Try
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Turned off first so the timer cannot start a scheduled task while the others are being
        ' stopped.
        Main.Timer_TaskTime.Enabled = False
        For Each path As String In {PathA, PathB}
            If Main.Task_Hashtable.ContainsKey(path) Then StopTask(path)
        Next
        ' Lets every held request answer; the event stays set until the next SetUp resets it.
        Release.Set()
        Pump(1) ' lets stopped runs take their held page and end before their files go
        Server.Close()
        ' ToArray takes a snapshot, because TabPageClose removes pages from the collection being
        ' walked; each matching tab is selected first since the close acts on the selected one.
        For Each tp As TabPage In Main.TabControl.TabPages.Cast(Of TabPage).ToArray()
            If tp.Tag = PathA Or tp.Tag = PathB Then
                Main.TabControl.SelectTab(tp)
                Main.TabPageClose()
            End If
        Next
        ' Checking OpenForms first keeps My.Forms from creating a fresh FrmTime merely to close
        ' it.
        If Application.OpenForms.OfType(Of FrmTime).Any() Then TelneTo.My.MyProject.Forms.FrmTime.Close()
        ' Leaves an empty Root as the schedule file, so no test's schedule is read by the next,
        ' and restores the file after the test that deletes it.
        IO.File.WriteAllText(AppPath("TaskTimesList.xml"), "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf & "<Root />")
        IO.Directory.Delete(AppPath("TaskList\" & Category), True)
        If IO.Directory.Exists(AppPath("Data")) Then
            ' Any file in Data whose name begins with the tasks' shared prefix is deleted.
            For Each f As String In IO.Directory.GetFiles(AppPath("Data"), "定时任务*")
                IO.File.Delete(f)
            Next
        End If
        ' The category folder is gone, so the list is reloaded from the whole TaskList under the
        ' root category.
        Main.ListFiles(AppPath("TaskList"), False, "分类目录")
    End Sub

    Private Function Row(name As String) As ListViewItem
        Return Main.ListView_Task.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name)
    End Function

    Private Sub SelectRow(path As String)
        Main.ListView_Task.SelectedItems.Clear()
        ' Clearing the selection first makes the menu item or button act on this row alone; First
        ' throws if no row carries that Tag.
        Main.ListView_Task.Items.Cast(Of ListViewItem).First(Function(i) i.Tag = path).Selected = True
    End Sub

    ''' <summary>The program's own stop: the toolbar's 停止 with the task's row selected.</summary>
    Private Sub StopTask(path As String)
        SelectRow(path)
        Main.停止.PerformClick()
    End Sub

    ''' <summary>Puts the tasks on the timer by 加入任务定时器, sets the schedule, and presses OK.</summary>
    Private Sub Schedule(due As Date, oneByOne As Boolean, shutDown As Boolean, startTimer As Boolean, ParamArray paths() As String)
        For Each path As String In paths
            SelectRow(path)
            ' One press per path, so a path passed twice is added twice; the second test uses this
            ' to check it is listed only once.
            Main.加入任务定时器AToolStripMenuItem.PerformClick()
        Next
        Dim f As FrmTime = TelneTo.My.MyProject.Forms.FrmTime
        ' Read before OK, because the check after OK expects the timer on when the box was ticked
        ' or it was already running.
        Dim wasOn As Boolean = Main.Timer_TaskTime.Enabled
        ' The due time is split over a day picker and three fields; tomorrow at 08:09:45 sets the
        ' day to tomorrow's date and the fields to 8, 9 and 45.
        f.DateTime_Day.Value = due.Date
        f.DateTime_Hours.Value = due.Hour
        f.DateTime_Minutes.Value = due.Minute
        f.DateTime_Seconds.Value = due.Second
        f.IFReturn.Checked = oneByOne
        f.IfShowDown.Checked = shutDown
        f.CheckBox1.Checked = startTimer
        ' Cleared just before OK, so Shown holds only the boxes that OK raises, recorded as
        ' caption, ": " and text.
        ResetBoxes()
        f.Button2.PerformClick()
        Assert.AreEqual({"提示: 信息保存成功" & vbCrLf & "任务定时器已经在运行!"}, Shown)
        Assert.AreEqual(startTimer Or wasOn, Main.Timer_TaskTime.Enabled, "a running timer goes on")
    End Sub

    Private Function HasTab(path As String) As Boolean
        ' A tab counts only when a FrmGet inside it carries the same file path, not merely a tab
        ' whose Tag matches.
        Return Main.TabControl.TabPages.Cast(Of TabPage).Any(Function(tp) tp.Tag = path AndAlso tp.Controls.OfType(Of FrmGet).Any(Function(g) g.T_FilePathName = path))
    End Function

    Private Sub Pump(seconds As Double)
        ' Unlike WaitFor this never fails; it only keeps the message loop turning so timer ticks
        ' and new tabs can happen.
        Dim limit As Date = Now.AddSeconds(seconds)
        Do While Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    <Test>
    Public Sub DueScheduleStartsBothTasksAsStartDoes()
        ' Due a minute ago, with the start box ticked and one-by-one clear, so both tasks start
        ' together and the timer, with nothing left, turns itself off.
        Schedule(Now.AddMinutes(-1), False, False, True, PathA, PathB)
        WaitFor(Function() Main.Task_Hashtable.ContainsKey(PathA) And Main.Task_Hashtable.ContainsKey(PathB))
        Assert.IsTrue(HasTab(PathA) And HasTab(PathB))
        Assert.AreEqual(1, Row("定时任务A").ImageIndex)
        Assert.AreEqual(1, Row("定时任务B").ImageIndex)
        Assert.IsFalse(Main.Timer_TaskTime.Enabled, "all started: the timer stops")
    End Sub

    <Test>
    Public Sub ScheduleIsSavedAndReadBackAndAFutureOneStartsNothing()
        ' For a run after 08:09:45, the due hour has already passed today, so the tasks would
        ' start if only the time of day were checked; the date keeps them waiting.
        Dim due As Date = Now.Date.AddDays(1).AddHours(8).AddMinutes(9).AddSeconds(45)
        Schedule(due, False, True, True, PathA)
        ' Added later, with the start box clear: the first stays, the timer goes on, and adding a
        ' task twice lists it once.
        Schedule(due, False, True, False, PathB, PathB)
        Dim doc As New XmlDocument
        doc.Load(AppPath("TaskTimesList.xml"))
        ' A is listed before B, and B only once although it was added twice.
        Assert.AreEqual({PathA, PathB}, doc.SelectNodes("Root/Task/TaskFilePath").Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray())
        Main.任务定时器ToolStripMenuItem.PerformClick()
        Dim f As FrmTime = TelneTo.My.MyProject.Forms.FrmTime
        Assert.AreEqual({"定时任务A", "定时任务B"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.AreEqual({PathA, PathB}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Tag).ToArray())
        ' The due time is rebuilt from the reopened form's four fields and must equal the one
        ' saved.
        Assert.AreEqual(due, f.DateTime_Day.Value.Date.AddHours(f.DateTime_Hours.Value).AddMinutes(f.DateTime_Minutes.Value).AddSeconds(f.DateTime_Seconds.Value))
        Assert.IsFalse(f.IFReturn.Checked)
        Assert.IsTrue(f.IfShowDown.Checked)
        f.Button1.PerformClick()
        ' Tomorrow, at an hour of the day already past today: nothing starts.
        Pump(2.5)
        Assert.IsTrue(Main.Timer_TaskTime.Enabled)
        Assert.IsEmpty(Main.Task_Hashtable)
        Assert.IsFalse(HasTab(PathA) Or HasTab(PathB))
    End Sub

    <Test>
    Public Sub SaveWithoutTheScheduleFileSaysSoAndKeepsTheFormOpen()
        ' With no schedule file, OK shows one box containing 保存出错 and leaves the form visible.
        IO.File.Delete(AppPath("TaskTimesList.xml"))
        SelectRow(PathA)
        Main.加入任务定时器AToolStripMenuItem.PerformClick()
        Dim f As FrmTime = TelneTo.My.MyProject.Forms.FrmTime
        ResetBoxes()
        f.Button2.PerformClick()
        Assert.AreEqual(1, Shown.Count)
        StringAssert.Contains("保存出错", Shown(0))
        Assert.IsTrue(f.Visible)
    End Sub

    <Test>
    Public Sub OneByOneStartsTheNextWhenTheLastHasEndedThenShutsDown()
        ' A fresh folder for each run, so leftovers from an earlier run cannot clash.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "timer-shutdown-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        IO.File.Copy(AppPath("RegExSetup.exe"), IO.Path.Combine(dir, "shutdown.exe"))
        ' First on PATH, and the current folder too: Mono runs a .NET program found on PATH again by
        ' its bare name, and Windows looks in the current folder before its own.
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH"), oldDir As String = Environment.CurrentDirectory
        Environment.SetEnvironmentVariable("PATH", dir & IO.Path.PathSeparator & oldPath)
        Environment.CurrentDirectory = dir
        ' The test passes only once this log in the folder records the command line shutdown.exe
        ' -s -t 0.
        Dim log As String = IO.Path.Combine(dir, "ToolStandIn.log")
        Try
            ' One by one with shut down ticked: only A starts, and B must wait until A has ended.
            Schedule(Now.AddMinutes(-1), True, True, True, PathA, PathB)
            ResetBoxes()
            WaitFor(Function() Main.Task_Hashtable.ContainsKey(PathA))
            Pump(2.5)
            Assert.IsFalse(Main.Task_Hashtable.ContainsKey(PathB) Or HasTab(PathB), "the second waits while the first goes on")
            ' Stopping A through the program's own button is what lets the timer start B.
            StopTask(PathA)
            WaitFor(Function() Main.Task_Hashtable.ContainsKey(PathB))
            Assert.IsTrue(HasTab(PathB))
            Pump(1.5)
            ' The shutdown command must not run while B, the last task, is still going.
            Assert.IsFalse(IO.File.Exists(log), "no shutdown while the last goes on")
            StopTask(PathB)
            WaitFor(Function() IO.File.Exists(log) AndAlso IO.File.ReadAllText(log).Contains("shutdown.exe -s -t 0"))
            Assert.IsFalse(Main.Timer_TaskTime.Enabled)
            Assert.IsEmpty(Shown)
        Finally
            ' PATH and the current folder belong to the whole process, so they are restored even
            ' when an assertion fails and would otherwise affect later tests.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Environment.CurrentDirectory = oldDir
            IO.Directory.Delete(dir, True)
        End Try
    End Sub
End Class
