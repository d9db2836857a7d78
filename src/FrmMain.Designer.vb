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
        Me.ToolStripMenuItem_0 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_32 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator_0 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_38 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_39 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_42 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_35 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_36 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_37 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_40 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_41 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_43 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_33 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.SoftReg_RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_20 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton_0 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton_2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton_3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton_4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton_6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.SoftReg_ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton_5 = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TreeView = New System.Windows.Forms.TreeView
        Me.CMS_TreeView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_21 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_22 = New System.Windows.Forms.ToolStripMenuItem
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
        Me.ToolStripMenuItem_23 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_24 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_25 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_26 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_27 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_28 = New System.Windows.Forms.ToolStripMenuItem
        Me.Img_ListView = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.CMS_TabPage = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_34 = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.Notifyicon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CMS_Notifyicon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_29 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_30 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_31 = New System.Windows.Forms.ToolStripMenuItem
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
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_0, Me.ToolStripMenuItem_4, Me.ToolStripMenuItem_8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem_11, Me.ToolStripMenuItem6, Me.ToolStripMenuItem_16})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(762, 25)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem_0
        '
        Me.ToolStripMenuItem_0.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem5, Me.ToolStripMenuItem13, Me.ToolStripMenuItem1, Me.ToolStripMenuItem_1, Me.ToolStripMenuItem_2, Me.ToolStripSeparator5, Me.ToolStripMenuItem_32, Me.ToolStripMenuItem2, Me.ToolStripMenuItem_3})
        Me.ToolStripMenuItem_0.Name = "文件FToolStripMenuItem"
        Me.ToolStripMenuItem_0.Size = New System.Drawing.Size(58, 21)
        Me.ToolStripMenuItem_0.Text = "文件(&F)"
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
        'ToolStripMenuItem_32
        '
        Me.ToolStripMenuItem_32.Image = My.Resources.Resources.folder_inbox
        Me.ToolStripMenuItem_32.Name = "菜单_隐藏界面"
        Me.ToolStripMenuItem_32.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem_32.Text = "隐藏界面(&H)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(162, 6)
        '
        'ToolStripMenuItem_3
        '
        Me.ToolStripMenuItem_3.Image = My.Resources.Resources._exit
        Me.ToolStripMenuItem_3.Name = "菜单_退出"
        Me.ToolStripMenuItem_3.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem_3.Text = "退 出(&X)..."
        '
        'ToolStripMenuItem_4
        '
        Me.ToolStripMenuItem_4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_5, Me.ToolStripMenuItem_6, Me.ToolStripMenuItem_7})
        Me.ToolStripMenuItem_4.Name = "项目PToolStripMenuItem"
        Me.ToolStripMenuItem_4.Size = New System.Drawing.Size(60, 21)
        Me.ToolStripMenuItem_4.Text = "分类(&C)"
        '
        'ToolStripMenuItem_5
        '
        Me.ToolStripMenuItem_5.Image = My.Resources.Resources.folder_new
        Me.ToolStripMenuItem_5.Name = "菜单_添加项目"
        Me.ToolStripMenuItem_5.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripMenuItem_5.Text = "添加分类(&A)"
        '
        'ToolStripMenuItem_6
        '
        Me.ToolStripMenuItem_6.Image = My.Resources.Resources.folder_games
        Me.ToolStripMenuItem_6.Name = "菜单_项目重命名"
        Me.ToolStripMenuItem_6.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripMenuItem_6.Text = "修改分类(&R)"
        '
        'ToolStripMenuItem_7
        '
        Me.ToolStripMenuItem_7.Image = My.Resources.Resources.cancel
        Me.ToolStripMenuItem_7.Name = "菜单_删除项目"
        Me.ToolStripMenuItem_7.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripMenuItem_7.Text = "删除分类(&D)"
        '
        'ToolStripMenuItem_8
        '
        Me.ToolStripMenuItem_8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator_0, Me.ToolStripMenuItem_9, Me.ToolStripMenuItem_10, Me.ToolStripSeparator2, Me.ToolStripMenuItem_38, Me.ToolStripMenuItem_39, Me.ToolStripMenuItem18, Me.ToolStripMenuItem_42})
        Me.ToolStripMenuItem_8.Name = "任务TToolStripMenuItem"
        Me.ToolStripMenuItem_8.Size = New System.Drawing.Size(56, 21)
        Me.ToolStripMenuItem_8.Text = "任务(&I)"
        '
        'ToolStripSeparator_0
        '
        Me.ToolStripSeparator_0.Name = "菜单_新建任务"
        Me.ToolStripSeparator_0.Size = New System.Drawing.Size(173, 6)
        '
        'ToolStripMenuItem_9
        '
        Me.ToolStripMenuItem_9.Image = My.Resources.Resources.ico_edit
        Me.ToolStripMenuItem_9.Name = "菜单_修改任务"
        Me.ToolStripMenuItem_9.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem_9.Text = "修改任务(&E)..."
        '
        'ToolStripMenuItem_10
        '
        Me.ToolStripMenuItem_10.Image = My.Resources.Resources.cancel
        Me.ToolStripMenuItem_10.Name = "菜单_删除任务"
        Me.ToolStripMenuItem_10.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem_10.Text = "删除任务(&D)"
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
        'ToolStripMenuItem_39
        '
        Me.ToolStripMenuItem_39.Image = My.Resources.Resources.undo
        Me.ToolStripMenuItem_39.Name = "导出任务OToolStripMenuItem"
        Me.ToolStripMenuItem_39.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem_39.Text = "导出任务(&O)"
        Me.ToolStripMenuItem_39.Visible = False
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(173, 6)
        '
        'ToolStripMenuItem_42
        '
        Me.ToolStripMenuItem_42.Image = My.Resources.Resources.move_f
        Me.ToolStripMenuItem_42.Name = "加入任务定时器AToolStripMenuItem"
        Me.ToolStripMenuItem_42.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem_42.Text = "加入任务定时器(&A)"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_35, Me.ToolStripMenuItem_36, Me.ToolStripMenuItem_37})
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(61, 21)
        Me.ToolStripMenuItem9.Text = "采集(&G)"
        '
        'ToolStripMenuItem_35
        '
        Me.ToolStripMenuItem_35.Image = My.Resources.Resources.player_play
        Me.ToolStripMenuItem_35.Name = "开始采集GToolStripMenuItem"
        Me.ToolStripMenuItem_35.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripMenuItem_35.Text = "开始采集(&G)"
        '
        'ToolStripMenuItem_36
        '
        Me.ToolStripMenuItem_36.Image = My.Resources.Resources.player_pause
        Me.ToolStripMenuItem_36.Name = "暂停采集PToolStripMenuItem"
        Me.ToolStripMenuItem_36.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripMenuItem_36.Text = "暂停采集(&P)"
        '
        'ToolStripMenuItem_37
        '
        Me.ToolStripMenuItem_37.Image = My.Resources.Resources.player_stop
        Me.ToolStripMenuItem_37.Name = "停止采集SToolStripMenuItem"
        Me.ToolStripMenuItem_37.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripMenuItem_37.Text = "停止采集(&S)"
        '
        'ToolStripMenuItem_11
        '
        Me.ToolStripMenuItem_11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_12, Me.ToolStripMenuItem_13, Me.ToolStripMenuItem3, Me.ToolStripMenuItem_14, Me.ToolStripMenuItem_15, Me.ToolStripMenuItem_40})
        Me.ToolStripMenuItem_11.Name = "视图VToolStripMenuItem"
        Me.ToolStripMenuItem_11.Size = New System.Drawing.Size(60, 21)
        Me.ToolStripMenuItem_11.Text = "视图(&V)"
        '
        'ToolStripMenuItem_12
        '
        Me.ToolStripMenuItem_12.Checked = True
        Me.ToolStripMenuItem_12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem_12.Name = "显示工具栏TToolStripMenuItem"
        Me.ToolStripMenuItem_12.Size = New System.Drawing.Size(163, 22)
        Me.ToolStripMenuItem_12.Text = "显示工具栏(&T)"
        '
        'ToolStripMenuItem_13
        '
        Me.ToolStripMenuItem_13.Checked = True
        Me.ToolStripMenuItem_13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem_13.Name = "显示状态栏ToolStripMenuItem"
        Me.ToolStripMenuItem_13.Size = New System.Drawing.Size(163, 22)
        Me.ToolStripMenuItem_13.Text = "显示状态栏(&S)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(160, 6)
        '
        'ToolStripMenuItem_14
        '
        Me.ToolStripMenuItem_14.Checked = True
        Me.ToolStripMenuItem_14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem_14.Name = "显示项目列表PToolStripMenuItem"
        Me.ToolStripMenuItem_14.Size = New System.Drawing.Size(163, 22)
        Me.ToolStripMenuItem_14.Text = "显示左侧列表(&P)"
        '
        'ToolStripMenuItem_15
        '
        Me.ToolStripMenuItem_15.Checked = True
        Me.ToolStripMenuItem_15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem_15.Name = "显示任务列表TToolStripMenuItem"
        Me.ToolStripMenuItem_15.Size = New System.Drawing.Size(163, 22)
        Me.ToolStripMenuItem_15.Text = "显示任务列表(&T)"
        '
        'ToolStripMenuItem_40
        '
        Me.ToolStripMenuItem_40.Name = "显示方案列表LToolStripMenuItem"
        Me.ToolStripMenuItem_40.Size = New System.Drawing.Size(163, 22)
        Me.ToolStripMenuItem_40.Text = "显示方案列表(&L)"
        Me.ToolStripMenuItem_40.Visible = False
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripSeparator11, Me.ToolStripMenuItem16, Me.ToolStripSeparator9, Me.ToolStripMenuItem15, Me.ToolStripSeparator13, Me.ToolStripMenuItem_41, Me.ToolStripSeparator3, Me.ToolStripMenuItem_43, Me.ToolStripSeparator14, Me.ToolStripMenuItem_33})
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
        'ToolStripMenuItem_41
        '
        Me.ToolStripMenuItem_41.Image = My.Resources.Resources.application_xp_terminal
        Me.ToolStripMenuItem_41.Name = "正则表达式测试软件RToolStripMenuItem"
        Me.ToolStripMenuItem_41.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem_41.Text = "正则表达式测试软件(&R)..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(206, 6)
        '
        'ToolStripMenuItem_43
        '
        Me.ToolStripMenuItem_43.Name = "任务定时器ToolStripMenuItem"
        Me.ToolStripMenuItem_43.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem_43.Text = "任务定时器(&T)"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(206, 6)
        '
        'ToolStripMenuItem_33
        '
        Me.ToolStripMenuItem_33.Image = My.Resources.Resources.kate
        Me.ToolStripMenuItem_33.Name = "菜单_记事本"
        Me.ToolStripMenuItem_33.Size = New System.Drawing.Size(209, 22)
        Me.ToolStripMenuItem_33.Text = "备忘记事本(&T)..."
        '
        'ToolStripMenuItem_16
        '
        Me.ToolStripMenuItem_16.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_19, Me.ToolStripMenuItem_17, Me.ToolStripMenuItem14, Me.ToolStripMenuItem_18, Me.ToolStripMenuItem4, Me.SoftReg_RToolStripMenuItem, Me.ToolStripMenuItem_20})
        Me.ToolStripMenuItem_16.Name = "帮助HToolStripMenuItem"
        Me.ToolStripMenuItem_16.Size = New System.Drawing.Size(61, 21)
        Me.ToolStripMenuItem_16.Text = "帮助(&H)"
        '
        'ToolStripMenuItem_19
        '
        Me.ToolStripMenuItem_19.Image = My.Resources.Resources.help1
        Me.ToolStripMenuItem_19.Name = "菜单_在线帮助"
        Me.ToolStripMenuItem_19.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ToolStripMenuItem_19.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem_19.Text = "在线帮助(&H)"
        '
        'ToolStripMenuItem_17
        '
        Me.ToolStripMenuItem_17.Image = My.Resources.Resources.ico_edit
        Me.ToolStripMenuItem_17.Name = "菜单_意见反馈"
        Me.ToolStripMenuItem_17.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem_17.Text = "意见反馈(&F)..."
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = My.Resources.Resources.bottom
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem14.Text = "采集方案下载(&D)"
        Me.ToolStripMenuItem14.Visible = False
        '
        'ToolStripMenuItem_18
        '
        Me.ToolStripMenuItem_18.Image = My.Resources.Resources.www
        Me.ToolStripMenuItem_18.Name = "菜单_下载最新版"
        Me.ToolStripMenuItem_18.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem_18.Text = "检查更新(&U)"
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
        'ToolStripMenuItem_20
        '
        Me.ToolStripMenuItem_20.Image = My.Resources.Resources.kopete
        Me.ToolStripMenuItem_20.Name = "菜单_关于软件"
        Me.ToolStripMenuItem_20.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem_20.Text = "关于软件(&A)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_0, Me.ToolStripSeparator1, Me.ToolStripButton_1, Me.ToolStripButton_2, Me.ToolStripButton_3, Me.ToolStripSeparator8, Me.ToolStripButton_4, Me.ToolStripButton_6, Me.ToolStripSeparator10, Me.ToolStripButton9, Me.ToolStripSeparator12, Me.ToolStripButton10, Me.SoftReg_ToolStripButton13, Me.ToolStripButton_5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(762, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "工具栏"
        '
        'ToolStripButton_0
        '
        Me.ToolStripButton_0.Image = My.Resources.Resources.icon_new
        Me.ToolStripButton_0.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_0.Name = "新建任务"
        Me.ToolStripButton_0.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton_0.Text = "新建"
        Me.ToolStripButton_0.ToolTipText = "新建一个任务"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_1
        '
        Me.ToolStripButton_1.Image = My.Resources.Resources.player_play
        Me.ToolStripButton_1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_1.Name = "开始"
        Me.ToolStripButton_1.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton_1.Text = "开始"
        '
        'ToolStripButton_2
        '
        Me.ToolStripButton_2.Image = My.Resources.Resources.player_pause
        Me.ToolStripButton_2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_2.Name = "暂停"
        Me.ToolStripButton_2.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton_2.Text = "暂停"
        '
        'ToolStripButton_3
        '
        Me.ToolStripButton_3.Image = My.Resources.Resources.player_stop
        Me.ToolStripButton_3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_3.Name = "停止"
        Me.ToolStripButton_3.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton_3.Text = "停止"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_4
        '
        Me.ToolStripButton_4.Image = My.Resources.Resources.wizard
        Me.ToolStripButton_4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_4.Name = "选项"
        Me.ToolStripButton_4.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton_4.Text = "选项"
        '
        'ToolStripButton_6
        '
        Me.ToolStripButton_6.Image = My.Resources.Resources.kate
        Me.ToolStripButton_6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_6.Name = "工具_备忘"
        Me.ToolStripButton_6.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton_6.Text = "备忘"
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
        'ToolStripButton_5
        '
        Me.ToolStripButton_5.Image = My.Resources.Resources._exit
        Me.ToolStripButton_5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_5.Name = "Tool关闭"
        Me.ToolStripButton_5.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton_5.Text = "关闭"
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
        Me.CMS_TreeView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11, Me.ToolStripSeparator4, Me.ToolStripMenuItem_21, Me.ToolStripMenuItem10, Me.ToolStripMenuItem_22})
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
        'ToolStripMenuItem_21
        '
        Me.ToolStripMenuItem_21.Image = My.Resources.Resources.folder_new
        Me.ToolStripMenuItem_21.Name = "添加项目AToolStripMenuItem"
        Me.ToolStripMenuItem_21.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_21.Text = "添加分类(&A)..."
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = My.Resources.Resources.folder_games
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem10.Text = "修改分类(&E)..."
        '
        'ToolStripMenuItem_22
        '
        Me.ToolStripMenuItem_22.Image = My.Resources.Resources.cancel
        Me.ToolStripMenuItem_22.Name = "删除项目DToolStripMenuItem1"
        Me.ToolStripMenuItem_22.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_22.Text = "删除分类(&D)"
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
        Me.CMS_ListView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_23, Me.ToolStripMenuItem_24, Me.ToolStripMenuItem_25, Me.ToolStripMenuItem12, Me.ToolStripMenuItem_26, Me.ToolStripMenuItem_27, Me.ToolStripMenuItem_28})
        Me.CMS_ListView.Name = "CMS_ListView"
        Me.CMS_ListView.Size = New System.Drawing.Size(155, 142)
        '
        'ToolStripMenuItem_23
        '
        Me.ToolStripMenuItem_23.Image = My.Resources.Resources.player_play
        Me.ToolStripMenuItem_23.Name = "开始GToolStripMenuItem"
        Me.ToolStripMenuItem_23.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_23.Text = "开始(&G)"
        '
        'ToolStripMenuItem_24
        '
        Me.ToolStripMenuItem_24.Image = My.Resources.Resources.player_pause
        Me.ToolStripMenuItem_24.Name = "暂停PToolStripMenuItem"
        Me.ToolStripMenuItem_24.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_24.Text = "暂停(&P)"
        '
        'ToolStripMenuItem_25
        '
        Me.ToolStripMenuItem_25.Image = My.Resources.Resources.player_stop
        Me.ToolStripMenuItem_25.Name = "停止SToolStripMenuItem"
        Me.ToolStripMenuItem_25.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_25.Text = "停止(&S)"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(151, 6)
        '
        'ToolStripMenuItem_26
        '
        Me.ToolStripMenuItem_26.Image = My.Resources.Resources.icon_new
        Me.ToolStripMenuItem_26.Name = "新建任务NToolStripMenuItem1"
        Me.ToolStripMenuItem_26.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_26.Text = "新建任务(&N)..."
        '
        'ToolStripMenuItem_27
        '
        Me.ToolStripMenuItem_27.Image = My.Resources.Resources.ico_edit
        Me.ToolStripMenuItem_27.Name = "修改任务EToolStripMenuItem1"
        Me.ToolStripMenuItem_27.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_27.Text = "修改任务(&E)..."
        '
        'ToolStripMenuItem_28
        '
        Me.ToolStripMenuItem_28.Image = My.Resources.Resources.cancel
        Me.ToolStripMenuItem_28.Name = "删除任务DToolStripMenuItem1"
        Me.ToolStripMenuItem_28.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_28.Text = "删除任务(&D)"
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
        Me.CMS_TabPage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_34})
        Me.CMS_TabPage.Name = "CMS_TabPage"
        Me.CMS_TabPage.Size = New System.Drawing.Size(149, 26)
        '
        'ToolStripMenuItem_34
        '
        Me.ToolStripMenuItem_34.Image = My.Resources.Resources.tab_remove
        Me.ToolStripMenuItem_34.Name = "关闭任务ToolStripMenuItem"
        Me.ToolStripMenuItem_34.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem_34.Text = "关闭任务区(&C)"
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
        Me.CMS_Notifyicon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_29, Me.ToolStripSeparator6, Me.ToolStripMenuItem_30, Me.ToolStripSeparator7, Me.ToolStripMenuItem_31})
        Me.CMS_Notifyicon.Name = "CMS_Notifyicon"
        Me.CMS_Notifyicon.Size = New System.Drawing.Size(155, 82)
        '
        'ToolStripMenuItem_29
        '
        Me.ToolStripMenuItem_29.Image = My.Resources.Resources.kopete
        Me.ToolStripMenuItem_29.Name = "显示程序ToolStripMenuItem"
        Me.ToolStripMenuItem_29.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_29.Text = "显示界面(&V)..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(151, 6)
        '
        'ToolStripMenuItem_30
        '
        Me.ToolStripMenuItem_30.Image = My.Resources.Resources.folder_inbox
        Me.ToolStripMenuItem_30.Name = "隐藏程序ToolStripMenuItem"
        Me.ToolStripMenuItem_30.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_30.Text = "隐藏界面(&H)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(151, 6)
        '
        'ToolStripMenuItem_31
        '
        Me.ToolStripMenuItem_31.Image = My.Resources.Resources._exit
        Me.ToolStripMenuItem_31.Name = "退出XToolStripMenuItem"
        Me.ToolStripMenuItem_31.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem_31.Text = "退 出(&X)..."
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
    Friend WithEvents ToolStripMenuItem_0 As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents ToolStripMenuItem_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents TreeView As System.Windows.Forms.TreeView
    Public WithEvents Img_ListView As System.Windows.Forms.ImageList
    Friend WithEvents TxtBar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CMS_TreeView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS_ListView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Notifyicon As System.Windows.Forms.NotifyIcon
    Friend WithEvents CMS_Notifyicon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_4 As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripMenuItem_33 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TabControl As System.Windows.Forms.TabControl
    Public WithEvents ListView_Task As System.Windows.Forms.ListView
    Friend WithEvents CMS_TabPage As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton_5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtUser As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Txt_LoginTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TxtTaskInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripMenuItem_40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SoftReg_ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SoftReg_RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator_0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer_TaskTime As System.Windows.Forms.Timer

End Class
