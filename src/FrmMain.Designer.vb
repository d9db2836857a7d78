<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("全能采集")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.TxtBar = New System.Windows.Forms.ToolStripStatusLabel
        Me.TxtTaskInfo = New System.Windows.Forms.ToolStripStatusLabel
        Me.TxtUser = New System.Windows.Forms.ToolStripStatusLabel
        Me.Txt_LoginTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.文件FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.菜单_隐藏界面 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.菜单_退出 = New System.Windows.Forms.ToolStripMenuItem
        Me.项目PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.菜单_添加项目 = New System.Windows.Forms.ToolStripMenuItem
        Me.菜单_项目重命名 = New System.Windows.Forms.ToolStripMenuItem
        Me.菜单_删除项目 = New System.Windows.Forms.ToolStripMenuItem
        Me.任务TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator_0 = New System.Windows.Forms.ToolStripSeparator
        Me.菜单_修改任务 = New System.Windows.Forms.ToolStripMenuItem
        Me.菜单_删除任务 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_38 = New System.Windows.Forms.ToolStripMenuItem
        Me.导出任务OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator
        Me.加入任务定时器AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.开始采集GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.暂停采集PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.停止采集SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.视图VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示工具栏TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示状态栏ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.显示项目列表PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示任务列表TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示方案列表LToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.正则表达式测试软件RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.任务定时器ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.菜单_记事本 = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.菜单_在线帮助 = New System.Windows.Forms.ToolStripMenuItem
        Me.菜单_意见反馈 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.菜单_下载最新版 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.SoftReg_RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.菜单_关于软件 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.新建任务 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.开始 = New System.Windows.Forms.ToolStripButton
        Me.暂停 = New System.Windows.Forms.ToolStripButton
        Me.停止 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.选项 = New System.Windows.Forms.ToolStripButton
        Me.工具_备忘 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.SoftReg_ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.Tool关闭 = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TreeView = New System.Windows.Forms.TreeView
        Me.CMS_TreeView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.添加项目AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.删除项目DToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.img_TreeView = New System.Windows.Forms.ImageList(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.ListView_Task = New System.Windows.Forms.ListView
        Me.ColumnHeader_0 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader_5 = New System.Windows.Forms.ColumnHeader
        Me.CMS_ListView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.开始GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.暂停PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.停止SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator
        Me.新建任务NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.修改任务EToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.删除任务DToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Img_ListView = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.CMS_TabPage = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.关闭任务ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.Notifyicon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CMS_Notifyicon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.显示程序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.隐藏程序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.退出XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_TaskTime = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.CMS_TreeView.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.CMS_ListView.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.CMS_TabPage.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.CMS_Notifyicon.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TxtBar, Me.TxtTaskInfo, Me.TxtUser, Me.Txt_LoginTime})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 492)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(762, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TxtBar
        '
        Me.TxtBar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtBar.Name = "TxtBar"
        Me.TxtBar.Size = New System.Drawing.Size(32, 17)
        Me.TxtBar.Text = "就绪"
        Me.TxtBar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTaskInfo
        '
        Me.TxtTaskInfo.Name = "TxtTaskInfo"
        Me.TxtTaskInfo.Size = New System.Drawing.Size(660, 17)
        Me.TxtTaskInfo.Spring = True
        Me.TxtTaskInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtUser
        '
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.Size = New System.Drawing.Size(40, 17)
        Me.TxtUser.Text = "guest"
        '
        'Txt_LoginTime
        '
        Me.Txt_LoginTime.Name = "Txt_LoginTime"
        Me.Txt_LoginTime.Size = New System.Drawing.Size(15, 17)
        Me.Txt_LoginTime.Text = "0"
        Me.Txt_LoginTime.ToolTipText = "用户有效期限"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件FToolStripMenuItem, Me.项目PToolStripMenuItem, Me.任务TToolStripMenuItem, Me.ToolStripMenuItem9, Me.视图VToolStripMenuItem, Me.ToolStripMenuItem6, Me.帮助HToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(762, 25)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '文件FToolStripMenuItem
        '
        Me.文件FToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem5, Me.ToolStripMenuItem13, Me.ToolStripMenuItem1, Me.ToolStripMenuItem_1, Me.ToolStripMenuItem_2, Me.ToolStripSeparator5, Me.菜单_隐藏界面, Me.ToolStripMenuItem2, Me.菜单_退出})
        Me.文件FToolStripMenuItem.Name = "文件FToolStripMenuItem"
        Me.文件FToolStripMenuItem.Size = New System.Drawing.Size(58, 21)
        Me.文件FToolStripMenuItem.Text = "文件(&F)"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = My.Resources.Resources.login
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem8.Text = "注册新用户(&R)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.Resources.login
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem5.Text = "用户登录(&L)..."
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Image = My.Resources.Resources.edu_languages
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem13.Text = "修改用户资料(&U)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(162, 6)
        Me.ToolStripMenuItem1.Visible = False
        '
        'ToolStripMenuItem_1
        '
        Me.ToolStripMenuItem_1.Enabled = False
        Me.ToolStripMenuItem_1.Image = My.Resources.Resources.redo
        Me.ToolStripMenuItem_1.Name = "新建项目NToolStripMenuItem"
        Me.ToolStripMenuItem_1.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem_1.Text = "导入任务(&I)"
        '
        'ToolStripMenuItem_2
        '
        Me.ToolStripMenuItem_2.Enabled = False
        Me.ToolStripMenuItem_2.Image = My.Resources.Resources.undo
        Me.ToolStripMenuItem_2.Name = "删除项目DToolStripMenuItem"
        Me.ToolStripMenuItem_2.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem_2.Text = "导出任务(&O)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(162, 6)
        '
        '菜单_隐藏界面
        '
        Me.菜单_隐藏界面.Image = My.Resources.Resources.folder_inbox
        Me.菜单_隐藏界面.Name = "菜单_隐藏界面"
        Me.菜单_隐藏界面.Size = New System.Drawing.Size(165, 22)
        Me.菜单_隐藏界面.Text = "隐藏界面(&H)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(162, 6)
        '
        '菜单_退出
        '
        Me.菜单_退出.Image = My.Resources.Resources._exit
        Me.菜单_退出.Name = "菜单_退出"
        Me.菜单_退出.Size = New System.Drawing.Size(165, 22)
        Me.菜单_退出.Text = "退 出(&X)..."
        '
        '项目PToolStripMenuItem
        '
        Me.项目PToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.菜单_添加项目, Me.菜单_项目重命名, Me.菜单_删除项目})
        Me.项目PToolStripMenuItem.Name = "项目PToolStripMenuItem"
        Me.项目PToolStripMenuItem.Size = New System.Drawing.Size(60, 21)
        Me.项目PToolStripMenuItem.Text = "分类(&C)"
        '
        '菜单_添加项目
        '
        Me.菜单_添加项目.Image = My.Resources.Resources.folder_new
        Me.菜单_添加项目.Name = "菜单_添加项目"
        Me.菜单_添加项目.Size = New System.Drawing.Size(141, 22)
        Me.菜单_添加项目.Text = "添加分类(&A)"
        '
        '菜单_项目重命名
        '
        Me.菜单_项目重命名.Image = My.Resources.Resources.folder_games
        Me.菜单_项目重命名.Name = "菜单_项目重命名"
        Me.菜单_项目重命名.Size = New System.Drawing.Size(141, 22)
        Me.菜单_项目重命名.Text = "修改分类(&R)"
        '
        '菜单_删除项目
        '
        Me.菜单_删除项目.Image = My.Resources.Resources.cancel
        Me.菜单_删除项目.Name = "菜单_删除项目"
        Me.菜单_删除项目.Size = New System.Drawing.Size(141, 22)
        Me.菜单_删除项目.Text = "删除分类(&D)"
        '
        '任务TToolStripMenuItem
        '
        Me.任务TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator_0, Me.菜单_修改任务, Me.菜单_删除任务, Me.ToolStripSeparator2, Me.ToolStripMenuItem_38, Me.导出任务OToolStripMenuItem, Me.ToolStripMenuItem18, Me.加入任务定时器AToolStripMenuItem})
        Me.任务TToolStripMenuItem.Name = "任务TToolStripMenuItem"
        Me.任务TToolStripMenuItem.Size = New System.Drawing.Size(56, 21)
        Me.任务TToolStripMenuItem.Text = "任务(&I)"
        '
        'ToolStripSeparator_0
        '
        Me.ToolStripSeparator_0.Name = "菜单_新建任务"
        Me.ToolStripSeparator_0.Size = New System.Drawing.Size(173, 6)
        '
        '菜单_修改任务
        '
        Me.菜单_修改任务.Image = My.Resources.Resources.ico_edit
        Me.菜单_修改任务.Name = "菜单_修改任务"
        Me.菜单_修改任务.Size = New System.Drawing.Size(176, 22)
        Me.菜单_修改任务.Text = "修改任务(&E)..."
        '
        '菜单_删除任务
        '
        Me.菜单_删除任务.Image = My.Resources.Resources.cancel
        Me.菜单_删除任务.Name = "菜单_删除任务"
        Me.菜单_删除任务.Size = New System.Drawing.Size(176, 22)
        Me.菜单_删除任务.Text = "删除任务(&D)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(173, 6)
        '
        'ToolStripMenuItem_38
        '
        Me.ToolStripMenuItem_38.Image = My.Resources.Resources.redo
        Me.ToolStripMenuItem_38.Name = "复制任务CToolStripMenuItem"
        Me.ToolStripMenuItem_38.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem_38.Text = "导入任务(&I)"
        Me.ToolStripMenuItem_38.Visible = False
        '
        '导出任务OToolStripMenuItem
        '
        Me.导出任务OToolStripMenuItem.Image = My.Resources.Resources.undo
        Me.导出任务OToolStripMenuItem.Name = "导出任务OToolStripMenuItem"
        Me.导出任务OToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.导出任务OToolStripMenuItem.Text = "导出任务(&O)"
        Me.导出任务OToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(173, 6)
        '
        '加入任务定时器AToolStripMenuItem
        '
        Me.加入任务定时器AToolStripMenuItem.Image = My.Resources.Resources.move_f
        Me.加入任务定时器AToolStripMenuItem.Name = "加入任务定时器AToolStripMenuItem"
        Me.加入任务定时器AToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.加入任务定时器AToolStripMenuItem.Text = "加入任务定时器(&A)"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.开始采集GToolStripMenuItem, Me.暂停采集PToolStripMenuItem, Me.停止采集SToolStripMenuItem})
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(61, 21)
        Me.ToolStripMenuItem9.Text = "采集(&G)"
        '
        '开始采集GToolStripMenuItem
        '
        Me.开始采集GToolStripMenuItem.Image = My.Resources.Resources.player_play
        Me.开始采集GToolStripMenuItem.Name = "开始采集GToolStripMenuItem"
        Me.开始采集GToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.开始采集GToolStripMenuItem.Text = "开始采集(&G)"
        '
        '暂停采集PToolStripMenuItem
        '
        Me.暂停采集PToolStripMenuItem.Image = My.Resources.Resources.player_pause
        Me.暂停采集PToolStripMenuItem.Name = "暂停采集PToolStripMenuItem"
        Me.暂停采集PToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.暂停采集PToolStripMenuItem.Text = "暂停采集(&P)"
        '
        '停止采集SToolStripMenuItem
        '
        Me.停止采集SToolStripMenuItem.Image = My.Resources.Resources.player_stop
        Me.停止采集SToolStripMenuItem.Name = "停止采集SToolStripMenuItem"
        Me.停止采集SToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.停止采集SToolStripMenuItem.Text = "停止采集(&S)"
        '
        '视图VToolStripMenuItem
        '
        Me.视图VToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示工具栏TToolStripMenuItem, Me.显示状态栏ToolStripMenuItem, Me.ToolStripMenuItem3, Me.显示项目列表PToolStripMenuItem, Me.显示任务列表TToolStripMenuItem, Me.显示方案列表LToolStripMenuItem})
        Me.视图VToolStripMenuItem.Name = "视图VToolStripMenuItem"
        Me.视图VToolStripMenuItem.Size = New System.Drawing.Size(60, 21)
        Me.视图VToolStripMenuItem.Text = "视图(&V)"
        '
        '显示工具栏TToolStripMenuItem
        '
        Me.显示工具栏TToolStripMenuItem.Checked = True
        Me.显示工具栏TToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.显示工具栏TToolStripMenuItem.Name = "显示工具栏TToolStripMenuItem"
        Me.显示工具栏TToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.显示工具栏TToolStripMenuItem.Text = "显示工具栏(&T)"
        '
        '显示状态栏ToolStripMenuItem
        '
        Me.显示状态栏ToolStripMenuItem.Checked = True
        Me.显示状态栏ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.显示状态栏ToolStripMenuItem.Name = "显示状态栏ToolStripMenuItem"
        Me.显示状态栏ToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.显示状态栏ToolStripMenuItem.Text = "显示状态栏(&S)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(160, 6)
        '
        '显示项目列表PToolStripMenuItem
        '
        Me.显示项目列表PToolStripMenuItem.Checked = True
        Me.显示项目列表PToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.显示项目列表PToolStripMenuItem.Name = "显示项目列表PToolStripMenuItem"
        Me.显示项目列表PToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.显示项目列表PToolStripMenuItem.Text = "显示左侧列表(&P)"
        '
        '显示任务列表TToolStripMenuItem
        '
        Me.显示任务列表TToolStripMenuItem.Checked = True
        Me.显示任务列表TToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.显示任务列表TToolStripMenuItem.Name = "显示任务列表TToolStripMenuItem"
        Me.显示任务列表TToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.显示任务列表TToolStripMenuItem.Text = "显示任务列表(&T)"
        '
        '显示方案列表LToolStripMenuItem
        '
        Me.显示方案列表LToolStripMenuItem.Name = "显示方案列表LToolStripMenuItem"
        Me.显示方案列表LToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.显示方案列表LToolStripMenuItem.Text = "显示方案列表(&L)"
        Me.显示方案列表LToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripSeparator11, Me.ToolStripMenuItem16, Me.ToolStripSeparator9, Me.ToolStripMenuItem15, Me.ToolStripSeparator13, Me.正则表达式测试软件RToolStripMenuItem, Me.ToolStripSeparator3, Me.任务定时器ToolStripMenuItem, Me.ToolStripSeparator14, Me.菜单_记事本})
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(59, 21)
        Me.ToolStripMenuItem6.Text = "工具(&T)"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = My.Resources.Resources.wizard
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem7.Text = "系统选项(&I)"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(206, 6)
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = My.Resources.Resources.kcontrol
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem16.Text = "任务文件升级器(&U)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(206, 6)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Image = My.Resources.Resources.xmag
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem15.Text = "网页源码采集器(&G)"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(206, 6)
        '
        '正则表达式测试软件RToolStripMenuItem
        '
        Me.正则表达式测试软件RToolStripMenuItem.Image = My.Resources.Resources.application_xp_terminal
        Me.正则表达式测试软件RToolStripMenuItem.Name = "正则表达式测试软件RToolStripMenuItem"
        Me.正则表达式测试软件RToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.正则表达式测试软件RToolStripMenuItem.Text = "正则表达式测试软件(&R)..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(206, 6)
        '
        '任务定时器ToolStripMenuItem
        '
        Me.任务定时器ToolStripMenuItem.Name = "任务定时器ToolStripMenuItem"
        Me.任务定时器ToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.任务定时器ToolStripMenuItem.Text = "任务定时器(&T)"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(206, 6)
        '
        '菜单_记事本
        '
        Me.菜单_记事本.Image = My.Resources.Resources.kate
        Me.菜单_记事本.Name = "菜单_记事本"
        Me.菜单_记事本.Size = New System.Drawing.Size(209, 22)
        Me.菜单_记事本.Text = "备忘记事本(&T)..."
        '
        '帮助HToolStripMenuItem
        '
        Me.帮助HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.菜单_在线帮助, Me.菜单_意见反馈, Me.ToolStripMenuItem14, Me.菜单_下载最新版, Me.ToolStripMenuItem4, Me.SoftReg_RToolStripMenuItem, Me.菜单_关于软件})
        Me.帮助HToolStripMenuItem.Name = "帮助HToolStripMenuItem"
        Me.帮助HToolStripMenuItem.Size = New System.Drawing.Size(61, 21)
        Me.帮助HToolStripMenuItem.Text = "帮助(&H)"
        '
        '菜单_在线帮助
        '
        Me.菜单_在线帮助.Image = My.Resources.Resources.help1
        Me.菜单_在线帮助.Name = "菜单_在线帮助"
        Me.菜单_在线帮助.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.菜单_在线帮助.Size = New System.Drawing.Size(165, 22)
        Me.菜单_在线帮助.Text = "在线帮助(&H)"
        '
        '菜单_意见反馈
        '
        Me.菜单_意见反馈.Image = My.Resources.Resources.ico_edit
        Me.菜单_意见反馈.Name = "菜单_意见反馈"
        Me.菜单_意见反馈.Size = New System.Drawing.Size(165, 22)
        Me.菜单_意见反馈.Text = "意见反馈(&F)..."
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = My.Resources.Resources.bottom
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem14.Text = "采集方案下载(&D)"
        Me.ToolStripMenuItem14.Visible = False
        '
        '菜单_下载最新版
        '
        Me.菜单_下载最新版.Image = My.Resources.Resources.www
        Me.菜单_下载最新版.Name = "菜单_下载最新版"
        Me.菜单_下载最新版.Size = New System.Drawing.Size(165, 22)
        Me.菜单_下载最新版.Text = "检查更新(&U)"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(162, 6)
        '
        'SoftReg_RToolStripMenuItem
        '
        Me.SoftReg_RToolStripMenuItem.Image = My.Resources.Resources.kgpg_key2
        Me.SoftReg_RToolStripMenuItem.Name = "SoftReg_RToolStripMenuItem"
        Me.SoftReg_RToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.SoftReg_RToolStripMenuItem.Text = "软件注册(&R)"
        '
        '菜单_关于软件
        '
        Me.菜单_关于软件.Image = My.Resources.Resources.kopete
        Me.菜单_关于软件.Name = "菜单_关于软件"
        Me.菜单_关于软件.Size = New System.Drawing.Size(165, 22)
        Me.菜单_关于软件.Text = "关于软件(&A)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新建任务, Me.ToolStripSeparator1, Me.开始, Me.暂停, Me.停止, Me.ToolStripSeparator8, Me.选项, Me.工具_备忘, Me.ToolStripSeparator10, Me.ToolStripButton9, Me.ToolStripSeparator12, Me.ToolStripButton10, Me.SoftReg_ToolStripButton13, Me.Tool关闭})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(762, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "工具栏"
        '
        '新建任务
        '
        Me.新建任务.Image = My.Resources.Resources.icon_new
        Me.新建任务.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.新建任务.Name = "新建任务"
        Me.新建任务.Size = New System.Drawing.Size(52, 22)
        Me.新建任务.Text = "新建"
        Me.新建任务.ToolTipText = "新建一个任务"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        '开始
        '
        Me.开始.Image = My.Resources.Resources.player_play
        Me.开始.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.开始.Name = "开始"
        Me.开始.Size = New System.Drawing.Size(52, 22)
        Me.开始.Text = "开始"
        '
        '暂停
        '
        Me.暂停.Image = My.Resources.Resources.player_pause
        Me.暂停.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.暂停.Name = "暂停"
        Me.暂停.Size = New System.Drawing.Size(52, 22)
        Me.暂停.Text = "暂停"
        '
        '停止
        '
        Me.停止.Image = My.Resources.Resources.player_stop
        Me.停止.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.停止.Name = "停止"
        Me.停止.Size = New System.Drawing.Size(52, 22)
        Me.停止.Text = "停止"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        '选项
        '
        Me.选项.Image = My.Resources.Resources.wizard
        Me.选项.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.选项.Name = "选项"
        Me.选项.Size = New System.Drawing.Size(52, 22)
        Me.选项.Text = "选项"
        '
        '工具_备忘
        '
        Me.工具_备忘.Image = My.Resources.Resources.kate
        Me.工具_备忘.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.工具_备忘.Name = "工具_备忘"
        Me.工具_备忘.Size = New System.Drawing.Size(52, 22)
        Me.工具_备忘.Text = "备忘"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = My.Resources.Resources.www
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton9.Text = "更新"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Image = My.Resources.Resources.folder_inbox
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton10.Text = "隐藏"
        '
        'SoftReg_ToolStripButton13
        '
        Me.SoftReg_ToolStripButton13.Image = My.Resources.Resources.kgpg_key2
        Me.SoftReg_ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SoftReg_ToolStripButton13.Name = "SoftReg_ToolStripButton13"
        Me.SoftReg_ToolStripButton13.Size = New System.Drawing.Size(52, 22)
        Me.SoftReg_ToolStripButton13.Text = "注册"
        Me.SoftReg_ToolStripButton13.ToolTipText = "软件登记注册"
        '
        'Tool关闭
        '
        Me.Tool关闭.Image = My.Resources.Resources._exit
        Me.Tool关闭.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool关闭.Name = "Tool关闭"
        Me.Tool关闭.Size = New System.Drawing.Size(52, 22)
        Me.Tool关闭.Text = "关闭"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 50)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(762, 442)
        Me.SplitContainer1.SplitterDistance = 177
        Me.SplitContainer1.TabIndex = 7
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.TreeView)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer3.Size = New System.Drawing.Size(177, 442)
        Me.SplitContainer3.SplitterDistance = 230
        Me.SplitContainer3.TabIndex = 1
        '
        'TreeView
        '
        Me.TreeView.ContextMenuStrip = Me.CMS_TreeView
        Me.TreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView.HideSelection = False
        Me.TreeView.ImageIndex = 0
        Me.TreeView.ImageList = Me.img_TreeView
        Me.TreeView.Location = New System.Drawing.Point(0, 0)
        Me.TreeView.Name = "TreeView"
        TreeNode1.Name = "全能采集"
        TreeNode1.Text = "全能采集"
        Me.TreeView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.TreeView.SelectedImageIndex = 0
        Me.TreeView.Size = New System.Drawing.Size(177, 230)
        Me.TreeView.TabIndex = 0
        '
        'CMS_TreeView
        '
        Me.CMS_TreeView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11, Me.ToolStripSeparator4, Me.添加项目AToolStripMenuItem, Me.ToolStripMenuItem10, Me.删除项目DToolStripMenuItem1})
        Me.CMS_TreeView.Name = "CMS_TreeView"
        Me.CMS_TreeView.Size = New System.Drawing.Size(155, 98)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = My.Resources.Resources.icon_new
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem11.Text = "新建任务(&N)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(151, 6)
        '
        '添加项目AToolStripMenuItem
        '
        Me.添加项目AToolStripMenuItem.Image = My.Resources.Resources.folder_new
        Me.添加项目AToolStripMenuItem.Name = "添加项目AToolStripMenuItem"
        Me.添加项目AToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.添加项目AToolStripMenuItem.Text = "添加分类(&A)..."
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = My.Resources.Resources.folder_games
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem10.Text = "修改分类(&E)..."
        '
        '删除项目DToolStripMenuItem1
        '
        Me.删除项目DToolStripMenuItem1.Image = My.Resources.Resources.cancel
        Me.删除项目DToolStripMenuItem1.Name = "删除项目DToolStripMenuItem1"
        Me.删除项目DToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.删除项目DToolStripMenuItem1.Text = "删除分类(&D)"
        '
        'img_TreeView
        '
        Me.img_TreeView.ImageStream = CType(resources.GetObject("img_TreeView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_TreeView.TransparentColor = System.Drawing.Color.Transparent
        Me.img_TreeView.Images.SetKeyName(0, "CLSDFOLD.ICO")
        Me.img_TreeView.Images.SetKeyName(1, "CLSDFOLD.ICO")
        Me.img_TreeView.Images.SetKeyName(2, "OPENFOLD.ICO")
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 25)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(177, 183)
        Me.WebBrowser1.TabIndex = 1
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton11, Me.ToolStripButton12})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(177, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Image = My.Resources.Resources.bottom
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.IsLink = True
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripButton11.Text = "在线采集方案列表"
        Me.ToolStripButton11.ToolTipText = "点击进入在线采集方案下载列表"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = My.Resources.Resources.Bitmap_0
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton12.Text = "关闭采集方案列表"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.ListView_Task)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.TabControl)
        Me.SplitContainer2.Size = New System.Drawing.Size(581, 442)
        Me.SplitContainer2.SplitterDistance = 188
        Me.SplitContainer2.TabIndex = 0
        '
        'ListView_Task
        '
        Me.ListView_Task.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_0, Me.ColumnHeader_1, Me.ColumnHeader_2, Me.ColumnHeader_4, Me.ColumnHeader_3, Me.ColumnHeader_5})
        Me.ListView_Task.ContextMenuStrip = Me.CMS_ListView
        Me.ListView_Task.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_Task.FullRowSelect = True
        Me.ListView_Task.GridLines = True
        Me.ListView_Task.Location = New System.Drawing.Point(0, 0)
        Me.ListView_Task.Name = "ListView_Task"
        Me.ListView_Task.Size = New System.Drawing.Size(581, 188)
        Me.ListView_Task.SmallImageList = Me.Img_ListView
        Me.ListView_Task.TabIndex = 0
        Me.ListView_Task.UseCompatibleStateImageBehavior = False
        Me.ListView_Task.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader_0
        '
        Me.ColumnHeader_0.Text = "任务名称"
        Me.ColumnHeader_0.Width = 199
        '
        'ColumnHeader_1
        '
        Me.ColumnHeader_1.Text = "所属分类"
        Me.ColumnHeader_1.Width = 103
        '
        'ColumnHeader_2
        '
        Me.ColumnHeader_2.Text = "完成数量"
        Me.ColumnHeader_2.Width = 80
        '
        'ColumnHeader_4
        '
        Me.ColumnHeader_4.Text = "获取网页数"
        Me.ColumnHeader_4.Width = 79
        '
        'ColumnHeader_3
        '
        Me.ColumnHeader_3.Text = "用时"
        Me.ColumnHeader_3.Width = 80
        '
        'ColumnHeader_5
        '
        Me.ColumnHeader_5.Text = "备注"
        Me.ColumnHeader_5.Width = 217
        '
        'CMS_ListView
        '
        Me.CMS_ListView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.开始GToolStripMenuItem, Me.暂停PToolStripMenuItem, Me.停止SToolStripMenuItem, Me.ToolStripMenuItem12, Me.新建任务NToolStripMenuItem1, Me.修改任务EToolStripMenuItem1, Me.删除任务DToolStripMenuItem1})
        Me.CMS_ListView.Name = "CMS_ListView"
        Me.CMS_ListView.Size = New System.Drawing.Size(155, 142)
        '
        '开始GToolStripMenuItem
        '
        Me.开始GToolStripMenuItem.Image = My.Resources.Resources.player_play
        Me.开始GToolStripMenuItem.Name = "开始GToolStripMenuItem"
        Me.开始GToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.开始GToolStripMenuItem.Text = "开始(&G)"
        '
        '暂停PToolStripMenuItem
        '
        Me.暂停PToolStripMenuItem.Image = My.Resources.Resources.player_pause
        Me.暂停PToolStripMenuItem.Name = "暂停PToolStripMenuItem"
        Me.暂停PToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.暂停PToolStripMenuItem.Text = "暂停(&P)"
        '
        '停止SToolStripMenuItem
        '
        Me.停止SToolStripMenuItem.Image = My.Resources.Resources.player_stop
        Me.停止SToolStripMenuItem.Name = "停止SToolStripMenuItem"
        Me.停止SToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.停止SToolStripMenuItem.Text = "停止(&S)"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(151, 6)
        '
        '新建任务NToolStripMenuItem1
        '
        Me.新建任务NToolStripMenuItem1.Image = My.Resources.Resources.icon_new
        Me.新建任务NToolStripMenuItem1.Name = "新建任务NToolStripMenuItem1"
        Me.新建任务NToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.新建任务NToolStripMenuItem1.Text = "新建任务(&N)..."
        '
        '修改任务EToolStripMenuItem1
        '
        Me.修改任务EToolStripMenuItem1.Image = My.Resources.Resources.ico_edit
        Me.修改任务EToolStripMenuItem1.Name = "修改任务EToolStripMenuItem1"
        Me.修改任务EToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.修改任务EToolStripMenuItem1.Text = "修改任务(&E)..."
        '
        '删除任务DToolStripMenuItem1
        '
        Me.删除任务DToolStripMenuItem1.Image = My.Resources.Resources.cancel
        Me.删除任务DToolStripMenuItem1.Name = "删除任务DToolStripMenuItem1"
        Me.删除任务DToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.删除任务DToolStripMenuItem1.Text = "删除任务(&D)"
        '
        'Img_ListView
        '
        Me.Img_ListView.ImageStream = CType(resources.GetObject("Img_ListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Img_ListView.TransparentColor = System.Drawing.Color.Transparent
        Me.Img_ListView.Images.SetKeyName(0, "list.png")
        Me.Img_ListView.Images.SetKeyName(1, "运行.png")
        Me.Img_ListView.Images.SetKeyName(2, "等待.png")
        Me.Img_ListView.Images.SetKeyName(3, "完成.png")
        Me.Img_ListView.Images.SetKeyName(4, "删除.png")
        Me.Img_ListView.Images.SetKeyName(5, "任务.png")
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.ContextMenuStrip = Me.CMS_TabPage
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Location = New System.Drawing.Point(2, 2)
        Me.TabControl.Multiline = True
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(579, 248)
        Me.TabControl.TabIndex = 0
        '
        'CMS_TabPage
        '
        Me.CMS_TabPage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.关闭任务ToolStripMenuItem})
        Me.CMS_TabPage.Name = "CMS_TabPage"
        Me.CMS_TabPage.Size = New System.Drawing.Size(149, 26)
        '
        '关闭任务ToolStripMenuItem
        '
        Me.关闭任务ToolStripMenuItem.Image = My.Resources.Resources.tab_remove
        Me.关闭任务ToolStripMenuItem.Name = "关闭任务ToolStripMenuItem"
        Me.关闭任务ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.关闭任务ToolStripMenuItem.Text = "关闭任务区(&C)"
        '
        'TabPage1
        '
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.WebBrowser2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(571, 222)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "起始页"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser2.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(567, 218)
        Me.WebBrowser2.TabIndex = 0
        '
        'Notifyicon
        '
        Me.Notifyicon.ContextMenuStrip = Me.CMS_Notifyicon
        Me.Notifyicon.Icon = CType(resources.GetObject("Notifyicon.Icon"), System.Drawing.Icon)
        Me.Notifyicon.Text = "全能采集软件"
        '
        'CMS_Notifyicon
        '
        Me.CMS_Notifyicon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示程序ToolStripMenuItem, Me.ToolStripSeparator6, Me.隐藏程序ToolStripMenuItem, Me.ToolStripSeparator7, Me.退出XToolStripMenuItem})
        Me.CMS_Notifyicon.Name = "CMS_Notifyicon"
        Me.CMS_Notifyicon.Size = New System.Drawing.Size(155, 82)
        '
        '显示程序ToolStripMenuItem
        '
        Me.显示程序ToolStripMenuItem.Image = My.Resources.Resources.kopete
        Me.显示程序ToolStripMenuItem.Name = "显示程序ToolStripMenuItem"
        Me.显示程序ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.显示程序ToolStripMenuItem.Text = "显示界面(&V)..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(151, 6)
        '
        '隐藏程序ToolStripMenuItem
        '
        Me.隐藏程序ToolStripMenuItem.Image = My.Resources.Resources.folder_inbox
        Me.隐藏程序ToolStripMenuItem.Name = "隐藏程序ToolStripMenuItem"
        Me.隐藏程序ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.隐藏程序ToolStripMenuItem.Text = "隐藏界面(&H)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(151, 6)
        '
        '退出XToolStripMenuItem
        '
        Me.退出XToolStripMenuItem.Image = My.Resources.Resources._exit
        Me.退出XToolStripMenuItem.Name = "退出XToolStripMenuItem"
        Me.退出XToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.退出XToolStripMenuItem.Text = "退 出(&X)..."
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 5000
        '
        'Timer_TaskTime
        '
        Me.Timer_TaskTime.Interval = 1000
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 514)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "深维全能信息采集软件"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        Me.CMS_TreeView.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.CMS_ListView.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.CMS_TabPage.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.CMS_Notifyicon.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 文件FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents ColumnHeader_0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents img_TreeView As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 菜单_退出 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 项目PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 菜单_添加项目 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 菜单_项目重命名 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 菜单_删除项目 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 任务TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 菜单_修改任务 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 菜单_删除任务 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 视图VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 显示工具栏TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 显示状态栏ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 显示项目列表PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 显示任务列表TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 菜单_意见反馈 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 菜单_下载最新版 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 菜单_在线帮助 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 新建任务 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 开始 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 暂停 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 停止 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 菜单_关于软件 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents TreeView As System.Windows.Forms.TreeView
    Public WithEvents Img_ListView As System.Windows.Forms.ImageList
    Friend WithEvents TxtBar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CMS_TreeView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加项目AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除项目DToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS_ListView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 开始GToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 暂停PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 停止SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 新建任务NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改任务EToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除任务DToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Notifyicon As System.Windows.Forms.NotifyIcon
    Friend WithEvents CMS_Notifyicon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 显示程序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 隐藏程序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 菜单_隐藏界面 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 选项 As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents 菜单_记事本 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TabControl As System.Windows.Forms.TabControl
    Public WithEvents ListView_Task As System.Windows.Forms.ListView
    Friend WithEvents CMS_TabPage As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 关闭任务ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tool关闭 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 工具_备忘 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 开始采集GToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 暂停采集PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 停止采集SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 导出任务OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtUser As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Txt_LoginTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TxtTaskInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 显示方案列表LToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 正则表达式测试软件RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SoftReg_ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SoftReg_RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator_0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 加入任务定时器AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 任务定时器ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer_TaskTime As System.Windows.Forms.Timer

End Class
