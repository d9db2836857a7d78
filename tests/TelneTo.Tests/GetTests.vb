Imports System.Net
Imports System.Text
Imports System.Xml
Imports TelneTo

''' <summary>
''' Collection runs (FrmGet) started from the main window, against pages served here on
''' 127.0.0.1. Task files are written in FrmTaskAdd's format into TaskList\GetTest\.
''' </summary>
<TestFixture>
Public Class GetTests
    ''' <summary>
    ''' Started once for the whole fixture on a free local port; Serve answers from it until
    ''' StopSite stops it.
    ''' </summary>
    Private Shared Listener As HttpListener
    Private Shared Site As String
    ''' <summary>
    ''' Keyed by path and query without the leading slash, for example "sub/a2.htm"; cleared before
    ''' each test, while Types is only overwritten.
    ''' </summary>
    Private Shared Pages As New Concurrent.ConcurrentDictionary(Of String, Byte())
    Private Shared Types As New Concurrent.ConcurrentDictionary(Of String, String)
    ''' <summary>
    ''' Every request in arrival order, recorded before any delay, so tests can compare fetch order
    ''' and count requests still being held.
    ''' </summary>
    Private Shared Requests As New Concurrent.ConcurrentQueue(Of String)
    ''' <summary>
    ''' Each request's user agent and Cookie header joined by "|", for the first test's check of
    ''' agent and cookie.
    ''' </summary>
    Private Shared Agents As New Concurrent.ConcurrentQueue(Of String)
    ''' <summary>
    ''' When above zero, holds each answer to a path starting with "a" (the article pages) for that
    ''' many milliseconds.
    ''' </summary>
    Private Shared DelayMs As Integer
    Private Main As FrmMain
    ''' <summary>
    ''' Globals the fixture changes, kept here so StopSite can restore them in the same order.
    ''' </summary>
    Private Saved() As Object
    ''' <summary>
    ''' True only when the fixture had to show the main window itself, so teardown hides it only
    ''' then.
    ''' </summary>
    Private ShownHere As Boolean

    ''' <summary>
    ''' Every element of a task file with its default, in the order Section writes them; a row can
    ''' only override keys listed here.
    ''' </summary>
    Private Const TaskFields = "TaskName=|IndexUrl=|TaskRemark=|ItemName=GetTest|IfGetCharset=True|SiteCharset=Default|IfLogin=False|SiteCookies=|ThreeNum=1|GetPauseNum=0|PauseTimes=0|IfWriteTaskLog=False|TaskLogSavePath=|IfShowTaskLogList=True|IfShowTaskUrlList=True|IfShowTaskDownFileList=True|TaskState=0|InfoNum=0|WebPageNum=0|TaskPercent=0|RunTime=00:00:00|IfSaveInfoUrl=False|IfSaveInfoHtmlCode=False|IfSaveGetTime=False|IfSaveEmail=False|IfSaveImages=False|IfSaveFlash=False"
    Private Const SaveFields = "IfSaveTempData=True|IfSaveDataBase=False|SaveAccess=False|SaveSqlServer=False|SaveMySql=False|SaveOracle=False|DataSource=|IfSqlSentence=False|SaveDataTableName=|IfLoseError=False|IfDelTempData=False|SaveDateNum=0"
    Private Const UrlFields = "PageName=|PageType=最终页面|NextPageUrlFlag=|IFUrlRepeat=False|IfUrlRex=False|IfGetBound=False|GetBound_L=|GetBound_R=|IfGet_Repeat=False|Repeat_Flag=|UrlReplace=|IfNextPage=False|NextPageFlag=|NextPageMaxNum=10|FilterCode="
    Private Const InfoFields = "InfoName=|FieldName=|Info_Flag_L=|Info_Flag_R=|IfDelHtml=False|IfDelPBN=False|InfoNotNull=False|IFInfoRepeat=False|IfDownPic=False|IfDownFlash=False|DownSavePath=|IFSaveVD=False|VirtualDirectory=|IfAutoSubdirectory=False|InfoReplace=|IfSaveDownPicAdd=False|DownMax=0|IFGetAllHtml=False|IFVer=False|IFGUID=False"
    Private Const PageFields = "UrlTemp=|StartID=|OVerID=|UpdateID=1"
    ''' <summary>
    ''' A navigation page whose link template matches exactly the anchors Links writes, with {url}
    ''' standing for each link's address.
    ''' </summary>
    Private Const ListRow = "PageName=列表|PageType=导航页|NextPageUrlFlag=<a class=""a"" href=""{url}"">"
    Private Const TitleRow = "InfoName=标题|FieldName=title|Info_Flag_L=<h1>|Info_Flag_R=</h1>"

    ''' <summary>
    ''' Points the program's globals at test values: a 3-second HTTP timeout, ten failures allowed,
    ''' no task limit, and "TelneToTest" as the name the first test expects as user agent.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub StartSite()
        Site = "http://127.0.0.1:" & FreePort() & "/"
        Listener = New HttpListener
        Listener.Prefixes.Add(Site)
        Listener.Start()
        Dim t As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        t.Start()
        Saved = {HttpTimeout, TautologyNum, ReWebNum, RuningTaskNum, Reptile_Name}
        HttpTimeout = 3000 : TautologyNum = 0 : ReWebNum = 10 : RuningTaskNum = 0 : Reptile_Name = "TelneToTest"
        Main = TelneTo.My.MyProject.Forms.FrmMain
        ' Runs after both folders' parents exist via AppPath; the window is only shown if it was
        ' not already visible.
        ShownHere = Not Main.Visible
        If ShownHere Then Main.Show()
        IO.Directory.CreateDirectory(AppPath("TaskList\GetTest"))
        IO.Directory.CreateDirectory(AppPath("Data"))
    End Sub

    <OneTimeTearDown>
    Public Sub StopSite()
        Listener.Stop()
        HttpTimeout = Saved(0) : TautologyNum = Saved(1) : ReWebNum = Saved(2) : RuningTaskNum = Saved(3) : Reptile_Name = Saved(4)
        ' Copied to an array first, because removing tabs while enumerating the live collection
        ' would break the loop.
        For Each tp As TabPage In Main.TabControl.TabPages.Cast(Of TabPage).ToArray
            If (tp.Tag & "").Contains("GetTest") Then Main.TabControl.TabPages.Remove(tp)
        Next
        Main.ListView_Task.Items.Clear()
        If ShownHere Then Main.Hide()
        IO.Directory.Delete(AppPath("TaskList\GetTest"), True)
        ' Removes the data files of every task named gt_..., including the .log file the failure
        ' test writes there.
        For Each f As String In IO.Directory.GetFiles(AppPath("Data"), "gt_*")
            IO.File.Delete(f)
        Next
    End Sub

    ''' <summary>
    ''' Runs before each test, so queues, pages and delay start empty and earlier requests do not
    ''' leak into order checks.
    ''' </summary>
    <SetUp>
    Public Sub Clear()
        ResetBoxes()
        ' TryDequeue is repeated until it fails, which empties the queue.
        While Requests.TryDequeue(Nothing) : End While
        While Agents.TryDequeue(Nothing) : End While
        Pages.Clear()
        DelayMs = 0
    End Sub

    ''' <summary>
    ''' GetContext throws once StopSite stops the listener, and that ends the thread.
    ''' </summary>
    Private Shared Sub Serve()
        Do
            Dim c As HttpListenerContext
            Try
                c = Listener.GetContext()
            Catch
                Exit Sub
            End Try
            ' Each request is answered on a pool thread, so a delayed article does not hold up
            ' other requests.
            Threading.ThreadPool.QueueUserWorkItem(
                Sub()
                    Dim path As String = c.Request.Url.PathAndQuery.TrimStart("/"c)
                    Requests.Enqueue(path)
                    Agents.Enqueue(c.Request.UserAgent & "|" & c.Request.Headers("Cookie"))
                    ' Only paths starting with "a" are slowed, so in the pause test w.htm is still
                    ' answered at once.
                    If DelayMs > 0 And path.StartsWith("a") Then Threading.Thread.Sleep(DelayMs)
                    Dim body() As Byte = Nothing
                    If Pages.TryGetValue(path, body) Then
                        c.Response.ContentType = Types(path)
                        c.Response.OutputStream.Write(body, 0, body.Length)
                    Else
                        c.Response.StatusCode = 404
                    End If
                    c.Response.Close()
                End Sub)
        Loop
    End Sub

    ''' <summary>A page: GB2312 ones name their charset only in a meta tag, UTF-8 ones in the header.</summary>
    Private Shared Sub Page(path As String, body As String, Optional gb As Boolean = False)
        ' GB2312 pages are encoded in GB2312 bytes, and their Content-Type carries no charset, so
        ' the charset can only be found in the meta tag.
        Dim cs As String = If(gb, "gb2312", "utf-8")
        Pages(path) = Encoding.GetEncoding(cs).GetBytes("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & cs & """></head><body>" & body & "</body></html>")
        Types(path) = If(gb, "text/html", "text/html; charset=utf-8")
    End Sub

    Private Shared Sub Article(path As String, title As String, Optional gb As Boolean = False, Optional more As String = "")
        Page(path, "<h1>" & title & "</h1>" & more, gb)
    End Sub

    ''' <summary>
    ''' Each path becomes one anchor with class "a", the form ListRow's NextPageUrlFlag matches.
    ''' </summary>
    Private Shared Function Links(ParamArray paths() As String) As String
        Return String.Concat(paths.Select(Function(p) "<a class=""a"" href=""" & p & """>x</a>"))
    End Function

    ''' <summary>One section element with every field of Fields in order; row overrides "K=V|K=V".</summary>
    Private Shared Sub Section(doc As XmlDocument, parent As XmlNode, name As String, fields As String, row As String)
        ' An empty name writes the fields straight into parent, which is how the top-level Task
        ' fields are written.
        Dim el As XmlNode = If(name = "", parent, parent.AppendChild(doc.CreateElement(name)))
        Dim given As New Dictionary(Of String, String)
        For Each kv As String In row.Split("|"c)
            ' The key ends at the first "=", so values may contain "=", as in SiteCookies=sid=7 or
            ' a connection string; a value cannot contain "|".
            If kv.Contains("=") Then given(kv.Substring(0, kv.IndexOf("="))) = kv.Substring(kv.IndexOf("=") + 1)
        Next
        ' Only keys from fields are written, so a row key missing there is dropped, and a later
        ' duplicate key in row wins.
        For Each kv As String In fields.Split("|"c)
            Dim k As String = kv.Substring(0, kv.IndexOf("="))
            el.AppendChild(doc.CreateElement(k)).InnerText = If(given.ContainsKey(k), given(k), kv.Substring(kv.IndexOf("=") + 1))
        Next
    End Sub

    ''' <summary>Writes TaskList\GetTest\name.xml as FrmTaskAdd does: Task fields, DataSave, UrlList, InfoList, PageList.</summary>
    Private Shared Function WriteTask(name As String, task As String, save As String, pages() As String, urls() As String, infos() As String) As String
        Dim doc As New XmlDocument
        Dim root As XmlNode = doc.AppendChild(doc.CreateElement("Task"))
        Section(doc, root, "", TaskFields, "TaskName=" & name & "|" & task)
        Section(doc, root, "DataSave", SaveFields, save)
        For Each r As String In urls : Section(doc, root, "UrlList", UrlFields, r) : Next
        For Each r As String In infos : Section(doc, root, "InfoList", InfoFields, r) : Next
        For Each r As String In pages : Section(doc, root, "PageList", PageFields, r.Replace("{site}", Site)) : Next
        Dim path As String = AppPath("TaskList\GetTest\" & name & ".xml")
        doc.Save(path)
        ' Clears the task's earlier data file and URL history, so each written task starts fresh;
        ' running the same task twice without rewriting it keeps both.
        For Each f As String In {"Data\" & name & ".xml", "Data\" & name & "_Url.txt"}
            If IO.File.Exists(AppPath(f)) Then IO.File.Delete(AppPath(f))
        Next
        Return path
    End Function

    ''' <summary>Lists the GetTest folder in the main window and selects the task's row.</summary>
    Private Function SelectRow(name As String) As ListViewItem
        Main.ListFiles(AppPath("TaskList\GetTest"), False, "GetTest")
        Dim row As ListViewItem = Main.ListView_Task.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name)
        ' Clears the selection so the toolbar buttons act on this task's row alone.
        Main.ListView_Task.SelectedItems.Clear()
        row.Selected = True
        Return row
    End Function

    ''' <summary>Starts the task with the toolbar's start button; with wait, until its run has ended.</summary>
    Private Function Start(name As String, Optional wait As Boolean = True) As FrmGet
        Dim row As ListViewItem = SelectRow(name)
        Main.开始.PerformClick()
        ' Takes the last tab carrying the row's Tag; the pause test relies on a restart reusing
        ' that tab rather than adding one.
        Dim tab As TabPage = Main.TabControl.TabPages.Cast(Of TabPage).Last(Function(t) t.Tag = row.Tag)
        ' The run counts as ended once the row's Tag is no longer in Main.Task_Hashtable.
        If wait Then WaitFor(Function() Not Main.Task_Hashtable.ContainsKey(row.Tag))
        Return tab.Controls.OfType(Of FrmGet).First
    End Function

    Private Shared Function TaskValue(name As String, field As String) As String
        Dim doc As New XmlDocument
        doc.Load(AppPath("TaskList\GetTest\" & name & ".xml"))
        ' Reads the task file back from disk, where the run has written its counters, state and
        ' run time.
        Return doc.Item("Task").Item(field).InnerText
    End Function

    ''' <summary>The records of the task's data file, each as name -> value.</summary>
    Private Shared Function Records(name As String) As List(Of Dictionary(Of String, String))
        Dim doc As New XmlDocument
        doc.Load(AppPath("Data\" & name & ".xml"))
        Dim list As New List(Of Dictionary(Of String, String))
        ' When a record has two fields with the same Name, the later one wins.
        For Each item As XmlElement In doc.SelectNodes("Data/Item")
            Dim rec As New Dictionary(Of String, String)
            For Each f As XmlElement In item.SelectNodes("Field")
                rec(f.GetAttribute("Name")) = f.InnerText
            Next
            list.Add(rec)
        Next
        Return list
    End Function

    Private Shared Function Log(g As FrmGet) As String
        Return String.Join(vbLf, g.ListBox_Log.Items.Cast(Of String))
    End Function

    <Test>
    Public Sub RunFromMainWindowToDoneKeepsOneRecordPerArticleAndItsTabCloses()
        ' Mixes a GB2312 and a UTF-8 list page; a2 is linked by a root-relative path, which must
        ' come back as a full address in InfoUrl.
        Page("l1.htm", "<ul>" & Links("a1.htm", "/sub/a2.htm") & "</ul>", True)
        Page("l2.htm", Links("a3.htm"))
        Article("a1.htm", "第一篇", True, "<div id=c><p>正文<b>一</b></p></div>")
        Article("sub/a2.htm", "第二篇", True, "<div id=c>正文二</div>")
        Article("a3.htm", "第三篇", False, "<div id=c>正文三</div>")
        WriteTask("gt_main", "IfSaveInfoUrl=True|IfLogin=True|SiteCookies=sid=7", "", {"UrlTemp={site}l{page}.htm|StartID=1|OVerID=2"},
                  {ListRow, "PageName=文章"}, {TitleRow, "InfoName=内容|Info_Flag_L=<div id=c>|Info_Flag_R=</div>|IfDelHtml=True"})
        Dim g As FrmGet = Start("gt_main")
        Dim recs = Records("gt_main")
        Assert.AreEqual({"第一篇", "第二篇", "第三篇"}, recs.Select(Function(r) r("title")).ToArray)
        Assert.AreEqual("正文一", recs(0)("内容"))
        Assert.AreEqual(Site & "sub/a2.htm", recs(1)("InfoUrl"))
        ' Five pages fetched are two list pages and three articles; state 3 and image 3 mark a
        ' finished task.
        Assert.AreEqual({"3", "5", "100"}, {TaskValue("gt_main", "InfoNum"), TaskValue("gt_main", "WebPageNum"), TaskValue("gt_main", "TaskPercent")})
        Assert.AreEqual("3", TaskValue("gt_main", "TaskState"))
        StringAssert.IsMatch("^\d\d:\d\d:\d\d$", TaskValue("gt_main", "RunTime"))
        Dim row As ListViewItem = SelectRow("gt_main")
        Assert.AreEqual(3, row.ImageIndex)
        Assert.AreEqual({"3", "5"}, {row.SubItems(2).Text, row.SubItems(3).Text})
        Assert.AreEqual({"3", "5"}, {g.L_InfoNum.Text, g.L_WebPageNum.Text})
        Assert.AreEqual(5, g.ListView_Url.Items.Count)
        ' With IfLogin set, every request must carry the configured cookie as well as
        ' Reptile_Name.
        Assert.IsTrue(Agents.All(Function(a) a = "TelneToTest|sid=7"))
        Dim tab As TabPage = g.Parent
        Main.TabControl.SelectedTab = tab
        g.ListBox_Log.Focus()
        ' The log box has focus, and the close command must still close the task's tab and leave
        ' the main window open.
        Main.关闭任务ToolStripMenuItem.PerformClick()
        Assert.IsFalse(Main.IsDisposed Or Main.TabControl.TabPages.Contains(tab))
        Assert.IsEmpty(Shown)
    End Sub

    <Test>
    Public Sub PageNumbersCountUpAndDownAndRestAfterGetPauseNum()
        For i As Integer = 1 To 6
            Article("a" & i & ".htm", "t" & i)
        Next
        Article("one.htm", "single")
        ' The first template counts 1, 3, 5 by step 2, the second counts down 6, 5, 4, and the
        ' third has no {page} and is fetched once; with no UrlList rows each fetched page is
        ' itself the article.
        WriteTask("gt_pages", "GetPauseNum=3|PauseTimes=1", "",
                  {"UrlTemp={site}a{page}.htm|StartID=1|OVerID=5|UpdateID=2", "UrlTemp={site}a{page}.htm|StartID=6|OVerID=4", "UrlTemp={site}one.htm"}, {}, {TitleRow})
        Dim began As Date = Now
        Start("gt_pages")
        Assert.AreEqual({"a1.htm", "a3.htm", "a5.htm", "a6.htm", "a5.htm", "a4.htm", "one.htm"}, Requests.ToArray)
        Assert.AreEqual({"t1", "t3", "t5", "t6", "t5", "t4", "single"}, Records("gt_pages").Select(Function(r) r("title")).ToArray)
        ' Seven pages with a rest after every third page rest twice at one second each, so the run
        ' takes at least 2 seconds.
        Assert.GreaterOrEqual((Now - began).TotalSeconds, 2)
    End Sub

    <Test>
    Public Sub BoundsFiltersRegexAndUrlReplaceChooseTheLinks()
        ' a1 lies outside the bounds, "a3.htm?ad=1" is dropped by FilterCode "ad=", and a4 is
        ' rewritten to a1 by UrlReplace, leaving a2 and a1.
        Page("l.htm", Links("a1.htm") & "<!--s-->" & Links("a2.htm", "a3.htm?ad=1", "a4.htm") & "<!--e-->" & "<i>a5.htm</i>")
        For i As Integer = 1 To 5 : Article("a" & i & ".htm", "t" & i) : Next
        WriteTask("gt_bound", "", "", {"UrlTemp={site}l.htm"},
                  {ListRow & "|IfGetBound=True|GetBound_L=<!--s-->|GetBound_R=<!--e-->|FilterCode=ad=|UrlReplace=a4{/}a1", "PageName=文章"}, {TitleRow})
        Start("gt_bound")
        Assert.AreEqual({"l.htm", "a2.htm", "a1.htm"}, Requests.ToArray)
        ' With IfUrlRex set, the template <i>{url}</i> finds a5.htm inside the <i> tag, though no
        ' anchor links to it.
        WriteTask("gt_rex", "", "", {"UrlTemp={site}l.htm"}, {"PageName=列表|PageType=导航页|IfUrlRex=True|NextPageUrlFlag=<i>{url}</i>", "PageName=文章"}, {TitleRow})
        Start("gt_rex")
        Assert.AreEqual({"t5"}, Records("gt_rex").Select(Function(r) r("title")).ToArray)
    End Sub

    <Test>
    Public Sub UrlRepeatsAreSkippedAcrossTwoRunsButRepeatFlagRefetches()
        Page("l1.htm", Links("a1.htm", "a2.htm", "hot.htm"))
        Page("l2.htm", Links("a1.htm"))
        Article("a1.htm", "t1") : Article("a2.htm", "t2") : Article("hot.htm", "hot")
        Dim rows = {ListRow & "|IFUrlRepeat=True|IfGet_Repeat=True|Repeat_Flag=hot", "PageName=文章"}
        WriteTask("gt_rep", "", "", {"UrlTemp={site}l{page}.htm|StartID=1|OVerID=2"}, rows, {TitleRow})
        Start("gt_rep")
        ' a1 is linked from both list pages but fetched only once, because IFUrlRepeat is set.
        Assert.AreEqual({"l1.htm", "l2.htm", "a1.htm", "a2.htm", "hot.htm"}, Requests.ToArray)
        While Requests.TryDequeue(Nothing) : End While
        Page("l1.htm", Links("a1.htm", "a2.htm", "hot.htm", "a3.htm"))
        Article("a3.htm", "t3")
        Start("gt_rep")
        ' On the second run the addresses already seen are skipped, except hot.htm, whose address
        ' contains Repeat_Flag "hot"; the new a3 is fetched.
        Assert.AreEqual({"l1.htm", "l2.htm", "hot.htm", "a3.htm"}, Requests.ToArray)
        Assert.AreEqual({"t1", "t2", "hot", "hot", "t3"}, Records("gt_rep").Select(Function(r) r("title")).ToArray)
        ' The data file keeps both runs' five records, while InfoNum counts only the second run's
        ' two.
        Assert.AreEqual("2", TaskValue("gt_rep", "InfoNum"))
    End Sub

    <Test>
    Public Sub NextPagesAreFollowedUpToTheirCap()
        For i As Integer = 1 To 4
            ' Each list page links its article, the first page and the next page; only the "下一页"
            ' link matches NextPageFlag.
            Page("l" & i & ".htm", Links("a" & i & ".htm") & "<a href=""l1.htm"">首页</a><a href=""l" & (i + 1) & ".htm"">下一页</a>")
            Article("a" & i & ".htm", "t" & i)
        Next
        WriteTask("gt_next", "", "", {"UrlTemp={site}l1.htm"},
                  {ListRow & "|IfNextPage=True|NextPageFlag=<a href=""{url}"">下一页</a>|NextPageMaxNum=2", "PageName=文章"}, {TitleRow})
        Start("gt_next")
        Assert.AreEqual({"t1", "t2", "t3"}, Records("gt_next").Select(Function(r) r("title")).ToArray)
        ' A cap of 2 follows l2 and l3 after l1, so l4 is never requested.
        Assert.IsFalse(Requests.Contains("l4.htm"))
    End Sub

    <Test>
    Public Sub FieldOptionsShapeValuesAndDropRecords()
        ' a2 has an empty title and is dropped by InfoNotNull, and a3 repeats a1's title and is
        ' dropped by IFInfoRepeat.
        Article("a1.htm", "一", False, "<p>x</p><p>  a&nbsp;b" & vbCrLf & "c d</p><p>y</p><em>m@ex.org</em>")
        Article("a2.htm", "", False, "<p>z</p>")
        Article("a3.htm", "一", False, "<p>w</p>")
        Article("a4.htm", "二", False, "<p>v</p>")
        WriteTask("gt_field", "IfSaveEmail=True", "", {"UrlTemp={site}a{page}.htm|StartID=1|OVerID=4"}, {},
                  {TitleRow & "|InfoNotNull=True|IFInfoRepeat=True",
                   "InfoName=段落|Info_Flag_L=<p>|Info_Flag_R=</p>|IFGetAllHtml=True|IfDelPBN=True|InfoReplace=x{/}X" & vbCrLf & "y",
                   "InfoName=来源|Info_Flag_L=本站|IFVer=True",
                   "InfoName=编号|Info_Flag_L=[|Info_Flag_R=]|IFGUID=True"})
        Start("gt_field")
        Dim recs = Records("gt_field")
        Assert.AreEqual({"一", "二"}, recs.Select(Function(r) r("title")).ToArray)
        ' IFGetAllHtml takes all three paragraphs; x becomes X by the first InfoReplace line, y is
        ' removed by the second, and the &nbsp;, line break and leading blanks go while the blank
        ' in "c d" stays.
        Assert.AreEqual("Xabc d", recs(0)("段落"))
        ' With IFVer the value is the left flag's own text.
        Assert.AreEqual("本站", recs(0)("来源"))
        ' With IFGUID a new GUID is put between the two flags for each record, so two records
        ' never share one.
        StringAssert.IsMatch("^\[[0-9a-f-]{36}\]$", recs(0)("编号"))
        Assert.AreNotEqual(recs(0)("编号"), recs(1)("编号"))
        Assert.AreEqual("m@ex.org", recs(0)("Email"))
    End Sub

    <Test>
    Public Sub PictureIsDownloadedAndItsAddressRewritten()
        Pages("img/p1.gif") = New Byte() {71, 73, 70, 56} : Types("img/p1.gif") = "image/gif"
        Pages("img/p2.gif") = New Byte() {71, 73, 70} : Types("img/p2.gif") = "image/gif"
        Article("a1.htm", "t", False, "<div><img src=""img/p1.gif""><img src=""/img/p2.gif""></div>")
        WriteTask("gt_pic", "", "", {"UrlTemp={site}a1.htm"}, {},
                  {"InfoName=正文|Info_Flag_L=<div>|Info_Flag_R=</div>|IfDownPic=True|DownSavePath=Data\gt_pic_files|IfAutoSubdirectory=True|IFSaveVD=True|VirtualDirectory=/up/|DownMax=1"})
        Dim g As FrmGet = Start("gt_pic")
        Dim day As String = Format(Now, "yyyyMMdd")
        ' DownMax=1 downloads only the first picture; its src becomes VirtualDirectory, the day
        ' folder and the file name, and the second src is left unchanged.
        Assert.AreEqual("<img src=""/up/" & day & "/p1.gif""><img src=""/img/p2.gif"">", Records("gt_pic")(0)("正文"))
        Dim saved As String = AppPath("Data\gt_pic_files\" & day & "\p1.gif")
        Assert.AreEqual(New Byte() {71, 73, 70, 56}, IO.File.ReadAllBytes(saved))
        Assert.IsFalse(IO.File.Exists(AppPath("Data\gt_pic_files\" & day & "\p2.gif")))
        Assert.AreEqual(1, g.ListView_DownFile.Items.Count)
        IO.Directory.Delete(AppPath("Data\gt_pic_files"), True)
    End Sub

    <Test>
    Public Sub PauseHoldsTheRunStartGoesOnStopEndsItAndTheTaskLimitWaits()
        For i As Integer = 1 To 20 : Article("a" & i & ".htm", "t" & i) : Next
        ' Each article answer takes 150 ms, which leaves time to pause and stop in the middle of
        ' the run.
        DelayMs = 150
        WriteTask("gt_pause", "", "", {"UrlTemp={site}a{page}.htm|StartID=1|OVerID=20"}, {}, {TitleRow})
        Dim g As FrmGet = Start("gt_pause", False)
        Dim row As ListViewItem = SelectRow("gt_pause")
        WaitFor(Function() CInt(g.L_InfoNum.Text) >= 2)
        Main.暂停.PerformClick()
        ' The paused state is in the task file as soon as the button is clicked, before the window
        ' shows "暂停".
        Assert.AreEqual("2", TaskValue("gt_pause", "TaskState"))
        WaitFor(Function() g.L_State.Text = "暂停")
        Dim held As Integer = Requests.Count
        Dim until As Date = Now.AddSeconds(1)
        WaitFor(Function() Now > until)
        ' No request may arrive during the second after the pause.
        Assert.AreEqual(held, Requests.Count)
        SelectRow("gt_pause")
        Main.开始.PerformClick()
        WaitFor(Function() Requests.Count >= held + 2)
        Assert.AreEqual(1, Main.TabControl.TabPages.Cast(Of TabPage).Count(Function(t) t.Tag = row.Tag))
        ' A limit of one running task makes gt_wait show "等待中" until gt_pause is stopped, and then
        ' run to "完成".
        RuningTaskNum = 1
        Article("w.htm", "w")
        WriteTask("gt_wait", "", "", {"UrlTemp={site}w.htm"}, {}, {TitleRow})
        Dim w As FrmGet = Start("gt_wait", False)
        WaitFor(Function() w.L_State.Text = "等待中")
        SelectRow("gt_pause")
        Main.停止.PerformClick()
        WaitFor(Function() g.L_State.Text = "停止")
        WaitFor(Function() w.L_State.Text = "完成")
        RuningTaskNum = 0
        Assert.AreEqual("w.htm", Requests.Last)
        Assert.AreEqual("0", TaskValue("gt_pause", "TaskState"))
        Dim n As Integer = Records("gt_pause").Count
        ' Stopped after the pause, the run saves at least as many records as requests made before
        ' it, and fewer than all 20.
        Assert.That(n, [Is].InRange(held, 19))
        Assert.AreEqual(CStr(n), TaskValue("gt_pause", "InfoNum"))
        StringAssert.Contains("任务已停止", Log(g))
    End Sub

    <Test>
    Public Sub FailureLimitEndsTheRunAndDatabaseFailuresAreLogged()
        ' List pages m1 to m4 are not served, so after two failures in a row the run ends with
        ' only two requests made.
        ReWebNum = 2
        Dim logFile As String = AppPath("Data\gt_fail.log")
        WriteTask("gt_fail", "IfWriteTaskLog=True|TaskLogSavePath=" & logFile, "", {"UrlTemp={site}m{page}.htm|StartID=1|OVerID=4"}, {}, {TitleRow})
        Dim g As FrmGet = Start("gt_fail")
        ReWebNum = 10
        Assert.AreEqual(2, Requests.Count)
        Assert.AreEqual("0", TaskValue("gt_fail", "TaskState"))
        Assert.AreEqual(0, SelectRow("gt_fail").ImageIndex)
        StringAssert.Contains("连续2个网址采集失败", Log(g))
        StringAssert.Contains("连续2个网址采集失败", IO.File.ReadAllText(logFile))
        IO.File.Delete(logFile)
        Article("a1.htm", "t1")
        ' The SQL Server connection to port 1 fails within its 2-second timeout; the run still
        ' finishes with state 3.
        WriteTask("gt_db", "", "IfSaveDataBase=True|SaveSqlServer=True|DataSource=Server=127.0.0.1,1;Database=d;User Id=u;Password=p;Connect Timeout=2|SaveDataTableName=T|IfDelTempData=True", {"UrlTemp={site}a1.htm"}, {}, {TitleRow})
        g = Start("gt_db")
        StringAssert.Contains("数据库连接失败", Log(g))
        ' The record stays in the temporary data file even though IfDelTempData is set.
        Assert.AreEqual(1, Records("gt_db").Count)
        Assert.AreEqual("3", TaskValue("gt_db", "TaskState"))
    End Sub
End Class
