''' <summary>
''' Main window of a web-collection tool. Task category folders on disk appear as a tree. The
''' selected folder's task XML files fill ListView_Task, and each started task runs as an embedded
''' FrmGet inside its own tab page. A task's file path is the shared key: it is the list row's Tag,
''' the tab page's Tag, the FrmGet's Name and the key in Task_Hashtable, which maps path to name for
''' every task started and not yet stopped or deleted. A row's ImageIndex holds the task state (0
''' stopped, 1 running, 2 paused). StartGet, PauseGet and StopGet change it and save it through
''' EditTaskState. Timer_TaskTime starts listed tasks at a saved time, and Timer1 trims the process
''' working set.
''' </summary>
Public Class FrmMain
    '主窗口
    Private Declare Auto Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal procHandle As IntPtr, ByVal min As Int32, ByVal max As Int32) As Boolean
    ''' <summary>
    ''' Parameterless wrapper that Timer1_Tick calls. The three-argument call inside resolves to the
    ''' Declare above, not back to this method.
    ''' </summary>
    Private Sub SetProcessWorkingSetSize()
        Try
            Dim p As Process
            p = Process.GetCurrentProcess()
            ' Pages that are trimmed come back from the page file when touched again, so only the
            ' resident memory figure drops.
            SetProcessWorkingSetSize(p.Handle, -1, -1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "释放内容出错", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Maps task file path to task name. StartGet adds entries, and StopGet and DelTask remove
    ''' them; PauseGet leaves an entry in place, so a paused task still counts as running when the
    ''' form closes, when a tab is closed and before the timed shutdown.
    ''' </summary>
    Public Task_Hashtable As New Hashtable
    ''' <summary>
    ''' COM FileSystemObject used for every disk change in this form: deleting folders and task
    ''' files, creating folders, renaming, and creating the memo file.
    ''' </summary>
    Dim fso As New Scripting.FileSystemObject '定义组件操作文件系统
    '**************************************************************
    '公用部分
    '**************************************************************
    '从xml文件中读取数据
    Private Sub ReadXml(ByVal fileName As String, ByVal PItemName As String)
        ' Appends one row for one task file; any read or conversion error drops the row silently
        ' through the empty Catch, which TimeStartGet relies on by checking whether the row count
        ' grew.
        Try
            Dim xmlTask As New OperClass.OperXml
            Dim add_Item As ListViewItem
            xmlTask.ImportXml(fileName)
            Dim Ta_Name, Ta_Remark, Ta_Item, Ta_CollectTime As String
            Dim Ta_CollectNum, Ta_State, Ta_WebNum As Integer
            Ta_Name = xmlTask.getXmlNodeText("Task", "TaskName")
            ' The node text is converted implicitly to Integer here and for WebNum and State, so a
            ' value that can't convert throws and the whole row is skipped.
            Ta_CollectNum = xmlTask.getXmlNodeText("Task", "InfoNum")
            Ta_WebNum = xmlTask.getXmlNodeText("Task", "WebPageNum")
            Ta_CollectTime = xmlTask.getXmlNodeText("Task", "RunTime")
            Ta_Remark = xmlTask.getXmlNodeText("Task", "TaskRemark")
            Ta_State = xmlTask.getXmlNodeText("Task", "TaskState")
            Ta_Item = xmlTask.getXmlNodeText("Task", "ItemName")
            Dim Ta_percent = xmlTask.getXmlNodeText("Task", "TaskPercent")
            ' The Add(text, imageIndex) overload makes the saved TaskState the row's image index,
            ' which StartGet, PauseGet and EditTask then read as the task state.
            add_Item = ListView_Task.Items.Add(Ta_Name, Ta_State)
            ' Column order is item name, info count, page count, run time, remark; EditTask reads
            ' SubItems(1), the item name, so this order must stay.
            add_Item.SubItems.AddRange(New String() {Ta_Item, Ta_CollectNum, Ta_WebNum, Ta_CollectTime, Ta_Remark})
            ' The full file path in Tag is the key every other task operation looks up.
            add_Item.Tag = fileName
            ' Any saved state above 4 draws the row in red.
            If Ta_State > 4 Then add_Item.ForeColor = Color.Red
        Catch
        End Try
    End Sub
    '查找目录并加载到TreeView树控件中
    Private Sub LoadTree()
        ' Rebuilds the tree from scratch: a root, a node listing running tasks, and the category
        ' root under which AddNode puts the folders. The fixed nodes are later recognised only by
        ' their text.
        Try
            TreeView.Nodes.Clear()     '清除树节点
            Dim PNode As TreeNode = TreeView.Nodes.Add("全能采集", "全能采集")
            PNode.ImageIndex = 0
            PNode.SelectedImageIndex = 0
            PNode.ToolTipText = "全能采集"
            ' Selecting this node makes TreeView_AfterSelect list the contents of Task_Hashtable
            ' instead of a folder.
            Dim tNode As TreeNode = PNode.Nodes.Add("正在运行", "正在运行")
            tNode.ForeColor = Color.Red
            Dim sNode As TreeNode = PNode.Nodes.Add("分类目录", "分类目录")
            sNode.ImageIndex = 1
            ' Setting SelectedNode raises AfterSelect, so the task list for the category root is
            ' filled during startup.
            TreeView.SelectedNode = sNode
            TreeView.ExpandAll()
            ' Children are added after ExpandAll, so only the explicit Expand below opens the
            ' category root to show them.
            AddNode(sNode)
            sNode.Expand()
        Catch
        End Try
    End Sub
    '在列表中显示指定目录下的文件
    Public Sub ListFiles(ByVal FolderPath As String, ByVal IncludeSubfolders As Boolean, ByVal PItemName As String)
        ' Clears the list and adds a row per .xml file in FolderPath; with IncludeSubfolders it
        ' recurses into each subdirectory with the same arguments.
        Try
            ListView_Task.Items.Clear() '加载后先清除下列表中的内容
            Dim DirObj As New System.IO.DirectoryInfo(FolderPath)
            Dim fileobj As System.IO.FileInfo
            Dim dirinfo As System.IO.DirectoryInfo
            For Each fileobj In DirObj.GetFiles
                ' Prefixing "*" and lowercasing makes the test case-insensitive; for example
                ' "Task.XML" gives "*.xml" and matches, while a file with no extension gives "*"
                ' and is skipped.
                If LCase("*" & System.IO.Path.GetExtension(fileobj.FullName)) = "*.xml" Then
                    ReadXml(System.IO.Path.GetDirectoryName(fileobj.FullName) & "\" & fileobj.Name, PItemName)
                End If
            Next
            If IncludeSubfolders = True Then '包含子文件夹
                For Each dirinfo In DirObj.GetDirectories
                    ListFiles(dirinfo.FullName, True, PItemName)
                Next
            End If
        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "非法操作.003", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '**************************************************************
    '分类操作
    '**************************************************************
    '删除项目
    Private Sub DelItem()
        ' Deletes the selected category folder, with every subfolder and task file in it, from
        ' disk and from the tree; non-folder nodes and the four fixed nodes are left alone.
        Try
            If TreeView.SelectedNode Is Nothing Then Exit Sub
            Dim tempNode As TreeNode = TreeView.SelectedNode
            ' The check is by text, so a user folder named like one of the fixed nodes is
            ' protected too.
            If tempNode.Text = "全能采集" Or tempNode.Text = "分类目录" Or tempNode.Text = "正在运行" Or tempNode.Text = "回收站" Then
                Exit Sub
            End If
            Dim tempPath As String = getPath(tempNode)
            If isFolder(tempNode) Then
                If MessageBox.Show("确定将全部删除下级分类及任务!", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                    ' The disk delete runs before the tree changes, so if it throws the tree still
                    ' matches the disk.
                    fso.DeleteFolder(tempPath)
                    ' The parent is selected before removal so AfterSelect reloads the list from a
                    ' folder that still exists.
                    TreeView.SelectedNode = tempNode.Parent
                    tempNode.Remove()
                End If
            End If
        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "非法操作.004", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '删除任务
    Private Sub DelTask()
        ' With On Error Resume Next, each failing step is skipped and the rest still run; a task
        ' file already gone from disk still has its row and tab removed.
        On Error Resume Next   '出错不停止
        If ListView_Task.SelectedItems.Count = 0 Then Exit Sub
        Dim str_taskName As String = ListView_Task.SelectedItems(0).Text
        ' The path is read before the row is removed, because the tab cleanup below matches on it.
        Dim filePath As String = ListView_Task.SelectedItems(0).Tag
        If MessageBox.Show("确定删除选中的任务!", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
            fso.DeleteFile(filePath)
            ' Removing the entry makes a running task count as stopped for closing the form and
            ' for the timer.
            Task_Hashtable.Remove(filePath)
            ListView_Task.SelectedItems(0).Remove()
            Dim tp As TabPage
            For Each tp In TabControl.TabPages
                If tp.Tag = filePath Then
                    TabControl.TabPages.Remove(tp)
                    tp.Dispose()
                End If
            Next
        Else
            Exit Sub
        End If
    End Sub
    '创建新项目和修改分类名称
    Private Sub ItemDo(ByVal Itype As String)
        ' Opens FrmItem to add a category ("additem") or rename the selected node ("edititem").
        ' Any other Itype still opens the form with only its Ptype set.
        If TreeView.SelectedNode Is Nothing Then Exit Sub
        Try
            Dim tempNode As TreeNode = TreeView.SelectedNode
            If tempNode.Text = "全能采集" Or tempNode.Text = "正在运行" Then Exit Sub
            If Itype = "additem" Then
                FrmItem.Text = "在[" + tempNode.Text + "]下创建新项目"
            ElseIf Itype = "edititem" Then
                ' The category root can take new items but can't be renamed.
                If tempNode.Text = "分类目录" Then Exit Sub
                FrmItem.Text = "[" + tempNode.Text + "]重命名"
                FrmItem.textbox_ItemName.Text = tempNode.Text
                ' Only a rename passes the node, so FrmItem knows which node to change.
                FrmItem.tempNode = tempNode
            End If
            FrmItem.Ptype = Itype
            FrmItem.Show()
        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "非法操作.005", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '创建分类部分
    Public Sub addFolder(ByVal name As String)
        ' Creates folder name on disk under the selected folder, or under the parent of a selected
        ' non-folder node, and then adds a matching tree node with image 1.
        If TreeView.SelectedNode Is Nothing Then Exit Sub
        Try
            Dim tempNode As TreeNode = TreeView.SelectedNode
            If tempNode.Text = "全能采集" Or tempNode.Text = "正在运行" Or tempNode.Text = "回收站" Then Exit Sub
            If Not isFolder(tempNode) Then
                tempNode = tempNode.Parent
            End If
            Dim tempPath As String = getPath(tempNode)
            ' Avoids a doubled separator: a path "D:\Tasks" with name "News" gives
            ' "D:\Tasks\News", and "D:\" gives "D:\News".
            tempPath = tempPath & IIf(tempPath.EndsWith("\"), name, "\" & name)
            ' The folder is created before the tree changes; if creation throws, for example
            ' because the folder already exists, no node is added.
            fso.CreateFolder(tempPath)
            If tempNode Is Nothing Then
                TreeView.Nodes.Add(New TreeNode(name, 1, 1))
                tempNode.ImageIndex = 1
            Else
                tempNode.Nodes.Add(New TreeNode(name, 1, 1))
                tempNode.ImageIndex = 1
            End If
        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "非法操作.006", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '修改选中分类
    Public Sub ItemEdit(ByVal ItemName As String)
        ' Renames the selected folder or task file on disk through the FileSystemObject Name
        ' property, then the node text.
        Try
            If TreeView.SelectedNode Is Nothing Then Exit Sub
            Dim tempNode As TreeNode = TreeView.SelectedNode
            If tempNode.Text = "全能采集" Or tempNode.Text = "正在运行" Or tempNode.Text = "回收站" Then Exit Sub
            Dim tempPath As String = getPath(tempNode)
            If tempNode Is Nothing Then Exit Sub
            If isFolder(tempNode) Then
                Folder = fso.GetFolder(tempPath)
                Folder.Name = ItemName
            Else
                [file] = fso.GetFile(tempPath)
                [file].Name = ItemName
            End If
            ' The node text changes only after the disk rename succeeded; a failure goes to the
            ' Catch and leaves the old text.
            tempNode.Text = ItemName
        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "非法操作.007", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '点选节点加载任务清单
    Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        ' Fills the task list for the newly selected node: nothing for the root, the running tasks
        ' for the running node, and a folder's .xml files for a folder node.
        Try
            If TreeView.Nodes.Count = 0 Then Exit Sub
            Dim tempNode As TreeNode = TreeView.SelectedNode
            '-------------------按节点分类加载任务列表
            If tempNode.Text = "全能采集" Then Exit Sub
            ' Each key in Task_Hashtable is a file path, so ReadXml rebuilds each running task's
            ' row from its file; the task name is passed as PItemName.
            If tempNode.Text = "正在运行" Then
                ListView_Task.Items.Clear()
                Dim Entry As DictionaryEntry
                For Each Entry In Task_Hashtable
                    ReadXml(Entry.Key, Entry.Value)
                Next
                Exit Sub
            End If
            Dim tempPath As String = getPath(tempNode)
            ' For a node that isn't a folder the list keeps its previous rows.
            If isFolder(tempNode) Then
                Folder = fso.GetFolder(tempPath)
                ListFiles(tempPath, False, tempNode.Text) '加载任务
            End If
        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "非法操作.008", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '*******************************************************************************
    '任务操作
    '*******************************************************************************
    '开始采集网页
    Private Sub StartGet()
        ' Starts or resumes the selected task. A paused task (image 2) only has its icon and saved
        ' state set back to running, while a stopped one gets a fresh tab page with a new embedded
        ' FrmGet.
        If ListView_Task.SelectedItems.Count = 0 Then Exit Sub
        ' A row already showing running (image 1) is ignored, so one task isn't started twice from
        ' the list.
        If ListView_Task.SelectedItems(0).ImageIndex = 1 Then Exit Sub
        Try
            Dim TaskName, TaskPath As String
            Dim tempState As Integer '暂时用于记录任务是暂停的还是停止的
            TaskName = ListView_Task.SelectedItems(0).Text
            TaskPath = ListView_Task.SelectedItems(0).Tag
            tempState = ListView_Task.SelectedItems(0).ImageIndex
            ' Dir returns an empty string when no file matches, so a row whose file was moved or
            ' deleted stops here.
            If Dir(TaskPath, FileAttribute.Normal) = "" Then
                MessageBox.Show("找不到指定任务文件!", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If tempState = 2 Then  '任务为暂停时
                ListView_Task.SelectedItems(0).ImageIndex = 1
            Else '任务为停止时调用FrmGet块
                Dim tp As TabPage
                ' Any earlier tab for the same path is removed and disposed, so each task has at
                ' most one tab.
                For Each tp In TabControl.TabPages
                    If tp.Tag = TaskPath Then
                        TabControl.TabPages.Remove(tp)
                        tp.Dispose()
                    End If
                Next
                Dim NewPage As New TabPage(TaskName)
                NewPage.Name = TaskName
                NewPage.Tag = TaskPath
                TabControl.Controls.Add(NewPage)
                ' Selection is by page Name, which is the task name, so two open tasks with the
                ' same name select the first tab holding it.
                TabControl.SelectTab(TaskName)
                ' Hashtable.Add throws on a key already present; when the path already maps to
                ' this task name the Add is skipped.
                If CStr(Task_Hashtable(TaskPath)) <> TaskName Then
                    Task_Hashtable.Add(TaskPath, TaskName)
                End If
                ListView_Task.SelectedItems(0).ImageIndex = 1
                ' The form is made a non-top-level child with no border, docked to fill the tab;
                ' its Name is the path so it can be matched to the task.
                Dim child As New FrmGet
                child.TopLevel = False
                child.ControlBox = False
                child.Parent = NewPage
                child.FormBorderStyle = FormBorderStyle.None
                child.Dock = DockStyle.Fill
                child.T_TaskName = TaskName
                child.T_FilePathName = TaskPath
                child.Name = TaskPath
                ' Task name and path are set before Tstart, which is called before Show.
                child.Tstart()
                child.Show()
            End If
            ' Runs for both the resume and the new-start branch, so the file always records state
            ' 1 after a successful start.
            EditTaskState(TaskPath, "1") '修改任务状态为运行中
        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "任务文件出错", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Marks the selected task stopped in its file, in Task_Hashtable and in its icon; its tab and
    ''' FrmGet stay open and can then be closed with TabPageClose.
    ''' </summary>
    Private Sub StopGet()
        '停止采集网页
        If ListView_Task.SelectedItems.Count = 0 Then Exit Sub
        Try
            Dim TaskPath As String
            TaskPath = ListView_Task.SelectedItems(0).Tag
            EditTaskState(TaskPath, "0") '修改任务状态为停止
            ' Hashtable.Remove does nothing for a key that isn't present, so stopping a task that
            ' never started doesn't throw.
            Task_Hashtable.Remove(TaskPath)
            ListView_Task.SelectedItems(0).ImageIndex = 0
        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "非法操作.010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '暂停采集
    Private Sub PauseGet()
        ' Only a running row can be paused; the saved state and icon become 2 while the
        ' Task_Hashtable entry stays.
        If ListView_Task.SelectedItems.Count = 0 Then Exit Sub
        If ListView_Task.SelectedItems(0).ImageIndex <> 1 Then Exit Sub
        Try
            Dim TaskPath As String
            TaskPath = ListView_Task.SelectedItems(0).Tag
            EditTaskState(TaskPath, "2")
            ListView_Task.SelectedItems(0).ImageIndex = 2
        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "非法操作.011", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '关闭任务区窗体
    Public Sub TabPageClose()
        ' Closes and disposes the selected tab, except the start page and the tab of a task still
        ' in Task_Hashtable.
        Try
            If TabControl.SelectedTab.Text = "起始页" Then Exit Sub
            ' The table value is the task name and the tab text is also the task name; a path not
            ' in the table gives Nothing, which compares as an empty string, so a stopped task's
            ' tab can close.
            If Task_Hashtable(TabControl.SelectedTab.Tag) = TabControl.SelectedTab.Text Then
                MessageBox.Show("此任务在运行，请先停止，再关闭。", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim tp As TabPage = TabControl.SelectedTab
            TabControl.TabPages.Remove(tp)
            tp.Dispose()
        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "非法操作.012", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '记事本
    Private Sub txtbw()
        ' If the Files\Mode folder doesn't exist, file creation fails and the shell open fails
        ' too; On Error Resume Next hides both.
        On Error Resume Next  '有错将不中断
        If Dir(Application.StartupPath & "\Files\Mode\备忘录.txt", FileAttribute.Normal) = "" Then
            fso.CreateTextFile(Application.StartupPath & "\Files\Mode\备忘录.txt")
        End If
        ' Process.Start on a .txt path opens it with the shell's default program for that file
        ' type.
        Process.Start(Application.StartupPath & "\Files\Mode\备忘录.txt")
    End Sub
    ''' <summary>
    ''' Opens FrmTaskAdd on the selected task's file. Running tasks are refused, but paused ones can
    ''' be edited.
    ''' </summary>
    Private Sub EditTask()
        If ListView_Task.SelectedItems.Count = 0 Then Exit Sub
        If ListView_Task.SelectedItems(0).ImageIndex = 1 Then
            MessageBox.Show("任务正在运行，请停止后再修改。", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim i As Integer = ListView_Task.SelectedItems(0).Index
        Dim tempPath As String = ListView_Task.Items(i).Tag
        FrmTaskAdd.TaskFilePath = tempPath
        ' SubItems(1) is the item name column that ReadXml adds first after the task name.
        FrmTaskAdd.TaskFileName = ListView_Task.Items(i).SubItems(1).Text
        FrmTaskAdd.Show()
    End Sub
    '---------------------------------------------窗体部分---------------------------------------------
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' When tasks are in Task_Hashtable, asks before exiting. Cancel keeps the form open; OK
        ' writes state 0 to every listed file, paused ones included, so none stays marked running
        ' on the next load.
        On Error Resume Next
        If Task_Hashtable.Count > 0 Then
            If MessageBox.Show("还有任务在运行,强行退出不保存任务进度。", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            Else
                Dim Entry As DictionaryEntry
                For Each Entry In Task_Hashtable
                    EditTaskState(Entry.Key, "0")  '更新记录状态，任务为停止
                Next
            End If
        End If
        ' Hiding the tray icon before exit keeps it from lingering in the notification area.
        Notifyicon.Visible = False
        FrmWelcome.Close()
    End Sub
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' On Error Resume Next lets a failed navigation fall through, so the tree still loads.
        On Error Resume Next  '检测出错时不停止
        '----------------------------------
        WebBrowser1.Navigate(Application.StartupPath & "\TaskList.htm")      '显示任务列表网页        
        WebBrowser2.Navigate("http://www.dalvabex.example/renvonor/changelog.htm")  '显示版本信息
        LoadTree()                 '加载任务分类到TreeView
        ' This panel holds WebBrowser1 and starts hidden. 显示方案列表LToolStripMenuItem and
        ' ToolStripButton12 toggle it.
        SplitContainer3.Panel2Collapsed = True    '隐藏在线下载面板
    End Sub
    ''' <summary>
    ''' Me.Close raises FormClosing, which can still cancel the exit while tasks are in
    ''' Task_Hashtable.
    ''' </summary>
    Private Sub 菜单_退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_退出.Click
        Me.Close()
    End Sub

    Private Sub 退出XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出XToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub 菜单_添加项目_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_添加项目.Click
        ItemDo("additem")
    End Sub
    Private Sub 添加项目AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加项目AToolStripMenuItem.Click
        ItemDo("additem")
    End Sub
    Private Sub 菜单_删除项目_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_删除项目.Click
        DelItem()
    End Sub
    Private Sub 删除项目DToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除项目DToolStripMenuItem1.Click
        DelItem()
    End Sub
    Private Sub 菜单_项目重命名_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_项目重命名.Click
        ItemDo("edititem")
    End Sub
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        ItemDo("edititem")
    End Sub
    Private Sub 删除任务DToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除任务DToolStripMenuItem1.Click
        DelTask()
    End Sub
    Private Sub 菜单_删除任务_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_删除任务.Click
        DelTask()
    End Sub
    Private Sub ToolStripSeparator_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSeparator_0.Click
        FrmTaskAdd.Show()
    End Sub
    Private Sub 新建任务NToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新建任务NToolStripMenuItem1.Click
        FrmTaskAdd.Show()
    End Sub
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        FrmTaskAdd.Show()
    End Sub
    Private Sub 新建任务_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新建任务.Click
        FrmTaskAdd.Show()
    End Sub
    Private Sub 隐藏程序ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 隐藏程序ToolStripMenuItem.Click
        ' Unlike 菜单_隐藏界面_Click, this doesn't make the tray icon visible.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' The tray icon is shown so the hidden window can be brought back by double-click or the tray
    ''' menu.
    ''' </summary>
    Private Sub 菜单_隐藏界面_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_隐藏界面.Click
        Me.Hide()
        Notifyicon.Visible = True
    End Sub
    ''' <summary>
    ''' With SoftIcoTrue, minimizing hides the window to the tray as 隐藏界面 does.
    ''' </summary>
    Private Sub FrmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If SoftIcoTrue AndAlso Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
            Notifyicon.Visible = True
        End If
    End Sub
    Private Sub 显示程序ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示程序ToolStripMenuItem.Click
        ' The window is restored maximized whatever size it had before it was hidden.
        Me.WindowState = FormWindowState.Maximized
        Me.Show()
    End Sub
    '视图菜单部分
    Private Sub 显示工具栏TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示工具栏TToolStripMenuItem.Click
        ' The check mark is toggled on its own, not read from the toolbar, so the two stay in step
        ' only because both start matching; the other view toggles below work the same way.
        ToolStrip1.Visible = Not (ToolStrip1.Visible)     '显示隐藏工具栏
        显示工具栏TToolStripMenuItem.Checked = Not (显示工具栏TToolStripMenuItem.Checked)
    End Sub
    Private Sub 显示状态栏ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示状态栏ToolStripMenuItem.Click
        StatusStrip1.Visible = Not (StatusStrip1.Visible)
        显示状态栏ToolStripMenuItem.Checked = Not (显示状态栏ToolStripMenuItem.Checked)
    End Sub
    Private Sub 显示项目列表PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示项目列表PToolStripMenuItem.Click
        显示项目列表PToolStripMenuItem.Checked = Not (显示项目列表PToolStripMenuItem.Checked)
        SplitContainer1.Panel1Collapsed = Not (SplitContainer1.Panel1Collapsed)
    End Sub
    Private Sub 显示任务列表TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示任务列表TToolStripMenuItem.Click
        显示任务列表TToolStripMenuItem.Checked = Not (显示任务列表TToolStripMenuItem.Checked)
        SplitContainer2.Panel1Collapsed = Not (SplitContainer2.Panel1Collapsed)
    End Sub
    Private Sub 菜单_记事本_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_记事本.Click
        txtbw()
    End Sub
    Private Sub 开始_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 开始.Click
        StartGet()
    End Sub
    Private Sub 停止_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 停止.Click
        StopGet()
    End Sub
    '在任务区
    Private Sub 开始GToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 开始GToolStripMenuItem.Click
        StartGet()
    End Sub
    Private Sub 停止SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 停止SToolStripMenuItem.Click
        StopGet()
    End Sub
    Private Sub 关闭任务ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关闭任务ToolStripMenuItem.Click
        TabPageClose()
    End Sub
    Private Sub 暂停_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 暂停.Click
        PauseGet()
    End Sub
    Private Sub 暂停PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 暂停PToolStripMenuItem.Click
        PauseGet()
    End Sub
    ''' <summary>
    ''' Brings the tab of the clicked task forward by matching the row's path Tag against each tab's
    ''' Tag; a task with no tab changes nothing.
    ''' </summary>
    Private Sub ListView_Task_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView_Task.MouseClick
        On Error Resume Next
        If ListView_Task.SelectedItems.Count = 0 Then Exit Sub
        Dim tp As TabPage
        For Each tp In TabControl.TabPages
            If tp.Tag = ListView_Task.SelectedItems(0).Tag Then
                TabControl.SelectTab(tp)
            End If
        Next
    End Sub
    Private Sub 项目PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmSystem.Show()
    End Sub
    Private Sub 选项_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 选项.Click
        FrmSystem.Show()
    End Sub
    Private Sub Notifyicon_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Notifyicon.MouseDoubleClick
        Me.WindowState = FormWindowState.Maximized
        Me.Show()
    End Sub
    Private Sub Tool关闭_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tool关闭.Click
        Me.Close()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick trims the working set through the wrapper above, so memory use drops at the
        ' timer's interval.
        SetProcessWorkingSetSize()
    End Sub
    Private Sub 修改任务EToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改任务EToolStripMenuItem1.Click
        EditTask()
    End Sub
    Private Sub 菜单_修改任务_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_修改任务.Click
        EditTask()
    End Sub
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        ' The login button is enabled again before the welcome form reappears, and the main form
        ' is hidden rather than closed.
        Welcome.B_Login.Enabled = True
        Welcome.Show()
        Me.Hide()
    End Sub
    Private Sub 工具_备忘_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 工具_备忘.Click
        txtbw()
    End Sub
    Private Sub 菜单_在线帮助_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_在线帮助.Click
        Try
            ' Process.Start with a web address opens it in the default browser and throws when
            ' none is registered, which the Catch reports.
            Process.Start("http://www.dalvabex.example/renvonor/help/")
        Catch
            MessageBox.Show("未指定默认浏览器！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub 菜单_意见反馈_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_意见反馈.Click
        Try
            Process.Start("http://bbs.dalvabex.example/")
        Catch
            MessageBox.Show("未指定默认浏览器！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub 菜单_下载最新版_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_下载最新版.Click
        Process.Start(Application.StartupPath & "\AutoUpdate.exe")
    End Sub
    Private Sub 菜单_关于软件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 菜单_关于软件.Click
        FrmAbout.Show()
    End Sub
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        FrmSystem.Show()
    End Sub
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        Me.Hide()
        Notifyicon.Visible = True
    End Sub
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Try
            Process.Start(Application.StartupPath + "\AutoUpdate.exe")
        Catch
            MessageBox.Show("找不到升级程序！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmUserRegWeb.Show()
    End Sub
    Private Sub TreeView_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView.MouseClick
        ' Shows image 2 for an expanded node and image 1 for a collapsed one, in both ImageIndex
        ' and StateImageIndex.
        If TreeView.Nodes.Count = 0 Then Exit Sub
        Dim tempNode As TreeNode = TreeView.SelectedNode
        If tempNode.IsExpanded Then
            tempNode.ImageIndex = 2
            tempNode.StateImageIndex = 2
        Else
            tempNode.ImageIndex = 1
            tempNode.StateImageIndex = 1
        End If
    End Sub
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        MessageBox.Show("请在打开的网站中注册用户后，即可登录软件。", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Process.Start("http://www.dalvabex.example/UserReg.asp")
    End Sub
    Private Sub 开始采集GToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 开始采集GToolStripMenuItem.Click
        StartGet()
    End Sub
    Private Sub 暂停采集PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 暂停采集PToolStripMenuItem.Click
        PauseGet()
    End Sub
    Private Sub 停止采集SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 停止采集SToolStripMenuItem.Click
        StopGet()
    End Sub
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        On Error Resume Next
        MessageBox.Show("请在打开的网页中输入登录帐户和密码，进入用户中心修改。", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Process.Start("http://www.dalvabex.example/users.htm")
    End Sub
    Private Sub 显示方案列表LToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示方案列表LToolStripMenuItem.Click
        显示方案列表LToolStripMenuItem.Checked = Not (显示方案列表LToolStripMenuItem.Checked)
        ' This handler and ToolStripButton12_Click both flip the menu check and the panel
        ' together, so either one keeps them in step.
        SplitContainer3.Panel2Collapsed = Not (SplitContainer3.Panel2Collapsed)
    End Sub
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        显示方案列表LToolStripMenuItem.Checked = Not (显示方案列表LToolStripMenuItem.Checked)
        SplitContainer3.Panel2Collapsed = Not (SplitContainer3.Panel2Collapsed)
    End Sub
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        On Error Resume Next
        Process.Start("http://www.dalvabex.example/bbs/index.asp?boardid=11&topicmode=1")
    End Sub
    Private Sub 正则表达式测试软件RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 正则表达式测试软件RToolStripMenuItem.Click
        RunRegxeTools()
    End Sub
    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        RunGetPageCode()
    End Sub
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        On Error Resume Next
        Process.Start(Application.StartupPath & "\TaskUpdate.exe")
    End Sub
    '---------------------------------------------------------------授权注册部分
    Private Sub SoftReg_RToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SoftReg_RToolStripMenuItem.Click
        FrmReg.Show()
        ' Owner is set after Show, so the registration form stays above the main window and is
        ' minimized with it.
        FrmReg.Owner = Me
    End Sub

    Private Sub SoftReg_ToolStripButton13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SoftReg_ToolStripButton13.Click
        FrmReg.Show()
        FrmReg.Owner = Me
    End Sub
    '---------------------------------------------------------------定时采集
    Private Sub 任务定时器ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 任务定时器ToolStripMenuItem.Click
        FrmTime.Show()
        FrmTime.Owner = Me
    End Sub

    Private Sub 加入任务定时器AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 加入任务定时器AToolStripMenuItem.Click
        If ListView_Task.SelectedItems.Count = 0 Then Exit Sub
        FrmTime.Show()
        FrmTime.Owner = Me
        ' The row's key is the task file path, so a task is listed once.
        Dim TaskPath As String = ListView_Task.SelectedItems(0).Tag
        If Not FrmTime.ListView1.Items.ContainsKey(TaskPath) Then FrmTime.ListView1.Items.Add(TaskPath, ListView_Task.SelectedItems(0).Text, 5).Tag = TaskPath
    End Sub
    ''' <summary>
    ''' How many of the listed tasks the timer has started. FrmTime's OK sets it back to 0.
    ''' </summary>
    Public TimeTaskNum As Integer
    ''' <summary>
    ''' Once the day and time saved in TaskTimesXMLPath are reached, starts the listed tasks through
    ''' StartGet: all at once, or with IFReturn one at a time, each after the last started one has
    ''' left Task_Hashtable. Stops when all are started; with IfShowDown, first waits for all to
    ''' end and then asks Windows' shutdown.exe to shut down.
    ''' </summary>
    Private Sub Timer_TaskTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_TaskTime.Tick
        Try
            Dim XmlDoc As New Xml.XmlDocument
            XmlDoc.Load(TaskTimesXMLPath)
            Dim Root As Xml.XmlNode = XmlDoc.SelectSingleNode("Root")
            Dim Tasks As Xml.XmlNodeList = Root.SelectNodes("Task")
            ' When timed runs are switched off in the file, each tick does nothing and the timer
            ' keeps running.
            If Not CBool(Root("TimesRun").InnerText) Then Exit Sub
            ' The start time is the day's date plus the saved hours, minutes and seconds; for
            ' example Hours 8, Minutes 30, Seconds 0 gives 08:30:00 on that day, and ticks before
            ' it return.
            If Now < CDate(Root("DateTime_Day").InnerText).AddHours(Root("DateTime_Hours").InnerText).AddMinutes(Root("DateTime_Minutes").InnerText).AddSeconds(Root("DateTime_Seconds").InnerText) Then Exit Sub
            ' In one-at-a-time mode, Tasks(TimeTaskNum - 1) is the last task started. While its
            ' path is still in Task_Hashtable (running or paused), this tick waits.
            If CBool(Root("IFReturn").InnerText) And TimeTaskNum > 0 Then
                If Task_Hashtable.ContainsKey(Tasks(TimeTaskNum - 1)("TaskFilePath").InnerText) Then Exit Sub '逐一运行：上一个任务还在运行
            End If
            ' The count goes up before the start, so a tick during a message box StartGet shows
            ' doesn't start the same task again.
            Do While TimeTaskNum < Tasks.Count
                TimeTaskNum += 1
                TimeStartGet(Tasks(TimeTaskNum - 1)("TaskName").InnerText, Tasks(TimeTaskNum - 1)("TaskFilePath").InnerText)
                ' One-at-a-time mode leaves after one start. For example, with three tasks the
                ' first eligible tick starts task 1, and later ticks start tasks 2 and 3 only
                ' after the one before has left Task_Hashtable.
                If CBool(Root("IFReturn").InnerText) Then Exit Do
            Loop
            ' Until every listed task has been started, the timer stays enabled and keeps
            ' checking.
            If TimeTaskNum < Tasks.Count Then Exit Sub
            If CBool(Root("IfShowDown").InnerText) Then
                Dim Node As Xml.XmlNode
                For Each Node In Tasks
                    ' Shutdown waits while any listed path remains in Task_Hashtable, so a paused
                    ' task also holds it back.
                    If Task_Hashtable.ContainsKey(Node("TaskFilePath").InnerText) Then Exit Sub
                Next
                ' Disabled first so a later tick can't ask for shutdown a second time.
                Timer_TaskTime.Enabled = False
                Process.Start("shutdown.exe", "-s -t 0") '完成所有任务后自动关机
            End If
            ' Without shutdown, the timer stops once all listed tasks have been started.
            Timer_TaskTime.Enabled = False
        Catch Exp As Exception
            ' Any error, such as a missing file, node or unreadable date, turns the timer off so
            ' the message isn't shown again on every tick.
            Timer_TaskTime.Enabled = False
            MessageBox.Show(Exp.Message, "任务定时器出错", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Selects the task's row, loading it from its file when the list doesn't show it (a bare row
    ''' when the file can't be read, so StartGet says it is missing), and starts it as a user does.
    ''' </summary>
    Private Sub TimeStartGet(ByVal TaskName As String, ByVal TaskPath As String)
        Dim tempItem As ListViewItem = Nothing, Item As ListViewItem
        For Each Item In ListView_Task.Items
            If Item.Tag = TaskPath Then tempItem = Item
        Next
        If tempItem Is Nothing Then
            ' The count before ReadXml is the index a new row would take, so a row added for the
            ' file is found at Items(i).
            Dim i As Integer = ListView_Task.Items.Count
            ReadXml(TaskPath, "")
            ' If ReadXml added nothing, a bare row with image 0 (stopped) is added, so StartGet
            ' tries it and reports the missing file.
            If ListView_Task.Items.Count = i Then ListView_Task.Items.Add(TaskName, 0).Tag = TaskPath
            tempItem = ListView_Task.Items(i)
        End If
        ' StartGet acts on SelectedItems(0), so every other selection is cleared and only this row
        ' is left selected.
        ListView_Task.SelectedItems.Clear()
        tempItem.Selected = True
        StartGet()
    End Sub
End Class
