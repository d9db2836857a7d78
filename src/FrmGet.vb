Imports System.Threading
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Runs one task. Tstart reads the task file on the UI thread, then RunTask works through the
''' levels on a background thread, with several worker threads reading the pages. Final pages become
''' records in an XML data file, and Finish saves them, optionally exports them to a database, and
''' writes the end state back.
''' </summary>
Public Class FrmGet
    '采集任务窗体：在任务区的标签页中运行一个任务
    Public T_TaskName As String
    ''' <summary>
    ''' Key for Runs, Main.Task_Hashtable and the task list rows (Item.Tag); it must be set, with
    ''' T_TaskName, before Tstart is called.
    ''' </summary>
    Public T_FilePathName As String
    ''' <summary>
    ''' Runs RunTask. It is a background thread, so it does not keep the process alive.
    ''' </summary>
    Private T As Thread
    ''' <summary>
    ''' The main window that started this run. Default form instances are per thread, so the
    ''' worker threads reach it only through this field, and every control update or task-file
    ''' write goes through Main.Invoke.
    ''' </summary>
    Private Main As FrmMain
    ''' <summary>
    ''' Task file path to the run that owns it. A new start of the same task replaces the entry,
    ''' which ends the older run at its next page.
    ''' </summary>
    Private Shared Runs As New Hashtable
    ''' <summary>Runs that have begun work, counted against RuningTaskNum.</summary>
    Private Shared RunSlots As Integer
    ''' <summary>
    ''' Whether this run holds one of RunSlots, so Finish gives back only a slot that was taken; a
    ''' run that ended while waiting holds none.
    ''' </summary>
    Private HasSlot As Boolean
    Private Sfl As New SumFunctionLibrary
    ''' <summary>
    ''' Guards the counters, the Found lists, Watch, Records, KeptValues and DataDoc against the
    ''' level's worker threads. SyncLock is reentrant, so TakeRecord can call SaveData while it
    ''' holds this lock.
    ''' </summary>
    Private Locker As New Object
    '任务设置
    Private TaskInfo As New Hashtable, DataSaveInfo As New Hashtable
    ''' <summary>
    ''' One table per PageList, UrlList or InfoList element, in file order, from child name to text.
    ''' </summary>
    Private PageRows As New List(Of Hashtable), UrlRows As New List(Of Hashtable), InfoRows As New List(Of Hashtable)
    ''' <summary>
    ''' Set when the task file could not be read; RunTask then fails at once instead of running with
    ''' partial settings.
    ''' </summary>
    Private ReadError As String = ""
    '运行状态
    Private InfoNum, WebPageNum, UrlFound, UrlDone, FailNum, UnSaved As Integer
    ''' <summary>
    ''' Once set, Alive returns False, so every worker loop and wait loop ends.
    ''' </summary>
    Private Failed As Boolean
    Private FailReason As String = ""
    ''' <summary>
    ''' Started only after a slot is taken and stopped during pauses, so it measures working time.
    ''' </summary>
    Private Watch As New Stopwatch
    ''' <summary>
    ''' Time of the last ShowCounts update, used to skip updates that come less than 500 ms apart.
    ''' </summary>
    Private LastShow As Date
    '数据
    Private DataPath, UrlMemoryPath As String
    ''' <summary>
    ''' Stays Nothing until LoadData runs, so Finish skips saving for a run that never got a slot.
    ''' </summary>
    Private DataDoc As XmlDocument
    ''' <summary>
    ''' Only this run's records, which are what ExportData inserts; DataDoc also keeps the records
    ''' of earlier runs.
    ''' </summary>
    Private Records As New List(Of List(Of String()))
    ''' <summary>
    ''' Field name to a Hashtable of the values already held for it, taken from the data file and
    ''' from this run, for the IFInfoRepeat check.
    ''' </summary>
    Private KeptValues As New Hashtable
    ''' <summary>
    ''' UrlMemory holds the URLs collected or claimed so far, for IsRepeat. Remembered holds the
    ''' URLs already in the URL file, so each one is appended only once. Both are guarded by
    ''' SyncLock UrlMemory.
    ''' </summary>
    Private UrlMemory As New Hashtable, Remembered As New Hashtable
    ''' <summary>A picture's address (group 1) and a Flash file's address, for records and downloads.</summary>
    Private Const ImgPattern As String = "<img[^>]*?src\s*=\s*[""']?([^""'\s>]+)"
    ''' <summary>
    ''' A run of characters that are not quotes, spaces, angle brackets or '=' and that ends in
    ''' .swf, so src="a/b.swf" yields a/b.swf.
    ''' </summary>
    Private Const SwfPattern As String = "[^""'\s<>=]+\.swf"

    ''' <summary>
    ''' Reads the task file on the UI thread, sets up the tab and starts the work thread.
    ''' </summary>
    Public Sub Tstart()
        Main = FrmMain
        ' Registering before the file is read means even a run that fails to read owns its entry,
        ' and Finish clears it.
        SyncLock Runs
            Runs(T_FilePathName) = Me
        End SyncLock
        ' A read error is only recorded, so the tab still opens and RunTask reports the failure.
        Try
            Dim xmlTask As New OperClass.OperXml
            xmlTask.ImportXml(T_FilePathName)
            ' For example, <PageList><StartID>1</StartID></PageList> gives the row {StartID=1}.
            For Each n As XmlNode In xmlTask.GetNodeList("Task/*")
                Dim h As New Hashtable
                For Each c As XmlNode In n.ChildNodes
                    h(c.Name) = c.InnerText
                Next
                Select Case n.Name
                    Case "DataSave" : DataSaveInfo = h
                    Case "UrlList" : UrlRows.Add(h)
                    Case "InfoList" : InfoRows.Add(h)
                    Case "PageList" : PageRows.Add(h)
                    ' If an element name repeats, the later one overwrites the earlier; of several
                    ' DataSave elements only the last is kept.
                    Case Else : TaskInfo(n.Name) = n.InnerText
                End Select
            Next
        Catch ex As Exception
            ReadError = "读取任务文件出错：" & ex.Message
        End Try
        ' Log, ShowUrl and ShowDownFile check the same flags, so they never add items to a page
        ' removed here.
        If Not IsOn(TaskInfo, "IfShowTaskLogList") Then TabControl1.TabPages.Remove(TabPage_Log)
        If Not IsOn(TaskInfo, "IfShowTaskUrlList") Then TabControl1.TabPages.Remove(TabPage_Url)
        If Not IsOn(TaskInfo, "IfShowTaskDownFileList") Then TabControl1.TabPages.Remove(TabPage_DownFile)
        ' Built with backslashes; FilePath converts them at each use.
        DataPath = Application.StartupPath & "\Data\" & T_TaskName & ".xml"
        UrlMemoryPath = Application.StartupPath & "\Data\" & T_TaskName & "_Url.txt"
        ' TabControl_ControlRemoved unhooks this handler once this form's tab goes.
        AddHandler Main.TabControl.ControlRemoved, AddressOf TabControl_ControlRemoved
        ' Keeps the run-time label moving between ShowCounts calls; Finish stops it.
        Timer1.Start()
        T = New Thread(AddressOf RunTask)
        T.IsBackground = True
        T.Start()
    End Sub

    ''' <summary>
    ''' A missing key gives Nothing, which &amp; "" turns into an empty string, so callers never get
    ''' Nothing.
    ''' </summary>
    Private Function V(ByVal h As Hashtable, ByVal Name As String) As String
        Return h(Name) & ""
    End Function

    Private Function IsOn(ByVal h As Hashtable, ByVal Name As String) As Boolean
        ' Case-insensitive "true"; anything else, including a missing key, means off.
        Return LCase(V(h, Name)) = "true"
    End Function

    Private Function FilePath(ByVal Path As String) As String
        Return Path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    '---------------------------------------------运行、暂停、停止---------------------------------------------
    Private Sub RunTask()
        ' "3" means done, "0" failed and "" stopped. The same strings go into TaskState and, as
        ' numbers, into the list's image index.
        Dim EndState As String = "3"
        Try
            ' Fails without taking a slot; Finish still runs.
            If ReadError <> "" Then Failed = True : FailReason = ReadError : Exit Try
            ' Waits while RuningTaskNum limits how many runs work at once. A run that is stopped
            ' or replaced while waiting leaves without ever taking a slot.
            Do Until TakeSlot()
                If Not Alive() Then Exit Try
                ShowState("等待中")
                Thread.Sleep(300)
            Loop
            ShowState("运行中")
            Log("任务开始：" & T_TaskName)
            ' Loaded only after a slot is taken and before any worker thread exists, so it needs
            ' no lock.
            LoadData()
            Watch.Start()
            Dim Urls As List(Of String) = StartUrls()
            ' The progress base; DoUrl raises it as links and next pages turn up.
            UrlFound = Urls.Count
            ' With no UrlList rows, the start URLs are read as final pages. With two rows, level 1
            ' reads the start pages and collects their links, and level 2 reads those links.
            Dim Levels As New List(Of Hashtable)(UrlRows)
            If Levels.Count = 0 Then
                Dim FinalRow As New Hashtable
                FinalRow("PageType") = "最终页面"
                Levels.Add(FinalRow)
            End If
            For k As Integer = 0 To Levels.Count - 1
                If Not Alive() Then Exit For
                Log("第" & (k + 1) & "层[" & V(Levels(k), "PageName") & "]：" & Urls.Count & "个网址")
                ' Each level's output is the next level's input; an empty list makes the remaining
                ' levels do nothing.
                Urls = RunLevel(Urls, Levels(k))
            Next
        Catch ex As Exception
            Failed = True
            FailReason = "任务出错：" & ex.Message
        End Try
        ' A failure wins over a stop, because a failure also makes Alive false.
        If Failed Then
            EndState = "0"
            Log(FailReason)
        ElseIf Not Alive() Then
            ' A stopped run gets "", so Finish leaves the task file's state and the task list
            ' alone.
            EndState = ""
            Log("任务已停止")
        End If
        Finish(EndState)
    End Sub

    ''' <summary>
    ''' The check and the increment happen under one lock shared by all runs. A RuningTaskNum of 0
    ''' or less means no limit. With 2 and two runs working, a third waits until one Finish brings
    ''' RunSlots back to 1.
    ''' </summary>
    Private Function TakeSlot() As Boolean
        SyncLock Runs
            If RuningTaskNum > 0 AndAlso RunSlots >= RuningTaskNum Then Return False
            RunSlots += 1
            HasSlot = True
            Return True
        End SyncLock
    End Function

    ''' <summary>
    ''' False once the run should end: the failure limit was reached, StopGet or DelTask took the
    ''' task out of Task_Hashtable, or a new start of the task replaced this run.
    ''' </summary>
    Private Function Alive() As Boolean
        If Failed Then Return False
        SyncLock Runs
            If Runs(T_FilePathName) IsNot Me Then Return False
        End SyncLock
        Return Main.Task_Hashtable.ContainsKey(T_FilePathName)
    End Function

    ''' <summary>
    ''' Waits while the task file says paused (TaskState 2); the clock stands still meanwhile.
    ''' Returns whether the run goes on.
    ''' </summary>
    Private Function CheckGo() As Boolean
        ' Each check reads the task file on the UI thread, and every worker polls every 200 ms.
        ' Testing Watch.IsRunning under Locker means only the first worker to notice a pause stops
        ' the clock and logs it.
        Do While Alive() AndAlso ReadTaskState() = "2"
            SyncLock Locker
                If Watch.IsRunning Then Watch.Stop() : ShowState("暂停") : Log("任务暂停")
            End SyncLock
            Thread.Sleep(200)
        Loop
        SyncLock Locker
            ' The clock restarts only while the run is alive, so a stop during a pause adds no
            ' time.
            If Not Watch.IsRunning AndAlso Alive() Then Watch.Start() : ShowState("运行中")
        End SyncLock
        Return Alive()
    End Function

    Private Function ReadTaskState() As String
        Try
            ' The file is read on the UI thread, where ShowCountsUi and EditTaskState write it, so
            ' reads and writes do not overlap. Any failure counts as not paused.
            Return Main.Invoke(New Func(Of String)(AddressOf ReadTaskStateUi))
        Catch
            Return ""
        End Try
    End Function

    Private Function ReadTaskStateUi() As String
        Try
            Dim xmlTask As New OperClass.OperXml
            xmlTask.ImportXml(T_FilePathName)
            Return xmlTask.getXmlNodeText("Task", "TaskState")
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>Runs Work on the UI thread (the Invoke pattern of FrmWelcome.AddItem).</summary>
    Private Sub Ui(ByVal Work As MethodInvoker)
        ' Errors from Invoke or from Work are swallowed, so a failing UI update never ends a
        ' worker thread.
        Try
            If Main.InvokeRequired Then
                Main.Invoke(Work)
            Else
                Work()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Saves the data, exports to the database when set, then writes the counts and (for a done
    ''' or failed run that still owns the task) the end state into the task file and the list.
    ''' </summary>
    Private Sub Finish(ByVal EndState As String)
        Watch.Stop()
        Try
            ' DataDoc is Nothing when the run stopped before LoadData.
            If DataDoc IsNot Nothing Then
                SaveData()
                If IsOn(DataSaveInfo, "IfSaveDataBase") Then
                    ' The temporary XML is deleted only when every record was exported.
                    If ExportData() AndAlso IsOn(DataSaveInfo, "IfDelTempData") Then
                        IO.File.Delete(FilePath(DataPath))
                        Log("已删除临时数据：" & DataPath)
                    End If
                End If
            End If
        Catch ex As Exception
            Log("保存数据出错：" & ex.Message)
        End Try
        Dim Owner As Boolean
        SyncLock Runs
            ' Releasing the slot lets a waiting run in TakeSlot go ahead.
            If HasSlot Then RunSlots -= 1 : HasSlot = False
            ' Only the owner updates the tab, the list and the task file; a replaced run just
            ' stops its timer and leaves them to the newer run.
            Owner = Runs(T_FilePathName) Is Me
            If Owner Then Runs.Remove(T_FilePathName)
        End SyncLock
        Ui(Sub()
               Timer1.Stop()
               If Not Owner Then Exit Sub
               ShowCountsUi()
               ' A stop shows 停止 but leaves TaskState and Task_Hashtable as they are.
               If EndState = "" Then L_State.Text = "停止" : Exit Sub
               L_State.Text = IIf(EndState = "3", "完成", "出错停止")
               If IO.File.Exists(FilePath(T_FilePathName)) Then EditTaskState(T_FilePathName, EndState)
               For Each Item As ListViewItem In Main.ListView_Task.Items
                   ' The end state doubles as the image index: "3" becomes 3 and "0" becomes 0.
                   If Item.Tag = T_FilePathName Then Item.ImageIndex = CInt(EndState)
               Next
               Main.Task_Hashtable.Remove(T_FilePathName)
           End Sub)
        ' Logged after the Ui call, so the final counts are already shown.
        If EndState = "3" Then Log("任务完成：采集" & InfoNum & "条，网页" & WebPageNum & "个")
    End Sub

    '---------------------------------------------网址---------------------------------------------
    ''' <summary>
    ''' Each PageList row: UrlTemp with {page} set to every number from StartID to OVerID in
    ''' steps of UpdateID (down when StartID is larger); empty numbers leave one URL. No row:
    ''' IndexUrl.
    ''' </summary>
    Private Function StartUrls() As List(Of String)
        ' For example, UrlTemp list_{page}.html with StartID 1, OVerID 5 and UpdateID 2 gives
        ' list_1, list_3 and list_5. StartID 10, OVerID 4 and UpdateID 3 gives 10, 7 and 4.
        Dim L As New List(Of String)
        For Each p As Hashtable In PageRows
            Dim a As String = V(p, "StartID").Trim, b As String = V(p, "OVerID").Trim
            If a = "" Or b = "" Then
                L.Add(V(p, "UrlTemp"))
            Else
                ' An empty or zero UpdateID gives step 1; a negative step counts by its size.
                Dim iStep As Integer = Math.Max(1, Math.Abs(CInt(Val(V(p, "UpdateID")))))
                If CInt(a) > CInt(b) Then iStep = -iStep
                ' A non-numeric StartID or OVerID makes CInt throw, and RunTask turns that into a
                ' failed run.
                For i As Integer = CInt(a) To CInt(b) Step iStep
                    L.Add(V(p, "UrlTemp").Replace("{page}", CStr(i)))
                Next
            End If
        Next
        If PageRows.Count = 0 Then L.Add(V(TaskInfo, "IndexUrl"))
        Return L
    End Function

    ''' <summary>
    ''' Reads every URL of one level with ThreeNum threads at once; returns the URLs found for
    ''' the next level.
    ''' </summary>
    Private Function RunLevel(ByVal Urls As List(Of String), ByVal Row As Hashtable) As List(Of String)
        Dim Found As New List(Of String)
        ' Starts at -1 so the first Interlocked.Increment returns 0. Each increment claims the
        ' next index, so each URL goes to exactly one worker.
        Dim Index As Integer = -1
        Dim Workers As New List(Of Thread)
        ' An empty or zero ThreeNum means one thread. With 4 threads and 10 URLs, each thread
        ' takes the next free index until none are left.
        For n As Integer = 1 To Math.Max(1, CInt(Val(V(TaskInfo, "ThreeNum"))))
            Dim w As New Thread(Sub()
                                    Do
                                        Dim i As Integer = Interlocked.Increment(Index)
                                        ' CheckGo also holds a worker here during a pause, between
                                        ' URLs.
                                        If i >= Urls.Count OrElse Not CheckGo() Then Exit Do
                                        Try
                                            DoUrl(Urls(i), Row, Found)
                                        Catch ex As Exception
                                            Log("网址处理出错：" & Urls(i) & " " & ex.Message)
                                        End Try
                                    Loop
                                End Sub)
            w.IsBackground = True
            w.Start()
            Workers.Add(w)
        Next
        ' The level ends only when every worker has finished, so Found is complete before the next
        ' level starts.
        For Each w As Thread In Workers
            w.Join()
        Next
        Return Found
    End Function

    ''' <summary>
    ''' One URL of a level, and with IfNextPage its next pages (at most NextPageMaxNum).
    ''' </summary>
    Private Sub DoUrl(ByVal Url As String, ByVal Row As Hashtable, ByVal Found As List(Of String))
        Dim NextNum As Integer = 0
        Do
            Dim Code As String = Fetch(Url)
            ' A failed fetch ends this URL and any next pages it would have had.
            If Code Is Nothing Then Exit Do
            If V(Row, "PageType") = "导航页" Then
                Dim Src As String = Code
                ' Narrows the link search to the text between the two bound markers.
                If IsOn(Row, "IfGetBound") Then Src = Sfl.GetContent(Code, V(Row, "GetBound_L"), V(Row, "GetBound_R"), 0)
                For Each u As String In CutUrls(Src, Url, V(Row, "NextPageUrlFlag"), IsOn(Row, "IfUrlRex"))
                    If V(Row, "FilterCode") <> "" AndAlso u.Contains(V(Row, "FilterCode")) Then Continue For
                    ' UrlReplace runs before the repeat check, so repeats are compared in their
                    ' rewritten form.
                    Dim Link As String = DoReplace(u, V(Row, "UrlReplace"))
                    If IsRepeat(Link, Row) Then
                        ShowUrl(Link, "重复")
                        Continue For
                    End If
                    SyncLock Locker
                        ' Found is shared by all workers, so its order depends on which thread
                        ' finishes first.
                        Found.Add(Link)
                        UrlFound += 1
                    End SyncLock
                Next
            Else
                ' Fields are cut from the replaced source, while the raw Code feeds the HTML,
                ' e-mail, image and Flash extras.
                TakeRecord(DoReplace(Code, V(Row, "UrlReplace")), Code, Url)
            End If
            ShowCounts(False)
            ' An empty NextPageMaxNum counts as 0, so no next page is read. A value of 2 reads the
            ' page plus at most two next pages.
            If Not IsOn(Row, "IfNextPage") OrElse NextNum >= Val(V(Row, "NextPageMaxNum")) Then Exit Do
            ' Cut from the whole raw page, not the bounded part, and only the first match is
            ' followed.
            Dim NextUrls As List(Of String) = CutUrls(Code, Url, V(Row, "NextPageFlag"), IsOn(Row, "IfUrlRex"))
            If NextUrls.Count = 0 Then Exit Do
            NextNum += 1
            Url = NextUrls(0)
            SyncLock Locker
                ' Each next page adds to the progress base, as it will add to UrlDone.
                UrlFound += 1
            End SyncLock
            If Not CheckGo() Then Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' With a 导航页 row's IFUrlRepeat, True for a URL it found that this task collected before
    ''' (this run or in its URL file), unless IfGet_Repeat and the URL contains Repeat_Flag. A new
    ''' URL is claimed here.
    ''' </summary>
    Private Function IsRepeat(ByVal Url As String, ByVal Row As Hashtable) As Boolean
        ' Only links found through a row that has IFUrlRepeat are ever checked.
        If Not IsOn(Row, "IFUrlRepeat") Then Return False
        If IsOn(Row, "IfGet_Repeat") AndAlso V(Row, "Repeat_Flag") <> "" AndAlso Url.Contains(V(Row, "Repeat_Flag")) Then Return False
        ' The test and the claim happen under one lock, so when two workers find the same link at
        ' the same time only one gets through.
        SyncLock UrlMemory
            If UrlMemory.ContainsKey(Url) Then Return True
            UrlMemory(Url) = True
        End SyncLock
        Return False
    End Function

    ''' <summary>
    ''' The page's source, or Nothing when it failed; counts pages and failures one after another,
    ''' and rests PauseTimes seconds after every GetPauseNum pages.
    ''' </summary>
    Private Function Fetch(ByVal Url As String) As String
        ' With IfGetCharset, the literal "Default" is passed instead of SiteCharset.
        Dim Charset As String = IIf(IsOn(TaskInfo, "IfGetCharset"), "Default", V(TaskInfo, "SiteCharset"))
        Dim Cookies As String = IIf(IsOn(TaskInfo, "IfLogin"), V(TaskInfo, "SiteCookies"), "")
        Dim Code As String = Sfl.GetPageCode(Url, Charset, Cookies, HttpTimeout, chkUseProxy, txtProxyAddress, txtProxyPort, txtUserName, txtPassword, txtDomain)
        Dim Rest As Boolean = False
        SyncLock Locker
            UrlDone += 1
            If Code = "" Then
                FailNum += 1
                ' FailNum is shared by all workers, so "in a row" follows the order in which
                ' fetches finish. With ReWebNum 3, three failures with no success between them end
                ' the run; 0 means no limit.
                If ReWebNum > 0 AndAlso FailNum >= ReWebNum And Not Failed Then
                    Failed = True
                    FailReason = "连续" & FailNum & "个网址采集失败，任务中止。"
                End If
            Else
                FailNum = 0
                WebPageNum += 1
                ' With GetPauseNum 5, the rest follows the 5th, 10th and later pages. Only the
                ' thread that fetched that page rests; the others go on.
                Rest = Val(V(TaskInfo, "GetPauseNum")) > 0 AndAlso WebPageNum Mod Val(V(TaskInfo, "GetPauseNum")) = 0
            End If
        End SyncLock
        If Code = "" Then
            SyncLock UrlMemory
                ' A failed URL is released, so finding it again does not count as a repeat.
                UrlMemory.Remove(Url)
            End SyncLock
            ShowUrl(Url, "失败")
            Log("采集失败：" & Url)
            ShowCounts(False)
            Return Nothing
        End If
        SyncLock UrlMemory
            ' Every successful page at any level is remembered, not only links found through a 导航页
            ' row, and each URL is appended to the file once.
            If Not Remembered.ContainsKey(Url) Then
                UrlMemory(Url) = True
                Remembered(Url) = True
                Try
                    IO.Directory.CreateDirectory(FilePath(Application.StartupPath & "\Data"))
                    ' A failure to write the URL file is ignored; the URL stays remembered for
                    ' this run.
                    IO.File.AppendAllText(FilePath(UrlMemoryPath), Url & vbCrLf)
                Catch
                End Try
            End If
        End SyncLock
        ShowUrl(Url, "完成")
        If Rest Then
            Log("已采集" & WebPageNum & "个网页，暂停" & V(TaskInfo, "PauseTimes") & "秒")
            Dim Until As Date = Now.AddSeconds(Val(V(TaskInfo, "PauseTimes")))
            ' Sleeps in 100 ms steps and ends early once the run stops; a pause is not checked
            ' during the rest.
            Do While Now < Until AndAlso Alive()
                Thread.Sleep(100)
            Loop
        End If
        Return Code
    End Function

    ''' <summary>
    ''' Every piece between the parts of Flag before and after {url}, or with IsRex the {url}
    ''' group of Flag as a regular expression, made absolute against BaseUrl.
    ''' </summary>
    Private Function CutUrls(ByVal Src As String, ByVal BaseUrl As String, ByVal Flag As String, ByVal IsRex As Boolean) As List(Of String)
        Dim Pieces As New List(Of String)
        Dim i As Integer = Flag.IndexOf("{url}")
        ' A Flag without {url} finds nothing.
        If i < 0 Then Return Pieces
        If IsRex Then
            ' With Flag <a href="{url}">, the pattern becomes <a href="(?<url>[\s\S]*?)">. Other
            ' regex characters in Flag keep their regex meaning.
            For Each m As Match In Regex.Matches(Src, Flag.Replace("{url}", "(?<url>[\s\S]*?)"), RegexOptions.IgnoreCase)
                Pieces.Add(m.Groups("url").Value)
            Next
        Else
            ' Five characters skip "{url}", giving the plain left and right markers.
            Pieces = AllPieces(Src, Flag.Substring(0, i), Flag.Substring(i + 5))
        End If
        Dim Urls As New List(Of String)
        For Each p As String In Pieces
            Try
                Urls.Add(New Uri(New Uri(BaseUrl), p.Trim.Replace("&amp;", "&")).AbsoluteUri)
            Catch
            End Try
        Next
        Return Urls
    End Function

    Private Function AllPieces(ByVal Src As String, ByVal Left As String, ByVal Right As String) As List(Of String)
        Dim L As New List(Of String)
        ' An empty marker gives no pieces, instead of matching everywhere.
        If Left = "" Or Right = "" Then Return L
        Dim i As Integer = Src.IndexOf(Left, StringComparison.Ordinal)
        Do While i >= 0
            Dim j As Integer = Src.IndexOf(Right, i + Left.Length, StringComparison.Ordinal)
            If j < 0 Then Exit Do
            ' The pair is the right marker and the left one nearest before it.
            i = Src.LastIndexOf(Left, j - 1, StringComparison.Ordinal)
            L.Add(Src.Substring(i + Left.Length, j - i - Left.Length))
            ' The search goes on after the right marker, so pieces never overlap.
            i = Src.IndexOf(Left, j + Right.Length, StringComparison.Ordinal)
        Loop
        Return L
    End Function

    ''' <summary>
    ''' Replace rules as Frm_Replace writes them: one a line, old{/}new; a line without {/}
    ''' deletes its text.
    ''' </summary>
    Private Function DoReplace(ByVal Str As String, ByVal Rules As String) As String
        For Each Line As String In Split(Rules.Replace(vbCrLf, vbLf), vbLf)
            ' A line that starts with {/} has no old text, and the ElseIf skips it.
            If Line = "" Then Continue For
            Dim i As Integer = Line.IndexOf("{/}")
            If i < 0 Then
                Str = Str.Replace(Line, "")
            ElseIf i > 0 Then
                ' Rules run in order, so each one sees the result of the rules before it;
                ' abc{/}xyz turns every abc into xyz.
                Str = Str.Replace(Line.Substring(0, i), Line.Substring(i + 3))
            End If
        Next
        Return Str
    End Function

    '---------------------------------------------记录---------------------------------------------
    ''' <summary>
    ''' One record from a final page: each InfoList row in order, then the extra values.
    ''' </summary>
    Private Sub TakeRecord(ByVal Src As String, ByVal Code As String, ByVal Url As String)
        ' Rec holds name/value pairs in field order; RepeatNames lists the fields checked for
        ' repeats.
        Dim Rec As New List(Of String()), RepeatNames As New List(Of String)
        For Each f As Hashtable In InfoRows
            Dim L As String = V(f, "Info_Flag_L"), R As String = V(f, "Info_Flag_R"), Value As String
            ' IFVer keeps the left text as a fixed value. IFGUID puts a new GUID between L and R.
            ' IFGetAllHtml joins every piece. Otherwise the value comes from Sfl.GetContent with L
            ' and R.
            If IsOn(f, "IFVer") Then
                Value = L
            ElseIf IsOn(f, "IFGUID") Then
                Value = L & Guid.NewGuid.ToString & R
            ElseIf IsOn(f, "IFGetAllHtml") Then
                Value = String.Join("", AllPieces(Src, L, R).ToArray)
            Else
                Value = Sfl.GetContent(Src, L, R, 0)
            End If
            If IsOn(f, "IfDelHtml") Then Value = Regex.Replace(Value, "<[^>]*>", "")
            ' Line breaks and &nbsp; are removed, and runs of two or more spaces, tabs or
            ' full-width spaces are removed entirely, so a  b becomes ab. A single space stays.
            If IsOn(f, "IfDelPBN") Then Value = Regex.Replace(Value.Replace(vbCr, "").Replace(vbLf, "").Replace("&nbsp;", ""), "[ \t　]{2,}", "")
            Value = DoReplace(Value, V(f, "InfoReplace"))
            ' Runs after the replacements, so the rewritten addresses are what the record keeps.
            If IsOn(f, "IfDownPic") Or IsOn(f, "IfDownFlash") Then Value = DownFiles(Value, Url, f)
            Dim Name As String = V(f, "FieldName").Trim
            ' This name also becomes the database column in ExportData.
            If Name = "" Then Name = V(f, "InfoName").Trim
            If IsOn(f, "InfoNotNull") AndAlso Value.Trim = "" Then
                Log("[" & Name & "]为空，丢弃：" & Url)
                ' The whole record is dropped and later rows are not read; files already
                ' downloaded for earlier rows stay on disk.
                Exit Sub
            End If
            If IsOn(f, "IFInfoRepeat") Then RepeatNames.Add(Name)
            Rec.Add(New String() {Name, Value})
        Next
        ' Extras follow the fields under these fixed names, which also become columns.
        If IsOn(TaskInfo, "IfSaveInfoUrl") Then Rec.Add(New String() {"InfoUrl", Url})
        If IsOn(TaskInfo, "IfSaveInfoHtmlCode") Then Rec.Add(New String() {"InfoHtmlCode", Code})
        If IsOn(TaskInfo, "IfSaveGetTime") Then Rec.Add(New String() {"GetTime", Format(Now, "yyyy-MM-dd HH:mm:ss")})
        If IsOn(TaskInfo, "IfSaveEmail") Then Rec.Add(New String() {"Email", Found(Code, "[\w.+-]+@[\w-]+(\.[\w-]+)+", 0)})
        If IsOn(TaskInfo, "IfSaveImages") Then Rec.Add(New String() {"Images", Found(Code, ImgPattern, 1)})
        If IsOn(TaskInfo, "IfSaveFlash") Then Rec.Add(New String() {"Flash", Found(Code, SwfPattern, 0)})
        ' Checking and adding under one lock keeps two workers from both storing the same value.
        SyncLock Locker
            For Each nv As String() In Rec
                ' A value repeats when it is already held for that name, either from the data file
                ' or from this run.
                If RepeatNames.Contains(nv(0)) AndAlso KeptValues.ContainsKey(nv(0)) AndAlso CType(KeptValues(nv(0)), Hashtable).ContainsKey(nv(1)) Then
                    Log("[" & nv(0) & "]重复，丢弃：" & Url)
                    Exit Sub
                End If
            Next
            AddRecord(Rec)
            Records.Add(Rec)
            InfoNum += 1
            UnSaved += 1
            ' With SaveDateNum 10, the file is saved every 10 records; empty or 0 saves only in
            ' Finish.
            If Val(V(DataSaveInfo, "SaveDateNum")) > 0 AndAlso UnSaved >= Val(V(DataSaveInfo, "SaveDateNum")) Then SaveData()
        End SyncLock
    End Sub

    ''' <summary>Every distinct match (or its group) in Code, one a line.</summary>
    Private Function Found(ByVal Code As String, ByVal Pattern As String, ByVal Group As Integer) As String
        Dim L As New List(Of String)
        For Each m As Match In Regex.Matches(Code, Pattern, RegexOptions.IgnoreCase)
            ' Distinct values in the order first seen; with no match the result is an empty
            ' string.
            If Not L.Contains(m.Groups(Group).Value) Then L.Add(m.Groups(Group).Value)
        Next
        Return String.Join(vbCrLf, L.ToArray)
    End Function

    ''' <summary>
    ''' Saves the pictures / Flash files of a value (at most DownMax, 0 = all) into DownSavePath
    ''' (a yyyyMMdd folder below it with IfAutoSubdirectory) and rewrites their addresses.
    ''' </summary>
    Private Function DownFiles(ByVal Value As String, ByVal PageUrl As String, ByVal f As Hashtable) As String
        Dim Addrs As New List(Of String)
        If IsOn(f, "IfDownPic") Then
            For Each m As Match In Regex.Matches(Value, ImgPattern, RegexOptions.IgnoreCase)
                ' Pictures give their address group, while Flash matches are taken whole.
                If Not Addrs.Contains(m.Groups(1).Value) Then Addrs.Add(m.Groups(1).Value)
            Next
        End If
        If IsOn(f, "IfDownFlash") Then
            For Each m As Match In Regex.Matches(Value, SwfPattern, RegexOptions.IgnoreCase)
                If Not Addrs.Contains(m.Value) Then Addrs.Add(m.Value)
            Next
        End If
        Dim Folder As String = V(f, "DownSavePath").Trim
        ' A relative or empty DownSavePath is taken under the startup folder.
        If Not IO.Path.IsPathRooted(FilePath(Folder)) Then Folder = Application.StartupPath & "\" & Folder
        Folder = Folder.TrimEnd("\"c, "/"c)
        Dim SubDir As String = ""
        ' The subfolder is named after the day of the download.
        If IsOn(f, "IfAutoSubdirectory") Then SubDir = Format(Now, "yyyyMMdd")
        If SubDir <> "" Then Folder = Folder & "\" & SubDir
        ' An empty or 0 DownMax means no limit; only successful downloads count toward it.
        Dim Max As Integer = Val(V(f, "DownMax")), Count As Integer = 0
        For Each a As String In Addrs
            If Max > 0 AndAlso Count >= Max Then Exit For
            Try
                Dim FileUrl As New Uri(New Uri(PageUrl), a.Replace("&amp;", "&"))
                ' The file name is the last segment of the address path.
                Dim Name As String = IO.Path.GetFileName(FileUrl.LocalPath)
                Dim SavePath As String = Folder & "\" & Name
                IO.Directory.CreateDirectory(FilePath(Folder))
                Dim Request As Net.HttpWebRequest = Net.WebRequest.Create(FileUrl)
                ' A timeout of 0 or less keeps the request's default; the agent and proxy settings
                ' are shared with the page fetches.
                If HttpTimeout > 0 Then Request.Timeout = HttpTimeout
                If Reptile_Name <> "" Then Request.UserAgent = Reptile_Name
                If chkUseProxy AndAlso txtProxyAddress <> "" Then Request.Proxy = New Net.WebProxy(txtProxyAddress, txtProxyPort) With {.Credentials = New Net.NetworkCredential(txtUserName, txtPassword, txtDomain)}
                Using Response As Net.WebResponse = Request.GetResponse, Out As New IO.FileStream(FilePath(SavePath), IO.FileMode.Create)
                    Response.GetResponseStream.CopyTo(Out)
                End Using
                Count += 1
                Dim NewAdd As String = a
                ' With VirtualDirectory /up/ and no subfolder, a.jpg becomes /up/a.jpg.
                ' IfSaveDownPicAdd uses the local path; otherwise the address stays unchanged.
                If IsOn(f, "IFSaveVD") Then
                    NewAdd = V(f, "VirtualDirectory").Trim & IIf(SubDir <> "", SubDir & "/", "") & Name
                ElseIf IsOn(f, "IfSaveDownPicAdd") Then
                    NewAdd = SavePath
                End If
                ' Replaces only where the address is a whole attribute value: after a quote, '='
                ' or whitespace, and before a quote, whitespace, '>' or the end. $ is doubled so
                ' the new address is inserted literally.
                Value = Regex.Replace(Value, "(?<=[""'=\s])" & Regex.Escape(a) & "(?=[""'\s>]|$)", NewAdd.Replace("$", "$$"))
                ShowDownFile(SavePath, FileUrl.AbsoluteUri)
            Catch ex As Exception
                ' A failed file is logged, and its address and Count are left unchanged.
                Log("下载文件失败：" & a & " " & ex.Message)
            End Try
        Next
        Return Value
    End Function

    '---------------------------------------------数据文件---------------------------------------------
    ''' <summary>
    ''' Opens the task's data file (kept records stay), the values kept for IFInfoRepeat and the
    ''' task's collected URLs.
    ''' </summary>
    Private Sub LoadData()
        DataDoc = New XmlDocument
        Try
            If IO.File.Exists(FilePath(DataPath)) Then DataDoc.Load(FilePath(DataPath))
        Catch ex As Exception
            ' The replacement is an empty document, so the next SaveData writes it over the
            ' unreadable file.
            Log("数据文件出错，重新建立：" & ex.Message)
            DataDoc = New XmlDocument
        End Try
        ' A missing or empty file starts a new document with a Data root.
        If DataDoc.DocumentElement Is Nothing Then
            DataDoc.AppendChild(DataDoc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
            DataDoc.AppendChild(DataDoc.CreateElement("Data"))
        End If
        ' Earlier runs' values fill KeptValues, so IFInfoRepeat also reaches across runs.
        For Each Field As XmlElement In DataDoc.SelectNodes("Data/Item/Field")
            KeepValue(Field.GetAttribute("Name"), Field.InnerText)
        Next
        Try
            If IO.File.Exists(FilePath(UrlMemoryPath)) Then
                For Each u As String In IO.File.ReadAllLines(FilePath(UrlMemoryPath))
                    ' URLs from earlier runs count as collected and are not appended again.
                    If u <> "" Then UrlMemory(u) = True : Remembered(u) = True
                Next
            End If
        Catch
        End Try
    End Sub

    Private Sub KeepValue(ByVal Name As String, ByVal Value As String)
        If Not KeptValues.ContainsKey(Name) Then KeptValues(Name) = New Hashtable
        ' Each name keeps its own set; storing a value twice changes nothing.
        CType(KeptValues(Name), Hashtable)(Value) = True
    End Sub

    ''' <summary>
    ''' Called under Locker. Each record becomes one Item with one Field per pair, in record order,
    ''' and its values are kept for the repeat check.
    ''' </summary>
    Private Sub AddRecord(ByVal Rec As List(Of String()))
        Dim Item As XmlElement = DataDoc.CreateElement("Item")
        For Each nv As String() In Rec
            Dim Field As XmlElement = DataDoc.CreateElement("Field")
            Field.SetAttribute("Name", nv(0))
            Field.InnerText = nv(1)
            Item.AppendChild(Field)
            KeepValue(nv(0), nv(1))
        Next
        DataDoc.DocumentElement.AppendChild(Item)
    End Sub

    Private Sub SaveData()
        ' Taking Locker keeps a save from running in the middle of AddRecord; UnSaved restarts
        ' from 0.
        SyncLock Locker
            IO.Directory.CreateDirectory(FilePath(Application.StartupPath & "\Data"))
            DataDoc.Save(FilePath(DataPath))
            UnSaved = 0
        End SyncLock
    End Sub

    ''' <summary>
    ''' Inserts this run's records into SaveDataTableName (OleDb for Access, SqlClient for SQL
    ''' Server), values as parameters. True when every row went in.
    ''' </summary>
    Private Function ExportData() As Boolean
        Dim Access As Boolean = IsOn(DataSaveInfo, "SaveAccess")
        ' With neither store chosen there is no export, and the False keeps the temporary file.
        If Not Access And Not IsOn(DataSaveInfo, "SaveSqlServer") Then Return False
        Dim Table As String = V(DataSaveInfo, "SaveDataTableName")
        Dim Conn As IDbConnection
        ' If the connection fails, nothing is exported and the temporary file is kept.
        Try
            If Access Then
                Conn = New OleDbConnection(V(DataSaveInfo, "DataSource"))
            Else
                Conn = New SqlConnection(V(DataSaveInfo, "DataSource"))
            End If
            Conn.Open()
        Catch ex As Exception
            Log("数据库连接失败，数据未导出：" & ex.Message)
            Return False
        End Try
        Log("正在导出数据到表[" & Table & "]...")
        Dim Ok As Boolean = True, Num As Integer = 0
        Try
            For Each Rec As List(Of String()) In Records
                Try
                    ' Each record gets its own command, since records can have different fields.
                    Using Cmd As IDbCommand = Conn.CreateCommand
                        Dim Cols As New List(Of String), Vals As New List(Of String)
                        For i As Integer = 0 To Rec.Count - 1
                            Cols.Add("[" & Rec(i)(0) & "]")
                            ' OleDb matches the ? placeholders by position, so the names matter
                            ' only for SqlClient. Three fields give VALUES (?,?,?) or
                            ' (@p0,@p1,@p2).
                            Vals.Add(IIf(Access, "?", "@p" & i))
                            Dim p As IDbDataParameter = Cmd.CreateParameter
                            p.ParameterName = "@p" & i
                            p.Value = Rec(i)(1)
                            Cmd.Parameters.Add(p)
                        Next
                        Cmd.CommandText = "INSERT INTO [" & Table & "] (" & String.Join(",", Cols.ToArray) & ") VALUES (" & String.Join(",", Vals.ToArray) & ")"
                        Cmd.ExecuteNonQuery()
                        Num += 1
                    End Using
                Catch ex As Exception
                    Ok = False
                    ' With IfLoseError, a failed row is skipped and the export goes on; otherwise
                    ' it stops. Either way Ok becomes False and the temporary file is kept.
                    If Not IsOn(DataSaveInfo, "IfLoseError") Then
                        Log("导出数据出错，导出中止：" & ex.Message)
                        Exit For
                    End If
                    Log("导出数据出错，跳过此条：" & ex.Message)
                End Try
            Next
        Finally
            ' Closes the connection even when the loop stops early.
            Conn.Close()
        End Try
        Log("已导出" & Num & "条数据")
        Return Ok
    End Function

    '---------------------------------------------显示---------------------------------------------
    Private Function RunTime() As String
        Dim t As TimeSpan = Watch.Elapsed
        ' Hours are not wrapped at 24, so 3725 seconds shows as 01:02:05 and 25 hours as 25:00:00.
        Return Format(Int(t.TotalHours), "00") & ":" & Format(t.Minutes, "00") & ":" & Format(t.Seconds, "00")
    End Function

    Private Function TaskPercent() As Integer
        If UrlFound = 0 Then Return 0
        ' Integer division capped at 100: 7 done out of 20 found gives 35.
        Return Math.Min(100, UrlDone * 100 \ UrlFound)
    End Function

    ''' <summary>Shows the counts and writes them to the task file, at most twice a second.</summary>
    Private Sub ShowCounts(ByVal Force As Boolean)
        If Not Force AndAlso (Now - LastShow).TotalMilliseconds < 500 Then Exit Sub
        LastShow = Now
        ' Ui blocks the worker until the UI thread has finished the update.
        Ui(AddressOf ShowCountsUi)
    End Sub

    ''' <summary>
    ''' UI thread: the counts into the tab, the task file (InfoNum, WebPageNum, RunTime,
    ''' TaskPercent) and FrmMain's rows for that file.
    ''' </summary>
    Private Sub ShowCountsUi()
        ' Runs on the UI thread, so its writes to the task file do not overlap ReadTaskStateUi.
        L_InfoNum.Text = InfoNum
        L_WebPageNum.Text = WebPageNum
        L_RunTime.Text = RunTime()
        ProgressBar1.Value = TaskPercent()
        Try
            If IO.File.Exists(FilePath(T_FilePathName)) Then
                Dim Task As New XmlDocument
                Task.Load(FilePath(T_FilePathName))
                ' If any of these elements is missing, the exception is swallowed and the file is
                ' not saved.
                Task.Item("Task").Item("InfoNum").InnerText = InfoNum
                Task.Item("Task").Item("WebPageNum").InnerText = WebPageNum
                Task.Item("Task").Item("RunTime").InnerText = RunTime()
                Task.Item("Task").Item("TaskPercent").InnerText = TaskPercent()
                Task.Save(FilePath(T_FilePathName))
            End If
        Catch
        End Try
        For Each Item As ListViewItem In Main.ListView_Task.Items
            ' Rows with too few columns are skipped.
            If Item.Tag = T_FilePathName AndAlso Item.SubItems.Count > 4 Then
                Item.SubItems(2).Text = InfoNum
                Item.SubItems(3).Text = WebPageNum
                Item.SubItems(4).Text = RunTime()
            End If
        Next
    End Sub

    Private Sub ShowState(ByVal Str As String)
        Ui(Sub() L_State.Text = Str)
    End Sub

    ''' <summary>
    ''' A log line: into the log list when IfShowTaskLogList, appended to TaskLogSavePath when
    ''' IfWriteTaskLog.
    ''' </summary>
    Private Sub Log(ByVal Str As String)
        ' The list line gets the time; the file line also gets the date and the task name.
        Str = Format(Now, "HH:mm:ss") & " " & Str
        If IsOn(TaskInfo, "IfShowTaskLogList") Then
            Ui(Sub()
                   ListBox_Log.Items.Add(Str)
                   ListBox_Log.TopIndex = ListBox_Log.Items.Count - 1
               End Sub)
        End If
        If IsOn(TaskInfo, "IfWriteTaskLog") AndAlso V(TaskInfo, "TaskLogSavePath") <> "" Then
            ' Runs is shared by every run, so lines from several tasks writing the same log file
            ' do not interleave.
            SyncLock Runs
                Try
                    Dim Txt As New Cls_Txt
                    ' Mode 1 appends the text as one line.
                    Txt.WriteText(V(TaskInfo, "TaskLogSavePath"), 1, Format(Now, "yyyy-MM-dd ") & "[" & T_TaskName & "] " & Str)
                Catch
                End Try
            End SyncLock
        End If
    End Sub

    Private Sub ShowUrl(ByVal Url As String, ByVal State As String)
        If Not IsOn(TaskInfo, "IfShowTaskUrlList") Then Exit Sub
        ' Each URL becomes a row, with its state in the second column.
        Ui(Sub() ListView_Url.Items.Add(Url).SubItems.Add(State))
    End Sub

    Private Sub ShowDownFile(ByVal SavePath As String, ByVal Url As String)
        If Not IsOn(TaskInfo, "IfShowTaskDownFileList") Then Exit Sub
        ' The saved path goes in the first column and the source address in the second.
        Ui(Sub() ListView_DownFile.Items.Add(SavePath).SubItems.Add(Url))
    End Sub

    ''' <summary>
    ''' Mono's TabControl, losing its selected page while the focus is inside it, reads the old
    ''' index and fails; so the focus goes back to the task list before this tab leaves.
    ''' </summary>
    Private Sub TabControl_ControlRemoved(ByVal sender As Object, ByVal e As ControlEventArgs)
        ' Reacts only when the removed control is the one holding this form, and then unhooks
        ' itself.
        If e.Control IsNot Parent Then Exit Sub
        RemoveHandler Main.TabControl.ControlRemoved, AddressOf TabControl_ControlRemoved
        If ContainsFocus Then Main.ListView_Task.Focus()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Shows the clock between ShowCounts updates; Finish stops the timer.
        L_RunTime.Text = RunTime()
    End Sub
End Class
