Imports TelneTo

''' <summary>
''' Categories and tasks: FrmMain's menus, FrmItem, FrmTaskAdd and its dialogs.
''' </summary>
<TestFixture>
Public Class TaskTests
    ''' <summary>
    ''' Returns the default FrmMain, showing it first if hidden. Its tree and task list only work
    ''' while it is shown.
    ''' </summary>
    Private Shared Function Main() As FrmMain
        Dim m As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        If Not m.Visible Then m.Show()
        Return m
    End Function

    ''' <summary>
    ''' Depth-first search that returns the first node with this exact text in pre-order, or Nothing
    ''' when there is none.
    ''' </summary>
    Private Shared Function FindNode(ByVal nodes As TreeNodeCollection, ByVal text As String) As TreeNode
        For Each n As TreeNode In nodes
            If n.Text = text Then Return n
            Dim c As TreeNode = FindNode(n.Nodes, text)
            If c IsNot Nothing Then Return c
        Next
        Return Nothing
    End Function

    Private Shared Function Ctl(ByVal f As Form, ByVal name As String) As Control
        ' Find searches every nested control. Indexing with (0) throws if no control has this
        ' name.
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>A category made through FrmMain's menu and FrmItem, under 分类目录.</summary>
    Private Shared Function NewCategory(ByVal name As String) As TreeNode
        Dim m As FrmMain = Main()
        ' Selecting the root first makes the new category a direct child of 分类目录. The returned
        ' node is Nothing if creation failed.
        m.TreeView.SelectedNode = FindNode(m.TreeView.Nodes, "分类目录")
        m.菜单_添加项目.PerformClick()
        TelneTo.My.MyProject.Forms.FrmItem.textbox_ItemName.Text = name
        TelneTo.My.MyProject.Forms.FrmItem.Button1.PerformClick()
        Return FindNode(m.TreeView.Nodes, name)
    End Function

    Private Shared Function OpenEditor() As FrmTaskAdd
        Dim f As FrmTaskAdd = TelneTo.My.MyProject.Forms.FrmTaskAdd
        f.Show()
        Return f
    End Function

    ''' <summary>A task made through 新建任务 and FrmTaskAdd's OK: one page row, two rules, one field.</summary>
    Private Shared Function NewTask(ByVal name As String, ByVal category As String) As String
        Main().新建任务NToolStripMenuItem1.PerformClick()
        Dim f As FrmTaskAdd = TelneTo.My.MyProject.Forms.FrmTaskAdd
        f.TreeView_ItemPath.SelectedNode = FindNode(f.TreeView_ItemPath.Nodes, category)
        f.TaskName.Text = name
        f.IndexUrl.Text = "http://127.0.0.1/"
        f.TabControl1.SelectedTab = f.TabPage3
        ' The page template goes from 1 to 3 through {page}, which gives one row in the page list.
        Ctl(f, "UrlTemp").Text = "http://127.0.0.1/list_{page}.htm"
        f.StartID.Text = "1"
        f.OverID.Text = "3"
        f.B_PageList_Add.PerformClick()
        f.TabControl1.SelectedTab = f.TabPage4
        f.PageName.Text = "列表"
        f.NextPageUrlFlag.Text = "<a href=""{url}"">"
        f.B_UrlFlag_Add.PerformClick()
        f.PageName.Text = "内容"
        ' The second rule is marked with PageType1; reading it back shows it as 最终页面.
        f.PageType1.Checked = True
        f.B_UrlFlag_Add.PerformClick()
        f.TabControl1.SelectedTab = f.TabPage5
        f.InfoName.Text = "标题"
        f.Info_Flag_L.Text = "<h1>"
        f.Info_Flag_R.Text = "</h1>"
        f.B_InfoFlag_Add.PerformClick()
        f.Button_Ok.PerformClick()
        ' OK must dispose the editor. If it does not, the failure message lists the messages
        ' shown, which usually explain why.
        Assert.IsTrue(f.IsDisposed, "OK leaves the editor open: " & String.Join("; ", Shown))
        ' Worked example: NewTask("T任务", "T采集") returns TaskList\T采集\T任务.xml under the program
        ' folder.
        Return AppPath("TaskList\" & category & "\" & name & ".xml")
    End Function

    ''' <summary>
    ''' Searches the main task list by its first column. The list holds tasks of the category
    ''' selected in main's tree, so callers select the category first.
    ''' </summary>
    Private Shared Function Row(ByVal name As String) As ListViewItem
        For Each it As ListViewItem In Main().ListView_Task.Items
            If it.Text = name Then Return it
        Next
        Return Nothing
    End Function

    <TearDown>
    Public Sub CleanUp()
        ' Closes every form except main and the splash. The forms are copied to a list because
        ' closing changes OpenForms.
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If Not TypeOf f Is FrmMain AndAlso Not TypeOf f Is FrmWelcome Then f.Close()
        Next
        ' Every category these tests create starts with T. The T* folders under TaskList and the
        ' T-prefixed child nodes of the root are removed so each test starts empty.
        For Each d As String In IO.Directory.GetDirectories(AppPath("TaskList"), "T*")
            IO.Directory.Delete(d, True)
        Next
        Dim m As FrmMain = Main()
        m.TreeView.SelectedNode = FindNode(m.TreeView.Nodes, "分类目录")
        ' The child nodes are copied to a list first, because Remove changes the collection being
        ' looped over.
        For Each n As TreeNode In New List(Of TreeNode)(m.TreeView.SelectedNode.Nodes.Cast(Of TreeNode))
            If n.Text.StartsWith("T") Then n.Remove()
        Next
    End Sub

    <Test>
    Public Sub CategoryIsAddedRenamedAndDeletedOnDisk()
        ' The OK answer confirms the category deletion below.
        ResetBoxes(DialogResult.OK)
        Dim m As FrmMain = Main()
        Dim node As TreeNode = NewCategory("T分类甲")
        Assert.IsTrue(IO.Directory.Exists(AppPath("TaskList\T分类甲")))
        m.TreeView.SelectedNode = node
        m.添加项目AToolStripMenuItem.PerformClick()
        TelneTo.My.MyProject.Forms.FrmItem.textbox_ItemName.Text = "T子类"
        TelneTo.My.MyProject.Forms.FrmItem.Button1.PerformClick()
        Assert.IsTrue(IO.Directory.Exists(AppPath("TaskList\T分类甲\T子类")))
        m.TreeView.SelectedNode = node
        m.菜单_项目重命名.PerformClick()
        TelneTo.My.MyProject.Forms.FrmItem.textbox_ItemName.Text = "T分类乙"
        TelneTo.My.MyProject.Forms.FrmItem.Button1.PerformClick()
        Assert.AreEqual("T分类乙", node.Text)
        ' Renaming the category moves its folder on disk, and the subcategory folder moves with
        ' it.
        Assert.IsTrue(IO.Directory.Exists(AppPath("TaskList\T分类乙\T子类")))
        m.菜单_删除项目.PerformClick()
        Assert.IsFalse(IO.Directory.Exists(AppPath("TaskList\T分类乙")))
        Assert.IsNull(FindNode(m.TreeView.Nodes, "T分类乙"))
        ' The deletion confirmation is the only message expected.
        Assert.AreEqual(1, Shown.Count)
        ' The next click in the tree reads its selected node.
        Assert.IsNotNull(m.TreeView.SelectedNode)
        ' Raising a left click on the tree through the protected OnMouseClick must not fail after
        ' a deletion, because the handler reads the selected node.
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m.TreeView, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    <Test>
    Public Sub NewTaskIsWrittenListedAndReadBack()
        ResetBoxes()
        Main().TreeView.SelectedNode = NewCategory("T采集")
        Dim path As String = NewTask("T任务", "T采集")
        Assert.IsTrue(IO.File.Exists(path))
        Dim r As ListViewItem = Row("T任务")
        Assert.IsNotNull(r, "the new task is listed")
        Assert.AreEqual("T采集", r.SubItems(1).Text)
        Dim f As FrmTaskAdd = TelneTo.My.MyProject.Forms.FrmTaskAdd
        ' Setting TaskFilePath before Show opens the task for editing, which changes the form's
        ' title to 修改任务.
        f.TaskFilePath = path
        f.Show()
        Assert.AreEqual("修改任务", f.Text)
        Assert.AreEqual("http://127.0.0.1/", f.IndexUrl.Text)
        Dim pages As ListView = Ctl(f, "Lv_PageList")
        ' The page row read back holds the four values asserted: template, start, end, and the
        ' fourth column.
        Assert.AreEqual({"http://127.0.0.1/list_{page}.htm", "1", "3", "1"}, pages.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        Assert.AreEqual(2, f.Lv_UrlList.Items.Count)
        Assert.AreEqual({"2", "内容", "最终页面"}, {f.Lv_UrlList.Items(1).Text, f.Lv_UrlList.Items(1).SubItems(1).Text, f.Lv_UrlList.Items(1).SubItems(2).Text})
        Assert.AreEqual("<a href=""{url}"">", f.Lv_UrlList.Items(0).SubItems(3).Text)
        Assert.AreEqual("</h1>", f.LV_InfoFlag.Items(0).SubItems(3).Text)
        Assert.IsTrue(f.IfSaveTempData.Checked)
        Assert.IsEmpty(Shown)
    End Sub

    <Test>
    Public Sub EditMovesTaskToTheChosenCategory()
        ResetBoxes()
        Dim m As FrmMain = Main()
        NewCategory("T甲")
        NewCategory("T乙")
        Dim oldPath As String = NewTask("T移动", "T甲")
        m.TreeView.SelectedNode = FindNode(m.TreeView.Nodes, "T甲")
        ' The task list shows only the selected category's tasks, so T甲 is selected before the
        ' task row.
        Row("T移动").Selected = True
        m.修改任务EToolStripMenuItem1.PerformClick()
        Dim f As FrmTaskAdd = TelneTo.My.MyProject.Forms.FrmTaskAdd
        f.TaskRemark.Text = "改过"
        f.TreeView_ItemPath.SelectedNode = FindNode(f.TreeView_ItemPath.Nodes, "T乙")
        f.Button_Ok.PerformClick()
        ' Moving the task removes its file from the old category. Under T乙 the row shows the new
        ' remark in column 5 and T乙 in column 1.
        Assert.IsFalse(IO.File.Exists(oldPath))
        m.TreeView.SelectedNode = FindNode(m.TreeView.Nodes, "T乙")
        Assert.AreEqual("改过", Row("T移动").SubItems(5).Text)
        Assert.AreEqual("T乙", Row("T移动").SubItems(1).Text)
    End Sub

    <Test>
    Public Sub EditRenameAsksBeforeReplacingAnotherTaskAndKeepsTheOldFileWhenTheWriteFails()
        ' Cancel is the answer to the overwrite question, so task B's file stays unchanged and
        ' task A's file remains.
        ResetBoxes(DialogResult.Cancel)
        Dim m As FrmMain = Main()
        m.TreeView.SelectedNode = NewCategory("T改名")
        Dim pathA As String = NewTask("T改名甲", "T改名")
        Dim pathB As String = NewTask("T改名乙", "T改名")
        Dim before As String = IO.File.ReadAllText(pathB)
        Row("T改名甲").Selected = True
        m.修改任务EToolStripMenuItem1.PerformClick()
        Dim f As FrmTaskAdd = TelneTo.My.MyProject.Forms.FrmTaskAdd
        f.TreeView_ItemPath.SelectedNode = FindNode(f.TreeView_ItemPath.Nodes, "T改名")
        f.TaskName.Text = "T改名乙"
        f.Button_Ok.PerformClick()
        Assert.AreEqual(1, Shown.Count, "the other task's name is asked about")
        StringAssert.Contains("此任务名已存在", Shown(0))
        Assert.AreEqual(before, IO.File.ReadAllText(pathB))
        Assert.IsTrue(IO.File.Exists(pathA))
        ' A name with a folder separator: the new file can't be written, so the old one stays.
        f.TaskName.Text = "T改名/丙"
        f.Button_Ok.PerformClick()
        Assert.IsTrue(IO.File.Exists(pathA), String.Join("; ", Shown))
        ' The second message reports the failed write, and task A's file is kept.
        StringAssert.Contains("创建任务出错", Shown(1))
    End Sub

    <Test>
    Public Sub DeleteRemovesFileAndRow()
        ResetBoxes(DialogResult.OK)
        Dim m As FrmMain = Main()
        m.TreeView.SelectedNode = NewCategory("T删")
        Dim path As String = NewTask("T删任务", "T删")
        Row("T删任务").Selected = True
        m.删除任务DToolStripMenuItem1.PerformClick()
        Assert.IsFalse(IO.File.Exists(path))
        Assert.IsNull(Row("T删任务"))
    End Sub

    <Test>
    Public Sub PageListRefusesDuplicatesAndNonNumbers()
        ResetBoxes()
        Dim f As FrmTaskAdd = OpenEditor()
        f.TabControl1.SelectedTab = f.TabPage3
        Dim pages As ListView = Ctl(f, "Lv_PageList")
        ' Worked sequence: the first "1" is added, the second "1" repeats the same template and is
        ' refused, and "x" is not a number and is refused. That leaves one row, and both labels
        ' turn red.
        For Each start As String In {"1", "1", "x"}
            Ctl(f, "UrlTemp").Text = If(start = "x", "http://127.0.0.1/b{page}", "http://127.0.0.1/a{page}")
            f.StartID.Text = start
            f.OverID.Text = "3"
            f.B_PageList_Add.PerformClick()
        Next
        Assert.AreEqual(1, pages.Items.Count)
        Assert.AreEqual(Drawing.Color.Red, f.L_UrlTemp.ForeColor)
        Assert.AreEqual(Drawing.Color.Red, f.L_StartID.ForeColor)
    End Sub

    <Test>
    Public Sub UrlRulesNeedUniqueNamesAndMarkersAndRenumberOnMove()
        ResetBoxes()
        Dim f As FrmTaskAdd = OpenEditor()
        f.TabControl1.SelectedTab = f.TabPage4
        ' Worked sequence: 一 and 二 are added, and the second 二 is refused as a duplicate (message
        ' 1). 三 is added, and 四 is refused because it has no next-page marker (message 2). That
        ' leaves 3 rows.
        For Each n As String In {"一", "二", "二", "三", "四"}
            f.PageName.Text = n
            f.NextPageUrlFlag.Text = If(n = "四", "", "<a href=""{url}"">")
            f.B_UrlFlag_Add.PerformClick()
        Next
        Assert.AreEqual(3, f.Lv_UrlList.Items.Count)
        Assert.AreEqual(2, Shown.Count, String.Join("; ", Shown))
        StringAssert.Contains("导航页必需填写下一页网址标识", Shown(1))
        f.Lv_UrlList.Items(2).Selected = True
        f.B_Lv_UrlList_U.PerformClick()
        f.Lv_UrlList.Items(0).Selected = True
        ' Trace: moving 三 up gives 一 三 二, then moving 一 down gives 三 一 二. The numbers are
        ' rewritten in order, so the result is "1三 2一 3二".
        f.B_Lv_UrlList_M.PerformClick()
        Dim got As String = ""
        For Each it As ListViewItem In f.Lv_UrlList.Items
            got &= it.Text & it.SubItems(1).Text & " "
        Next
        Assert.AreEqual("1三 2一 3二 ", got)
    End Sub

    <Test>
    Public Sub FieldsNeedUniqueNamesAndFieldNames()
        ResetBoxes()
        Dim f As FrmTaskAdd = OpenEditor()
        f.TabControl1.SelectedTab = f.TabPage5
        ' Worked sequence: 标题/Title is added. 标题 with no field is refused because the data name is
        ' taken, and 正文/Title is refused because the field name is taken. 正文/Body is added, which
        ' gives 2 rows and the two messages.
        For Each p As String() In {New String() {"标题", "Title"}, New String() {"标题", ""}, New String() {"正文", "Title"}, New String() {"正文", "Body"}}
            f.InfoName.Text = p(0)
            f.FieldName.Text = p(1)
            f.Info_Flag_L.Text = "<b>"
            f.Info_Flag_R.Text = "</b>"
            f.B_InfoFlag_Add.PerformClick()
        Next
        Assert.AreEqual(2, f.LV_InfoFlag.Items.Count)
        Assert.AreEqual({"提示: 该数据名称已经存在！", "提示: 该字段名称已经存在！"}, Shown.ToArray())
    End Sub

    <Test>
    Public Sub DialogsWriteBackWhatTheEditorReadsAgain()
        ResetBoxes()
        Dim f As FrmTaskAdd = OpenEditor()
        f.TabControl1.SelectedTab = f.TabPage6
        f.IfSaveDataBase.Checked = True
        f.Button_DataSet.PerformClick()
        Dim acc As FrmAccess = TelneTo.My.MyProject.Forms.FrmAccess
        acc.FilePath.Text = "/tmp/d.mdb"
        acc.CheckBox1.Checked = True
        acc.username.Text = "u"
        acc.password.Text = "p"
        acc.Button2.PerformClick()
        ' The Access dialog builds the connection string from the path, user and password.
        ' Reopening it below parses the same three values back.
        Assert.AreEqual("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=/tmp/d.mdb;User ID=u;Password=p;", f.DataSource.Text)
        f.Button_DataSet.PerformClick()
        acc = TelneTo.My.MyProject.Forms.FrmAccess
        Assert.AreEqual({"/tmp/d.mdb", "u", "p"}, {acc.FilePath.Text, acc.username.Text, acc.password.Text})
        acc.Close()
        f.SaveSqlServer.Checked = True
        ' The SQL Server dialog splits this string into server, database, user and password.
        f.DataSource.Text = "Server=s;Trusted_Connection=False;Database=d;Uid=u;Pwd=p;"
        f.Button_DataSet.PerformClick()
        Dim sql As FrmSqlServer = TelneTo.My.MyProject.Forms.FrmSqlServer
        Assert.AreEqual({"s", "d", "u", "p"}, {sql.ServerName.Text, sql.DataBaseName.Text, sql.username.Text, sql.password.Text})
        ' The test button reaches the server with a password holding a semicolon; nothing answers there.
        Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Dim reached As Boolean
        server.Start()
        server.BeginAcceptTcpClient(Sub(ar)
                                        reached = True
                                        server.EndAcceptTcpClient(ar).Close()
                                    End Sub, Nothing)
        ' The server name uses the "host,port" form, so the connection attempt goes to this
        ' listener.
        sql.ServerName.Text = "127.0.0.1," & CType(server.LocalEndpoint, Net.IPEndPoint).Port
        ' A semicolon in the password must still produce a connection string that reaches the
        ' host. The login itself then fails, which gives the failure message.
        sql.password.Text = "p;w=1"
        sql.Button4.PerformClick()
        server.Stop()
        Assert.IsTrue(reached)
        Assert.AreEqual({"提示: Sql Server链接失败！"}, Shown.ToArray())
        sql.Close()
        f.TabControl1.SelectedTab = f.TabPage2
        f.IndexUrl.Text = "http://127.0.0.1/login"
        f.IfLogin.Checked = True
        f.SiteLogin.PerformClick()
        Dim ck As FrmCookie = TelneTo.My.MyProject.Forms.FrmCookie
        Assert.AreEqual("http://127.0.0.1/login", ck.Url.Text)
        ' What DocumentCompleted does after a login page; Mono's WebBrowser raises no such event.
        ck.Txtcookies.Text = "sid=1"
        ' Button2 is enabled by hand to match what the DocumentCompleted handler would leave after
        ' a login page.
        ck.Button2.Enabled = True
        ck.Button2.PerformClick()
        Assert.AreEqual("sid=1", f.SiteCookies.Text)
        f.TabControl1.SelectedTab = f.TabPage4
        f.TabC_Dh_TQ.SelectedIndex = 2
        ' Choosing tab index 2 and raising the protected OnClick opens Frm_Replace and sets the
        ' tab selection back to 0.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TabC_Dh_TQ, {EventArgs.Empty})
        Dim rep As Frm_Replace = TelneTo.My.MyProject.Forms.Frm_Replace
        Assert.AreEqual(0, f.TabC_Dh_TQ.SelectedIndex)
        rep.OldText.Text = "&amp;"
        rep.NewText.Text = "&"
        rep.Button_Add.PerformClick()
        rep.Button_Ok.PerformClick()
        ' Worked example: the old and new text are joined with {/}, so &amp; and & become
        ' "&amp;{/}&".
        Assert.AreEqual("&amp;{/}&", f.UrlReplace.Text)
    End Sub

    <Test>
    Public Sub SelectingTheRootKeepsTheCategory()
        ResetBoxes()
        NewCategory("T根")
        Dim f As FrmTaskAdd = OpenEditor()
        f.TreeView_ItemPath.SelectedNode = FindNode(f.TreeView_ItemPath.Nodes, "T根")
        ' Selecting the root after T根 must not clear the chosen category, so the task is still
        ' written under TaskList\T根.
        f.TreeView_ItemPath.SelectedNode = f.TreeView_ItemPath.Nodes(0)
        f.TaskName.Text = "T根任务"
        f.Button_Ok.PerformClick()
        Assert.IsTrue(IO.File.Exists(AppPath("TaskList\T根\T根任务.xml")), String.Join("; ", Shown))
    End Sub
End Class
