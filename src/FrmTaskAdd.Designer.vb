Partial Class FrmTaskAdd
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TaskName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IndexUrl = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TaskRemark = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TreeView_ItemPath = New System.Windows.Forms.TreeView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.IfGetCharset = New System.Windows.Forms.CheckBox()
        Me.L_SiteCharset = New System.Windows.Forms.Label()
        Me.SiteCharset = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.IfLogin = New System.Windows.Forms.CheckBox()
        Me.SiteLogin = New System.Windows.Forms.Button()
        Me.L_SiteCookies = New System.Windows.Forms.Label()
        Me.SiteCookies = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.L_UrlTemp = New System.Windows.Forms.Label()
        Me.UrlTemp = New System.Windows.Forms.TextBox()
        Me.B_Insert_Var = New System.Windows.Forms.Button()
        Me.L_StartID = New System.Windows.Forms.Label()
        Me.StartID = New System.Windows.Forms.TextBox()
        Me.L_OverID = New System.Windows.Forms.Label()
        Me.OverID = New System.Windows.Forms.TextBox()
        Me.L_UpdateID = New System.Windows.Forms.Label()
        Me.UpdateID = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Lv_PageList = New System.Windows.Forms.ListView()
        Me.起始地址列表 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_0 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_2 = New System.Windows.Forms.ColumnHeader()
        Me.B_PageList_Add = New System.Windows.Forms.Button()
        Me.B_PageList_Edit = New System.Windows.Forms.Button()
        Me.B_PageList_Del = New System.Windows.Forms.Button()
        Me.B_PageList_Clear = New System.Windows.Forms.Button()
        Me.Button_InTxt = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Lv_UrlList = New System.Windows.Forms.ListView()
        Me.层次 = New System.Windows.Forms.ColumnHeader()
        Me.层次名称 = New System.Windows.Forms.ColumnHeader()
        Me.层次类型 = New System.Windows.Forms.ColumnHeader()
        Me.下一层网址标识 = New System.Windows.Forms.ColumnHeader()
        Me.不重复 = New System.Windows.Forms.ColumnHeader()
        Me.正规表达式 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_8 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader_9 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader_10 = New System.Windows.Forms.ColumnHeader()
        Me.B_Lv_UrlList_U = New System.Windows.Forms.Button()
        Me.B_Lv_UrlList_M = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.L_PageName = New System.Windows.Forms.Label()
        Me.PageName = New System.Windows.Forms.ComboBox()
        Me.L_DivType = New System.Windows.Forms.Label()
        Me.PageType = New System.Windows.Forms.RadioButton()
        Me.PageType1 = New System.Windows.Forms.RadioButton()
        Me.L_UrlFlag = New System.Windows.Forms.Label()
        Me.NextPageUrlFlag = New System.Windows.Forms.TextBox()
        Me.IFUrlRepeat = New System.Windows.Forms.CheckBox()
        Me.IfUrlRex = New System.Windows.Forms.CheckBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TabC_Dh_TQ = New System.Windows.Forms.TabControl()
        Me.提取范围 = New System.Windows.Forms.TabPage()
        Me.IfGetBound = New System.Windows.Forms.CheckBox()
        Me.L_GetURL_TDFlag_L = New System.Windows.Forms.Label()
        Me.GetBound_L = New System.Windows.Forms.TextBox()
        Me.L_GetURL_TDFlag_R = New System.Windows.Forms.Label()
        Me.GetBound_R = New System.Windows.Forms.TextBox()
        Me.循环采集 = New System.Windows.Forms.TabPage()
        Me.IfNextPage = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NextPageFlag = New System.Windows.Forms.TextBox()
        Me.NextPage_Button = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NextPageMaxNum = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage_0 = New System.Windows.Forms.TabPage()
        Me.其他设置 = New System.Windows.Forms.TabPage()
        Me.IfGet_Repeat = New System.Windows.Forms.CheckBox()
        Me.Repeat_Flag = New System.Windows.Forms.TextBox()
        Me.TabPage_3 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.FilterCode = New System.Windows.Forms.TextBox()
        Me.网址替换 = New System.Windows.Forms.TabPage()
        Me.UrlReplace = New System.Windows.Forms.Label()
        Me.B_UrlFlag_Add = New System.Windows.Forms.Button()
        Me.B_UrlFlag_Edit = New System.Windows.Forms.Button()
        Me.B_UrlFlag_Del = New System.Windows.Forms.Button()
        Me.B_UrlFlag_Clear = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LV_InfoFlag = New System.Windows.Forms.ListView()
        Me.数据名称 = New System.Windows.Forms.ColumnHeader()
        Me.字段名称 = New System.Windows.Forms.ColumnHeader()
        Me.前标识符 = New System.Windows.Forms.ColumnHeader()
        Me.后标识符 = New System.Windows.Forms.ColumnHeader()
        Me.B_LV_InfoFlag_U = New System.Windows.Forms.Button()
        Me.B_LV_InfoFlag_M = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.L_InfoName = New System.Windows.Forms.Label()
        Me.InfoName = New System.Windows.Forms.ComboBox()
        Me.FieldName_L = New System.Windows.Forms.Label()
        Me.FieldName = New System.Windows.Forms.ComboBox()
        Me.Label_Info_Flag_L = New System.Windows.Forms.Label()
        Me.Info_Flag_L = New System.Windows.Forms.TextBox()
        Me.Label_Info_Flag_R = New System.Windows.Forms.Label()
        Me.Info_Flag_R = New System.Windows.Forms.TextBox()
        Me.IfVer = New System.Windows.Forms.CheckBox()
        Me.IFGUID = New System.Windows.Forms.CheckBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.数据处理 = New System.Windows.Forms.TabPage()
        Me.IfDelHtml = New System.Windows.Forms.CheckBox()
        Me.IfDelPBN = New System.Windows.Forms.CheckBox()
        Me.IFGetAllHtml = New System.Windows.Forms.CheckBox()
        Me.下载选项 = New System.Windows.Forms.TabPage()
        Me.IfDownPic = New System.Windows.Forms.CheckBox()
        Me.IfDownFlash = New System.Windows.Forms.CheckBox()
        Me.IfDownFiles = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DownSavePath = New System.Windows.Forms.TextBox()
        Me.B_Down_B = New System.Windows.Forms.Button()
        Me.IfAutoSubdirectory = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DownMax = New System.Windows.Forms.NumericUpDown()
        Me.结果替换 = New System.Windows.Forms.TabPage()
        Me.TabPage_1 = New System.Windows.Forms.TabPage()
        Me.IfSaveDownPicAdd = New System.Windows.Forms.CheckBox()
        Me.IFSaveVD = New System.Windows.Forms.CheckBox()
        Me.VirtualDirectory = New System.Windows.Forms.TextBox()
        Me.TabPage_5 = New System.Windows.Forms.TabPage()
        Me.InfoNotNull = New System.Windows.Forms.CheckBox()
        Me.IFInfoRepeat = New System.Windows.Forms.CheckBox()
        Me.tabPage_6 = New System.Windows.Forms.TabPage()
        Me.InfoReplace = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.B_InfoFlag_Add = New System.Windows.Forms.Button()
        Me.B_InfoFlag_Edit = New System.Windows.Forms.Button()
        Me.B_InfoFlag_Del = New System.Windows.Forms.Button()
        Me.B_InfoFlag_Clear = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.IfSaveTempData = New System.Windows.Forms.RadioButton()
        Me.IfSaveDataBase = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SaveDateNum = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.L_SaveType1 = New System.Windows.Forms.Label()
        Me.SaveAccess = New System.Windows.Forms.RadioButton()
        Me.SaveSqlServer = New System.Windows.Forms.RadioButton()
        Me.SaveMySql = New System.Windows.Forms.RadioButton()
        Me.SaveOracle = New System.Windows.Forms.RadioButton()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.L_DataSource = New System.Windows.Forms.Label()
        Me.DataSource = New System.Windows.Forms.TextBox()
        Me.Button_DataSet = New System.Windows.Forms.Button()
        Me.L_SaveDataTableName = New System.Windows.Forms.Label()
        Me.SaveDataTableName = New System.Windows.Forms.ComboBox()
        Me.IfSqlSentence = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.IfLoseError = New System.Windows.Forms.CheckBox()
        Me.IfDelTempData = New System.Windows.Forms.CheckBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.IfSaveInfoUrl = New System.Windows.Forms.CheckBox()
        Me.IfSaveInfoHtmlCode = New System.Windows.Forms.CheckBox()
        Me.IfSaveGetTime = New System.Windows.Forms.CheckBox()
        Me.IfSaveEmail = New System.Windows.Forms.CheckBox()
        Me.IfSaveImages = New System.Windows.Forms.CheckBox()
        Me.IfSaveFlash = New System.Windows.Forms.CheckBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ThreeNum = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GetPauseNum = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PauseTimes = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPage_2 = New System.Windows.Forms.TabPage()
        Me.IfWriteTaskLog = New System.Windows.Forms.CheckBox()
        Me.TaskLogSavePath = New System.Windows.Forms.TextBox()
        Me.Button_LogFilePath = New System.Windows.Forms.Button()
        Me.TabPage_4 = New System.Windows.Forms.TabPage()
        Me.IfShowTaskLogList = New System.Windows.Forms.CheckBox()
        Me.IfShowTaskUrlList = New System.Windows.Forms.CheckBox()
        Me.IfShowTaskDownFileList = New System.Windows.Forms.CheckBox()
        Me.Button_0 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button_导入任务 = New System.Windows.Forms.Button()
        Me.Button_Ok = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Iimg_Lv = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.插入11001ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.页码递减变量ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabC_Dh_TQ.SuspendLayout()
        Me.提取范围.SuspendLayout()
        Me.循环采集.SuspendLayout()
        Me.TabPage_0.SuspendLayout()
        Me.其他设置.SuspendLayout()
        Me.TabPage_3.SuspendLayout()
        Me.网址替换.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.数据处理.SuspendLayout()
        Me.下载选项.SuspendLayout()
        Me.结果替换.SuspendLayout()
        Me.TabPage_1.SuspendLayout()
        Me.TabPage_5.SuspendLayout()
        Me.tabPage_6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage_2.SuspendLayout()
        Me.TabPage_4.SuspendLayout()
        CType(Me.UpdateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NextPageMaxNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DownMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveDateNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThreeNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPauseNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PauseTimes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Iimg_Lv
        '
        Me.Iimg_Lv.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.Iimg_Lv.ImageSize = New System.Drawing.Size(16, 16)
        Me.Iimg_Lv.TransparentColor = System.Drawing.Color.Transparent
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_0, Me.ToolStripMenuItem_1, Me.插入11001ToolStripMenuItem, Me.页码递减变量ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 92)
        '
        'ToolStripMenuItem_0
        '
        Me.ToolStripMenuItem_0.Name = "ToolStripMenuItem_0"
        Me.ToolStripMenuItem_0.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem_0.Text = "插入页码变量"
        '
        'ToolStripMenuItem_1
        '
        Me.ToolStripMenuItem_1.Name = "ToolStripMenuItem_1"
        Me.ToolStripMenuItem_1.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem_1.Text = "页码递增变量"
        '
        '插入11001ToolStripMenuItem
        '
        Me.插入11001ToolStripMenuItem.Name = "插入11001ToolStripMenuItem"
        Me.插入11001ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.插入11001ToolStripMenuItem.Text = "插入1,10,01"
        '
        '页码递减变量ToolStripMenuItem
        '
        Me.页码递减变量ToolStripMenuItem.Name = "页码递减变量ToolStripMenuItem"
        Me.页码递减变量ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.页码递减变量ToolStripMenuItem.Text = "页码递减变量"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "任务文件|*.xml"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage_2)
        Me.TabControl1.Controls.Add(Me.TabPage_4)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(744, 498)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TaskName)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.IndexUrl)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TaskRemark)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TreeView_ItemPath)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本信息"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "任务名称:"
        '
        'TaskName
        '
        Me.TaskName.Location = New System.Drawing.Point(84, 14)
        Me.TaskName.Name = "TaskName"
        Me.TaskName.Size = New System.Drawing.Size(300, 21)
        Me.TaskName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "起始网址:"
        '
        'IndexUrl
        '
        Me.IndexUrl.Location = New System.Drawing.Point(84, 44)
        Me.IndexUrl.Name = "IndexUrl"
        Me.IndexUrl.Size = New System.Drawing.Size(630, 21)
        Me.IndexUrl.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "任务备注:"
        '
        'TaskRemark
        '
        Me.TaskRemark.Location = New System.Drawing.Point(84, 74)
        Me.TaskRemark.Multiline = True
        Me.TaskRemark.Name = "TaskRemark"
        Me.TaskRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TaskRemark.Size = New System.Drawing.Size(300, 200)
        Me.TaskRemark.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(404, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "任务分类:"
        '
        'TreeView_ItemPath
        '
        Me.TreeView_ItemPath.HideSelection = False
        Me.TreeView_ItemPath.Location = New System.Drawing.Point(404, 96)
        Me.TreeView_ItemPath.Name = "TreeView_ItemPath"
        Me.TreeView_ItemPath.Size = New System.Drawing.Size(310, 340)
        Me.TreeView_ItemPath.TabIndex = 7
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "网页设置"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.IfGetCharset)
        Me.GroupBox2.Controls.Add(Me.L_SiteCharset)
        Me.GroupBox2.Controls.Add(Me.SiteCharset)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(716, 62)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Text = "网页编码"
        '
        'IfGetCharset
        '
        Me.IfGetCharset.AutoSize = True
        Me.IfGetCharset.Checked = True
        Me.IfGetCharset.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IfGetCharset.Location = New System.Drawing.Point(16, 28)
        Me.IfGetCharset.Name = "IfGetCharset"
        Me.IfGetCharset.Size = New System.Drawing.Size(118, 16)
        Me.IfGetCharset.TabIndex = 0
        Me.IfGetCharset.Text = "自动识别网页编码"
        '
        'L_SiteCharset
        '
        Me.L_SiteCharset.AutoSize = True
        Me.L_SiteCharset.Enabled = False
        Me.L_SiteCharset.Location = New System.Drawing.Point(200, 30)
        Me.L_SiteCharset.Name = "L_SiteCharset"
        Me.L_SiteCharset.TabIndex = 1
        Me.L_SiteCharset.Text = "网页编码:"
        '
        'SiteCharset
        '
        Me.SiteCharset.Enabled = False
        Me.SiteCharset.Items.AddRange(New Object() {"Default", "GB2312", "GBK", "UTF-8", "Big5"})
        Me.SiteCharset.Location = New System.Drawing.Point(268, 26)
        Me.SiteCharset.Name = "SiteCharset"
        Me.SiteCharset.Size = New System.Drawing.Size(140, 20)
        Me.SiteCharset.TabIndex = 2
        Me.SiteCharset.Text = "Default"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.IfLogin)
        Me.GroupBox1.Controls.Add(Me.SiteLogin)
        Me.GroupBox1.Controls.Add(Me.L_SiteCookies)
        Me.GroupBox1.Controls.Add(Me.SiteCookies)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 82)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(716, 170)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.Text = "网站登录"
        '
        'IfLogin
        '
        Me.IfLogin.AutoSize = True
        Me.IfLogin.Location = New System.Drawing.Point(16, 26)
        Me.IfLogin.Name = "IfLogin"
        Me.IfLogin.Size = New System.Drawing.Size(130, 16)
        Me.IfLogin.TabIndex = 0
        Me.IfLogin.Text = "采集前需要登录网站"
        '
        'SiteLogin
        '
        Me.SiteLogin.Enabled = False
        Me.SiteLogin.Location = New System.Drawing.Point(200, 21)
        Me.SiteLogin.Name = "SiteLogin"
        Me.SiteLogin.Size = New System.Drawing.Size(130, 23)
        Me.SiteLogin.TabIndex = 1
        Me.SiteLogin.Text = "登录并获取Cookies"
        '
        'L_SiteCookies
        '
        Me.L_SiteCookies.AutoSize = True
        Me.L_SiteCookies.Enabled = False
        Me.L_SiteCookies.Location = New System.Drawing.Point(16, 58)
        Me.L_SiteCookies.Name = "L_SiteCookies"
        Me.L_SiteCookies.TabIndex = 2
        Me.L_SiteCookies.Text = "Cookies:"
        '
        'SiteCookies
        '
        Me.SiteCookies.Enabled = False
        Me.SiteCookies.Location = New System.Drawing.Point(16, 76)
        Me.SiteCookies.Multiline = True
        Me.SiteCookies.Name = "SiteCookies"
        Me.SiteCookies.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SiteCookies.Size = New System.Drawing.Size(684, 80)
        Me.SiteCookies.TabIndex = 3
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "起始地址"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.L_UrlTemp)
        Me.GroupBox8.Controls.Add(Me.UrlTemp)
        Me.GroupBox8.Controls.Add(Me.B_Insert_Var)
        Me.GroupBox8.Controls.Add(Me.L_StartID)
        Me.GroupBox8.Controls.Add(Me.StartID)
        Me.GroupBox8.Controls.Add(Me.L_OverID)
        Me.GroupBox8.Controls.Add(Me.OverID)
        Me.GroupBox8.Controls.Add(Me.L_UpdateID)
        Me.GroupBox8.Controls.Add(Me.UpdateID)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Location = New System.Drawing.Point(10, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(716, 112)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.Text = "地址设置"
        '
        'L_UrlTemp
        '
        Me.L_UrlTemp.AutoSize = True
        Me.L_UrlTemp.Location = New System.Drawing.Point(12, 24)
        Me.L_UrlTemp.Name = "L_UrlTemp"
        Me.L_UrlTemp.TabIndex = 0
        Me.L_UrlTemp.Text = "地址模板:"
        '
        'UrlTemp
        '
        Me.UrlTemp.Location = New System.Drawing.Point(80, 20)
        Me.UrlTemp.Name = "UrlTemp"
        Me.UrlTemp.Size = New System.Drawing.Size(520, 21)
        Me.UrlTemp.TabIndex = 1
        '
        'B_Insert_Var
        '
        Me.B_Insert_Var.Location = New System.Drawing.Point(610, 18)
        Me.B_Insert_Var.Name = "B_Insert_Var"
        Me.B_Insert_Var.Size = New System.Drawing.Size(92, 23)
        Me.B_Insert_Var.TabIndex = 2
        Me.B_Insert_Var.Text = "插入{page}"
        '
        'L_StartID
        '
        Me.L_StartID.AutoSize = True
        Me.L_StartID.Location = New System.Drawing.Point(12, 55)
        Me.L_StartID.Name = "L_StartID"
        Me.L_StartID.TabIndex = 3
        Me.L_StartID.Text = "起始页码:"
        '
        'StartID
        '
        Me.StartID.Location = New System.Drawing.Point(80, 51)
        Me.StartID.Name = "StartID"
        Me.StartID.Size = New System.Drawing.Size(80, 21)
        Me.StartID.TabIndex = 4
        '
        'L_OverID
        '
        Me.L_OverID.AutoSize = True
        Me.L_OverID.Location = New System.Drawing.Point(180, 55)
        Me.L_OverID.Name = "L_OverID"
        Me.L_OverID.TabIndex = 5
        Me.L_OverID.Text = "结束页码:"
        '
        'OverID
        '
        Me.OverID.Location = New System.Drawing.Point(248, 51)
        Me.OverID.Name = "OverID"
        Me.OverID.Size = New System.Drawing.Size(80, 21)
        Me.OverID.TabIndex = 6
        '
        'L_UpdateID
        '
        Me.L_UpdateID.AutoSize = True
        Me.L_UpdateID.Location = New System.Drawing.Point(350, 55)
        Me.L_UpdateID.Name = "L_UpdateID"
        Me.L_UpdateID.TabIndex = 7
        Me.L_UpdateID.Text = "步长:"
        '
        'UpdateID
        '
        Me.UpdateID.Location = New System.Drawing.Point(390, 51)
        Me.UpdateID.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.UpdateID.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpdateID.Name = "UpdateID"
        Me.UpdateID.Size = New System.Drawing.Size(60, 21)
        Me.UpdateID.TabIndex = 8
        Me.UpdateID.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "用{page}表示页码；页码留空时模板就是一个地址。导入的文本每行一条：模板{/}起始{/}结束{/}步长"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Lv_PageList)
        Me.GroupBox3.Controls.Add(Me.B_PageList_Add)
        Me.GroupBox3.Controls.Add(Me.B_PageList_Edit)
        Me.GroupBox3.Controls.Add(Me.B_PageList_Del)
        Me.GroupBox3.Controls.Add(Me.B_PageList_Clear)
        Me.GroupBox3.Controls.Add(Me.Button_InTxt)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 124)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(716, 340)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.Text = "起始地址列表"
        '
        'Lv_PageList
        '
        Me.Lv_PageList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.起始地址列表, Me.ColumnHeader_0, Me.ColumnHeader_1, Me.ColumnHeader_2})
        Me.Lv_PageList.FullRowSelect = True
        Me.Lv_PageList.GridLines = True
        Me.Lv_PageList.HideSelection = False
        Me.Lv_PageList.Location = New System.Drawing.Point(10, 20)
        Me.Lv_PageList.MultiSelect = False
        Me.Lv_PageList.Name = "Lv_PageList"
        Me.Lv_PageList.Size = New System.Drawing.Size(590, 308)
        Me.Lv_PageList.SmallImageList = Me.ImageList1
        Me.Lv_PageList.TabIndex = 0
        Me.Lv_PageList.UseCompatibleStateImageBehavior = False
        Me.Lv_PageList.View = System.Windows.Forms.View.Details
        '
        '起始地址列表
        '
        Me.起始地址列表.Text = "起始地址列表"
        Me.起始地址列表.Width = 360
        '
        'ColumnHeader_0
        '
        Me.ColumnHeader_0.Text = "起始页"
        Me.ColumnHeader_0.Width = 70
        '
        'ColumnHeader_1
        '
        Me.ColumnHeader_1.Text = "结束页"
        Me.ColumnHeader_1.Width = 70
        '
        'ColumnHeader_2
        '
        Me.ColumnHeader_2.Text = "步长"
        Me.ColumnHeader_2.Width = 60
        '
        'B_PageList_Add
        '
        Me.B_PageList_Add.Location = New System.Drawing.Point(612, 20)
        Me.B_PageList_Add.Name = "B_PageList_Add"
        Me.B_PageList_Add.Size = New System.Drawing.Size(92, 23)
        Me.B_PageList_Add.TabIndex = 1
        Me.B_PageList_Add.Text = "添加"
        '
        'B_PageList_Edit
        '
        Me.B_PageList_Edit.Location = New System.Drawing.Point(612, 52)
        Me.B_PageList_Edit.Name = "B_PageList_Edit"
        Me.B_PageList_Edit.Size = New System.Drawing.Size(92, 23)
        Me.B_PageList_Edit.TabIndex = 2
        Me.B_PageList_Edit.Text = "修改"
        '
        'B_PageList_Del
        '
        Me.B_PageList_Del.Location = New System.Drawing.Point(612, 84)
        Me.B_PageList_Del.Name = "B_PageList_Del"
        Me.B_PageList_Del.Size = New System.Drawing.Size(92, 23)
        Me.B_PageList_Del.TabIndex = 3
        Me.B_PageList_Del.Text = "删除"
        '
        'B_PageList_Clear
        '
        Me.B_PageList_Clear.Location = New System.Drawing.Point(612, 116)
        Me.B_PageList_Clear.Name = "B_PageList_Clear"
        Me.B_PageList_Clear.Size = New System.Drawing.Size(92, 23)
        Me.B_PageList_Clear.TabIndex = 4
        Me.B_PageList_Clear.Text = "清空"
        '
        'Button_InTxt
        '
        Me.Button_InTxt.Location = New System.Drawing.Point(612, 160)
        Me.Button_InTxt.Name = "Button_InTxt"
        Me.Button_InTxt.Size = New System.Drawing.Size(92, 23)
        Me.Button_InTxt.TabIndex = 5
        Me.Button_InTxt.Text = "从文本导入"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox13)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "网址规则"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Lv_UrlList)
        Me.GroupBox4.Controls.Add(Me.B_Lv_UrlList_U)
        Me.GroupBox4.Controls.Add(Me.B_Lv_UrlList_M)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(716, 160)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.Text = "网址层次"
        '
        'Lv_UrlList
        '
        Me.Lv_UrlList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.层次, Me.层次名称, Me.层次类型, Me.下一层网址标识, Me.不重复, Me.正规表达式, Me.ColumnHeader_3, Me.ColumnHeader_4, Me.ColumnHeader_5, Me.ColumnHeader_6, Me.ColumnHeader_7, Me.ColumnHeader_8, Me.columnHeader_9, Me.columnHeader_10})
        Me.Lv_UrlList.FullRowSelect = True
        Me.Lv_UrlList.GridLines = True
        Me.Lv_UrlList.HideSelection = False
        Me.Lv_UrlList.Location = New System.Drawing.Point(10, 20)
        Me.Lv_UrlList.MultiSelect = False
        Me.Lv_UrlList.Name = "Lv_UrlList"
        Me.Lv_UrlList.Size = New System.Drawing.Size(600, 130)
        Me.Lv_UrlList.SmallImageList = Me.Iimg_Lv
        Me.Lv_UrlList.TabIndex = 0
        Me.Lv_UrlList.UseCompatibleStateImageBehavior = False
        Me.Lv_UrlList.View = System.Windows.Forms.View.Details
        Me.Lv_UrlList.Columns.Add("最多页数", 60)
        Me.Lv_UrlList.Columns.Add("过滤代码", 80)
        '
        '层次
        '
        Me.层次.Text = "层次"
        Me.层次.Width = 40
        '
        '层次名称
        '
        Me.层次名称.Text = "层次名称"
        Me.层次名称.Width = 80
        '
        '层次类型
        '
        Me.层次类型.Text = "层次类型"
        Me.层次类型.Width = 70
        '
        '下一层网址标识
        '
        Me.下一层网址标识.Text = "下一层网址标识"
        Me.下一层网址标识.Width = 150
        '
        '不重复
        '
        Me.不重复.Text = "不重复"
        Me.不重复.Width = 50
        '
        '正规表达式
        '
        Me.正规表达式.Text = "正规表达式"
        Me.正规表达式.Width = 70
        '
        'ColumnHeader_3
        '
        Me.ColumnHeader_3.Text = "限定范围"
        Me.ColumnHeader_3.Width = 60
        '
        'ColumnHeader_4
        '
        Me.ColumnHeader_4.Text = "范围开始"
        Me.ColumnHeader_4.Width = 80
        '
        'ColumnHeader_5
        '
        Me.ColumnHeader_5.Text = "范围结束"
        Me.ColumnHeader_5.Width = 80
        '
        'ColumnHeader_6
        '
        Me.ColumnHeader_6.Text = "重复采集"
        Me.ColumnHeader_6.Width = 60
        '
        'ColumnHeader_7
        '
        Me.ColumnHeader_7.Text = "重复标识"
        Me.ColumnHeader_7.Width = 80
        '
        'ColumnHeader_8
        '
        Me.ColumnHeader_8.Text = "网址替换"
        Me.ColumnHeader_8.Width = 80
        '
        'columnHeader_9
        '
        Me.columnHeader_9.Text = "下一页"
        Me.columnHeader_9.Width = 50
        '
        'columnHeader_10
        '
        Me.columnHeader_10.Text = "下一页标识"
        Me.columnHeader_10.Width = 120
        '
        'B_Lv_UrlList_U
        '
        Me.B_Lv_UrlList_U.Location = New System.Drawing.Point(620, 20)
        Me.B_Lv_UrlList_U.Name = "B_Lv_UrlList_U"
        Me.B_Lv_UrlList_U.Size = New System.Drawing.Size(86, 23)
        Me.B_Lv_UrlList_U.TabIndex = 1
        Me.B_Lv_UrlList_U.Text = "上移"
        '
        'B_Lv_UrlList_M
        '
        Me.B_Lv_UrlList_M.Location = New System.Drawing.Point(620, 52)
        Me.B_Lv_UrlList_M.Name = "B_Lv_UrlList_M"
        Me.B_Lv_UrlList_M.Size = New System.Drawing.Size(86, 23)
        Me.B_Lv_UrlList_M.TabIndex = 2
        Me.B_Lv_UrlList_M.Text = "下移"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(620, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 60)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "从第1层起逐层采集：导航页找下一层网址，最终页面采集数据"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.L_PageName)
        Me.GroupBox13.Controls.Add(Me.PageName)
        Me.GroupBox13.Controls.Add(Me.L_DivType)
        Me.GroupBox13.Controls.Add(Me.PageType)
        Me.GroupBox13.Controls.Add(Me.PageType1)
        Me.GroupBox13.Controls.Add(Me.L_UrlFlag)
        Me.GroupBox13.Controls.Add(Me.NextPageUrlFlag)
        Me.GroupBox13.Controls.Add(Me.IFUrlRepeat)
        Me.GroupBox13.Controls.Add(Me.IfUrlRex)
        Me.GroupBox13.Controls.Add(Me.LinkLabel1)
        Me.GroupBox13.Controls.Add(Me.TabC_Dh_TQ)
        Me.GroupBox13.Controls.Add(Me.B_UrlFlag_Add)
        Me.GroupBox13.Controls.Add(Me.B_UrlFlag_Edit)
        Me.GroupBox13.Controls.Add(Me.B_UrlFlag_Del)
        Me.GroupBox13.Controls.Add(Me.B_UrlFlag_Clear)
        Me.GroupBox13.Controls.Add(Me.Button2)
        Me.GroupBox13.Location = New System.Drawing.Point(10, 170)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(716, 296)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.Text = "层次设置"
        '
        'L_PageName
        '
        Me.L_PageName.AutoSize = True
        Me.L_PageName.Location = New System.Drawing.Point(12, 24)
        Me.L_PageName.Name = "L_PageName"
        Me.L_PageName.TabIndex = 0
        Me.L_PageName.Text = "层次名称:"
        '
        'PageName
        '
        Me.PageName.Items.AddRange(New Object() {"列表页", "分页", "内容页"})
        Me.PageName.Location = New System.Drawing.Point(80, 20)
        Me.PageName.Name = "PageName"
        Me.PageName.Size = New System.Drawing.Size(160, 20)
        Me.PageName.TabIndex = 1
        '
        'L_DivType
        '
        Me.L_DivType.AutoSize = True
        Me.L_DivType.Location = New System.Drawing.Point(262, 24)
        Me.L_DivType.Name = "L_DivType"
        Me.L_DivType.TabIndex = 2
        Me.L_DivType.Text = "页面类型:"
        '
        'PageType
        '
        Me.PageType.AutoSize = True
        Me.PageType.Checked = True
        Me.PageType.Location = New System.Drawing.Point(330, 22)
        Me.PageType.Name = "PageType"
        Me.PageType.Size = New System.Drawing.Size(58, 16)
        Me.PageType.TabIndex = 3
        Me.PageType.TabStop = True
        Me.PageType.Text = "导航页"
        '
        'PageType1
        '
        Me.PageType1.AutoSize = True
        Me.PageType1.Location = New System.Drawing.Point(420, 22)
        Me.PageType1.Name = "PageType1"
        Me.PageType1.Size = New System.Drawing.Size(70, 16)
        Me.PageType1.TabIndex = 4
        Me.PageType1.Text = "最终页面"
        '
        'L_UrlFlag
        '
        Me.L_UrlFlag.AutoSize = True
        Me.L_UrlFlag.Location = New System.Drawing.Point(12, 54)
        Me.L_UrlFlag.Name = "L_UrlFlag"
        Me.L_UrlFlag.TabIndex = 5
        Me.L_UrlFlag.Text = "网址标识:"
        Me.ToolTip1.SetToolTip(Me.L_UrlFlag, "用{url}表示网址，它前后的文字为左右标识")
        '
        'NextPageUrlFlag
        '
        Me.NextPageUrlFlag.Location = New System.Drawing.Point(80, 50)
        Me.NextPageUrlFlag.Name = "NextPageUrlFlag"
        Me.NextPageUrlFlag.Size = New System.Drawing.Size(520, 21)
        Me.NextPageUrlFlag.TabIndex = 6
        '
        'IFUrlRepeat
        '
        Me.IFUrlRepeat.AutoSize = True
        Me.IFUrlRepeat.Location = New System.Drawing.Point(80, 78)
        Me.IFUrlRepeat.Name = "IFUrlRepeat"
        Me.IFUrlRepeat.Size = New System.Drawing.Size(82, 16)
        Me.IFUrlRepeat.TabIndex = 7
        Me.IFUrlRepeat.Text = "网址不重复"
        '
        'IfUrlRex
        '
        Me.IfUrlRex.AutoSize = True
        Me.IfUrlRex.Location = New System.Drawing.Point(180, 78)
        Me.IfUrlRex.Name = "IfUrlRex"
        Me.IfUrlRex.Size = New System.Drawing.Size(106, 16)
        Me.IfUrlRex.TabIndex = 8
        Me.IfUrlRex.Text = "使用正则表达式"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(310, 80)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabIndex = 9
        Me.LinkLabel1.Text = "正则表达式测试"
        Me.LinkLabel1.Visible = False
        '
        'TabC_Dh_TQ
        '
        Me.TabC_Dh_TQ.Controls.Add(Me.提取范围)
        Me.TabC_Dh_TQ.Controls.Add(Me.循环采集)
        Me.TabC_Dh_TQ.Controls.Add(Me.TabPage_0)
        Me.TabC_Dh_TQ.Controls.Add(Me.其他设置)
        Me.TabC_Dh_TQ.Controls.Add(Me.TabPage_3)
        Me.TabC_Dh_TQ.Controls.Add(Me.网址替换)
        Me.TabC_Dh_TQ.Location = New System.Drawing.Point(12, 104)
        Me.TabC_Dh_TQ.Name = "TabC_Dh_TQ"
        Me.TabC_Dh_TQ.SelectedIndex = 0
        Me.TabC_Dh_TQ.Size = New System.Drawing.Size(588, 182)
        Me.TabC_Dh_TQ.TabIndex = 10
        '
        '提取范围
        '
        Me.提取范围.Controls.Add(Me.IfGetBound)
        Me.提取范围.Controls.Add(Me.L_GetURL_TDFlag_L)
        Me.提取范围.Controls.Add(Me.GetBound_L)
        Me.提取范围.Controls.Add(Me.L_GetURL_TDFlag_R)
        Me.提取范围.Controls.Add(Me.GetBound_R)
        Me.提取范围.Name = "提取范围"
        Me.提取范围.TabIndex = 0
        Me.提取范围.Text = "提取范围"
        '
        'IfGetBound
        '
        Me.IfGetBound.AutoSize = True
        Me.IfGetBound.Location = New System.Drawing.Point(10, 10)
        Me.IfGetBound.Name = "IfGetBound"
        Me.IfGetBound.Size = New System.Drawing.Size(154, 16)
        Me.IfGetBound.TabIndex = 0
        Me.IfGetBound.Text = "只在以下范围内提取网址"
        '
        'L_GetURL_TDFlag_L
        '
        Me.L_GetURL_TDFlag_L.AutoSize = True
        Me.L_GetURL_TDFlag_L.Enabled = False
        Me.L_GetURL_TDFlag_L.Location = New System.Drawing.Point(10, 42)
        Me.L_GetURL_TDFlag_L.Name = "L_GetURL_TDFlag_L"
        Me.L_GetURL_TDFlag_L.TabIndex = 1
        Me.L_GetURL_TDFlag_L.Text = "开始标识:"
        '
        'GetBound_L
        '
        Me.GetBound_L.Enabled = False
        Me.GetBound_L.Location = New System.Drawing.Point(80, 38)
        Me.GetBound_L.Name = "GetBound_L"
        Me.GetBound_L.Size = New System.Drawing.Size(480, 21)
        Me.GetBound_L.TabIndex = 2
        '
        'L_GetURL_TDFlag_R
        '
        Me.L_GetURL_TDFlag_R.AutoSize = True
        Me.L_GetURL_TDFlag_R.Enabled = False
        Me.L_GetURL_TDFlag_R.Location = New System.Drawing.Point(10, 72)
        Me.L_GetURL_TDFlag_R.Name = "L_GetURL_TDFlag_R"
        Me.L_GetURL_TDFlag_R.TabIndex = 3
        Me.L_GetURL_TDFlag_R.Text = "结束标识:"
        '
        'GetBound_R
        '
        Me.GetBound_R.Enabled = False
        Me.GetBound_R.Location = New System.Drawing.Point(80, 68)
        Me.GetBound_R.Name = "GetBound_R"
        Me.GetBound_R.Size = New System.Drawing.Size(480, 21)
        Me.GetBound_R.TabIndex = 4
        '
        '循环采集
        '
        Me.循环采集.Controls.Add(Me.IfNextPage)
        Me.循环采集.Controls.Add(Me.Label5)
        Me.循环采集.Controls.Add(Me.NextPageFlag)
        Me.循环采集.Controls.Add(Me.NextPage_Button)
        Me.循环采集.Controls.Add(Me.Label9)
        Me.循环采集.Controls.Add(Me.NextPageMaxNum)
        Me.循环采集.Controls.Add(Me.Label11)
        Me.循环采集.Name = "循环采集"
        Me.循环采集.TabIndex = 1
        Me.循环采集.Text = "循环采集"
        '
        'IfNextPage
        '
        Me.IfNextPage.AutoSize = True
        Me.IfNextPage.Location = New System.Drawing.Point(10, 10)
        Me.IfNextPage.Name = "IfNextPage"
        Me.IfNextPage.Size = New System.Drawing.Size(142, 16)
        Me.IfNextPage.TabIndex = 0
        Me.IfNextPage.Text = "采集同一层次的下一页"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "下一页标识:"
        '
        'NextPageFlag
        '
        Me.NextPageFlag.Enabled = False
        Me.NextPageFlag.Location = New System.Drawing.Point(86, 38)
        Me.NextPageFlag.Name = "NextPageFlag"
        Me.NextPageFlag.Size = New System.Drawing.Size(380, 21)
        Me.NextPageFlag.TabIndex = 2
        Me.NextPageFlag.Text = "<a href=""{url}"">下一页</a>"
        '
        'NextPage_Button
        '
        Me.NextPage_Button.Enabled = False
        Me.NextPage_Button.Location = New System.Drawing.Point(474, 36)
        Me.NextPage_Button.Name = "NextPage_Button"
        Me.NextPage_Button.Size = New System.Drawing.Size(86, 23)
        Me.NextPage_Button.TabIndex = 3
        Me.NextPage_Button.Text = "插入{url}"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "最多页数:"
        '
        'NextPageMaxNum
        '
        Me.NextPageMaxNum.Enabled = False
        Me.NextPageMaxNum.Location = New System.Drawing.Point(86, 68)
        Me.NextPageMaxNum.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NextPageMaxNum.Name = "NextPageMaxNum"
        Me.NextPageMaxNum.Size = New System.Drawing.Size(70, 21)
        Me.NextPageMaxNum.TabIndex = 5
        Me.NextPageMaxNum.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(170, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "用{url}表示下一页的网址"
        '
        'TabPage_0
        '
        Me.TabPage_0.Name = "TabPage_0"
        Me.TabPage_0.TabIndex = 2
        Me.TabPage_0.Text = "网址替换"
        '
        '其他设置
        '
        Me.其他设置.Controls.Add(Me.IfGet_Repeat)
        Me.其他设置.Controls.Add(Me.Repeat_Flag)
        Me.其他设置.Name = "其他设置"
        Me.其他设置.TabIndex = 3
        Me.其他设置.Text = "其他设置"
        '
        'IfGet_Repeat
        '
        Me.IfGet_Repeat.AutoSize = True
        Me.IfGet_Repeat.Location = New System.Drawing.Point(10, 10)
        Me.IfGet_Repeat.Name = "IfGet_Repeat"
        Me.IfGet_Repeat.Size = New System.Drawing.Size(166, 16)
        Me.IfGet_Repeat.TabIndex = 0
        Me.IfGet_Repeat.Text = "网址含以下标识时重复采集"
        '
        'Repeat_Flag
        '
        Me.Repeat_Flag.Enabled = False
        Me.Repeat_Flag.Location = New System.Drawing.Point(28, 36)
        Me.Repeat_Flag.Name = "Repeat_Flag"
        Me.Repeat_Flag.Size = New System.Drawing.Size(530, 21)
        Me.Repeat_Flag.TabIndex = 1
        '
        'TabPage_3
        '
        Me.TabPage_3.Controls.Add(Me.Label14)
        Me.TabPage_3.Controls.Add(Me.FilterCode)
        Me.TabPage_3.Name = "TabPage_3"
        Me.TabPage_3.TabIndex = 4
        Me.TabPage_3.Text = "网址过滤"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "网址含以下代码时不采集:"
        '
        'FilterCode
        '
        Me.FilterCode.Location = New System.Drawing.Point(10, 34)
        Me.FilterCode.Name = "FilterCode"
        Me.FilterCode.Size = New System.Drawing.Size(550, 21)
        Me.FilterCode.TabIndex = 1
        '
        '网址替换
        '
        Me.网址替换.Controls.Add(Me.UrlReplace)
        Me.网址替换.Name = "网址替换"
        Me.网址替换.TabIndex = 5
        Me.网址替换.Text = "网址替换"
        '
        'UrlReplace
        '
        Me.UrlReplace.Location = New System.Drawing.Point(10, 10)
        Me.UrlReplace.Name = "UrlReplace"
        Me.UrlReplace.Size = New System.Drawing.Size(556, 130)
        Me.UrlReplace.TabIndex = 0
        '
        'B_UrlFlag_Add
        '
        Me.B_UrlFlag_Add.Location = New System.Drawing.Point(612, 20)
        Me.B_UrlFlag_Add.Name = "B_UrlFlag_Add"
        Me.B_UrlFlag_Add.Size = New System.Drawing.Size(92, 23)
        Me.B_UrlFlag_Add.TabIndex = 11
        Me.B_UrlFlag_Add.Text = "添加"
        '
        'B_UrlFlag_Edit
        '
        Me.B_UrlFlag_Edit.Location = New System.Drawing.Point(612, 52)
        Me.B_UrlFlag_Edit.Name = "B_UrlFlag_Edit"
        Me.B_UrlFlag_Edit.Size = New System.Drawing.Size(92, 23)
        Me.B_UrlFlag_Edit.TabIndex = 12
        Me.B_UrlFlag_Edit.Text = "修改"
        '
        'B_UrlFlag_Del
        '
        Me.B_UrlFlag_Del.Location = New System.Drawing.Point(612, 84)
        Me.B_UrlFlag_Del.Name = "B_UrlFlag_Del"
        Me.B_UrlFlag_Del.Size = New System.Drawing.Size(92, 23)
        Me.B_UrlFlag_Del.TabIndex = 13
        Me.B_UrlFlag_Del.Text = "删除"
        '
        'B_UrlFlag_Clear
        '
        Me.B_UrlFlag_Clear.Location = New System.Drawing.Point(612, 116)
        Me.B_UrlFlag_Clear.Name = "B_UrlFlag_Clear"
        Me.B_UrlFlag_Clear.Size = New System.Drawing.Size(92, 23)
        Me.B_UrlFlag_Clear.TabIndex = 14
        Me.B_UrlFlag_Clear.Text = "清空"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(612, 148)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(92, 23)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "重置"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "采集数据"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LV_InfoFlag)
        Me.GroupBox5.Controls.Add(Me.B_LV_InfoFlag_U)
        Me.GroupBox5.Controls.Add(Me.B_LV_InfoFlag_M)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(716, 160)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.Text = "数据列表"
        '
        'LV_InfoFlag
        '
        Me.LV_InfoFlag.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.数据名称, Me.字段名称, Me.前标识符, Me.后标识符})
        Me.LV_InfoFlag.FullRowSelect = True
        Me.LV_InfoFlag.GridLines = True
        Me.LV_InfoFlag.HideSelection = False
        Me.LV_InfoFlag.Location = New System.Drawing.Point(10, 20)
        Me.LV_InfoFlag.MultiSelect = False
        Me.LV_InfoFlag.Name = "LV_InfoFlag"
        Me.LV_InfoFlag.Size = New System.Drawing.Size(600, 130)
        Me.LV_InfoFlag.TabIndex = 0
        Me.LV_InfoFlag.UseCompatibleStateImageBehavior = False
        Me.LV_InfoFlag.View = System.Windows.Forms.View.Details
        Me.LV_InfoFlag.Columns.Add("去除HTML", 60)
        Me.LV_InfoFlag.Columns.Add("去除换行", 60)
        Me.LV_InfoFlag.Columns.Add("不能为空", 60)
        Me.LV_InfoFlag.Columns.Add("不重复", 60)
        Me.LV_InfoFlag.Columns.Add("下载图片", 60)
        Me.LV_InfoFlag.Columns.Add("下载Flash", 60)
        Me.LV_InfoFlag.Columns.Add("保存目录", 60)
        Me.LV_InfoFlag.Columns.Add("虚拟目录", 60)
        Me.LV_InfoFlag.Columns.Add("虚拟目录地址", 60)
        Me.LV_InfoFlag.Columns.Add("按日期建目录", 60)
        Me.LV_InfoFlag.Columns.Add("结果替换", 60)
        Me.LV_InfoFlag.Columns.Add("图片地址", 60)
        Me.LV_InfoFlag.Columns.Add("最多下载", 60)
        Me.LV_InfoFlag.Columns.Add("所有匹配", 60)
        Me.LV_InfoFlag.Columns.Add("常量", 60)
        Me.LV_InfoFlag.Columns.Add("GUID", 60)
        '
        '数据名称
        '
        Me.数据名称.Text = "数据名称"
        Me.数据名称.Width = 80
        '
        '字段名称
        '
        Me.字段名称.Text = "字段名称"
        Me.字段名称.Width = 80
        '
        '前标识符
        '
        Me.前标识符.Text = "前标识符"
        Me.前标识符.Width = 120
        '
        '后标识符
        '
        Me.后标识符.Text = "后标识符"
        Me.后标识符.Width = 120
        '
        'B_LV_InfoFlag_U
        '
        Me.B_LV_InfoFlag_U.Location = New System.Drawing.Point(620, 20)
        Me.B_LV_InfoFlag_U.Name = "B_LV_InfoFlag_U"
        Me.B_LV_InfoFlag_U.Size = New System.Drawing.Size(86, 23)
        Me.B_LV_InfoFlag_U.TabIndex = 1
        Me.B_LV_InfoFlag_U.Text = "上移"
        '
        'B_LV_InfoFlag_M
        '
        Me.B_LV_InfoFlag_M.Location = New System.Drawing.Point(620, 52)
        Me.B_LV_InfoFlag_M.Name = "B_LV_InfoFlag_M"
        Me.B_LV_InfoFlag_M.Size = New System.Drawing.Size(86, 23)
        Me.B_LV_InfoFlag_M.TabIndex = 2
        Me.B_LV_InfoFlag_M.Text = "下移"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.L_InfoName)
        Me.GroupBox7.Controls.Add(Me.InfoName)
        Me.GroupBox7.Controls.Add(Me.FieldName_L)
        Me.GroupBox7.Controls.Add(Me.FieldName)
        Me.GroupBox7.Controls.Add(Me.Label_Info_Flag_L)
        Me.GroupBox7.Controls.Add(Me.Info_Flag_L)
        Me.GroupBox7.Controls.Add(Me.Label_Info_Flag_R)
        Me.GroupBox7.Controls.Add(Me.Info_Flag_R)
        Me.GroupBox7.Controls.Add(Me.IfVer)
        Me.GroupBox7.Controls.Add(Me.IFGUID)
        Me.GroupBox7.Controls.Add(Me.LinkLabel2)
        Me.GroupBox7.Controls.Add(Me.TabControl2)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 170)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(610, 296)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.Text = "数据设置"
        '
        'L_InfoName
        '
        Me.L_InfoName.AutoSize = True
        Me.L_InfoName.Location = New System.Drawing.Point(12, 24)
        Me.L_InfoName.Name = "L_InfoName"
        Me.L_InfoName.TabIndex = 0
        Me.L_InfoName.Text = "数据名称:"
        '
        'InfoName
        '
        Me.InfoName.Items.AddRange(New Object() {"标题", "内容", "作者", "来源", "时间"})
        Me.InfoName.Location = New System.Drawing.Point(80, 20)
        Me.InfoName.Name = "InfoName"
        Me.InfoName.Size = New System.Drawing.Size(150, 20)
        Me.InfoName.TabIndex = 1
        '
        'FieldName_L
        '
        Me.FieldName_L.AutoSize = True
        Me.FieldName_L.Location = New System.Drawing.Point(250, 24)
        Me.FieldName_L.Name = "FieldName_L"
        Me.FieldName_L.TabIndex = 2
        Me.FieldName_L.Text = "字段名称:"
        '
        'FieldName
        '
        Me.FieldName.Location = New System.Drawing.Point(318, 20)
        Me.FieldName.Name = "FieldName"
        Me.FieldName.Size = New System.Drawing.Size(150, 20)
        Me.FieldName.TabIndex = 3
        '
        'Label_Info_Flag_L
        '
        Me.Label_Info_Flag_L.AutoSize = True
        Me.Label_Info_Flag_L.Location = New System.Drawing.Point(12, 54)
        Me.Label_Info_Flag_L.Name = "Label_Info_Flag_L"
        Me.Label_Info_Flag_L.TabIndex = 4
        Me.Label_Info_Flag_L.Text = "前标识符:"
        '
        'Info_Flag_L
        '
        Me.Info_Flag_L.Location = New System.Drawing.Point(86, 50)
        Me.Info_Flag_L.Name = "Info_Flag_L"
        Me.Info_Flag_L.Size = New System.Drawing.Size(508, 21)
        Me.Info_Flag_L.TabIndex = 5
        '
        'Label_Info_Flag_R
        '
        Me.Label_Info_Flag_R.AutoSize = True
        Me.Label_Info_Flag_R.Location = New System.Drawing.Point(12, 82)
        Me.Label_Info_Flag_R.Name = "Label_Info_Flag_R"
        Me.Label_Info_Flag_R.TabIndex = 6
        Me.Label_Info_Flag_R.Text = "后标识符:"
        '
        'Info_Flag_R
        '
        Me.Info_Flag_R.Location = New System.Drawing.Point(86, 78)
        Me.Info_Flag_R.Name = "Info_Flag_R"
        Me.Info_Flag_R.Size = New System.Drawing.Size(508, 21)
        Me.Info_Flag_R.TabIndex = 7
        '
        'IfVer
        '
        Me.IfVer.AutoSize = True
        Me.IfVer.Location = New System.Drawing.Point(86, 106)
        Me.IfVer.Name = "IfVer"
        Me.IfVer.Size = New System.Drawing.Size(46, 16)
        Me.IfVer.TabIndex = 8
        Me.IfVer.Text = "常量"
        '
        'IFGUID
        '
        Me.IFGUID.AutoSize = True
        Me.IFGUID.Location = New System.Drawing.Point(160, 106)
        Me.IFGUID.Name = "IFGUID"
        Me.IFGUID.Size = New System.Drawing.Size(50, 16)
        Me.IFGUID.TabIndex = 9
        Me.IFGUID.Text = "GUID"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(500, 108)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.TabIndex = 10
        Me.LinkLabel2.Text = "网页源码采集器"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.数据处理)
        Me.TabControl2.Controls.Add(Me.下载选项)
        Me.TabControl2.Controls.Add(Me.结果替换)
        Me.TabControl2.Controls.Add(Me.TabPage_1)
        Me.TabControl2.Controls.Add(Me.TabPage_5)
        Me.TabControl2.Controls.Add(Me.tabPage_6)
        Me.TabControl2.Location = New System.Drawing.Point(12, 130)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(586, 156)
        Me.TabControl2.TabIndex = 11
        '
        '数据处理
        '
        Me.数据处理.Controls.Add(Me.IfDelHtml)
        Me.数据处理.Controls.Add(Me.IfDelPBN)
        Me.数据处理.Controls.Add(Me.IFGetAllHtml)
        Me.数据处理.Name = "数据处理"
        Me.数据处理.TabIndex = 0
        Me.数据处理.Text = "数据处理"
        '
        'IfDelHtml
        '
        Me.IfDelHtml.AutoSize = True
        Me.IfDelHtml.Location = New System.Drawing.Point(10, 10)
        Me.IfDelHtml.Name = "IfDelHtml"
        Me.IfDelHtml.Size = New System.Drawing.Size(98, 16)
        Me.IfDelHtml.TabIndex = 0
        Me.IfDelHtml.Text = "去除HTML标签"
        '
        'IfDelPBN
        '
        Me.IfDelPBN.AutoSize = True
        Me.IfDelPBN.Location = New System.Drawing.Point(160, 10)
        Me.IfDelPBN.Name = "IfDelPBN"
        Me.IfDelPBN.Size = New System.Drawing.Size(130, 16)
        Me.IfDelPBN.TabIndex = 1
        Me.IfDelPBN.Text = "去除换行和多余空格"
        '
        'IFGetAllHtml
        '
        Me.IFGetAllHtml.AutoSize = True
        Me.IFGetAllHtml.Checked = True
        Me.IFGetAllHtml.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IFGetAllHtml.Location = New System.Drawing.Point(10, 40)
        Me.IFGetAllHtml.Name = "IFGetAllHtml"
        Me.IFGetAllHtml.Size = New System.Drawing.Size(130, 16)
        Me.IFGetAllHtml.TabIndex = 2
        Me.IFGetAllHtml.Text = "采集所有匹配的内容"
        '
        '下载选项
        '
        Me.下载选项.Controls.Add(Me.IfDownPic)
        Me.下载选项.Controls.Add(Me.IfDownFlash)
        Me.下载选项.Controls.Add(Me.IfDownFiles)
        Me.下载选项.Controls.Add(Me.Label10)
        Me.下载选项.Controls.Add(Me.DownSavePath)
        Me.下载选项.Controls.Add(Me.B_Down_B)
        Me.下载选项.Controls.Add(Me.IfAutoSubdirectory)
        Me.下载选项.Controls.Add(Me.Label15)
        Me.下载选项.Controls.Add(Me.DownMax)
        Me.下载选项.Name = "下载选项"
        Me.下载选项.TabIndex = 1
        Me.下载选项.Text = "下载选项"
        '
        'IfDownPic
        '
        Me.IfDownPic.AutoSize = True
        Me.IfDownPic.Location = New System.Drawing.Point(10, 8)
        Me.IfDownPic.Name = "IfDownPic"
        Me.IfDownPic.Size = New System.Drawing.Size(70, 16)
        Me.IfDownPic.TabIndex = 0
        Me.IfDownPic.Text = "下载图片"
        '
        'IfDownFlash
        '
        Me.IfDownFlash.AutoSize = True
        Me.IfDownFlash.Location = New System.Drawing.Point(110, 8)
        Me.IfDownFlash.Name = "IfDownFlash"
        Me.IfDownFlash.Size = New System.Drawing.Size(81, 16)
        Me.IfDownFlash.TabIndex = 1
        Me.IfDownFlash.Text = "下载Flash"
        '
        'IfDownFiles
        '
        Me.IfDownFiles.AutoSize = True
        Me.IfDownFiles.Enabled = False
        Me.IfDownFiles.Location = New System.Drawing.Point(220, 8)
        Me.IfDownFiles.Name = "IfDownFiles"
        Me.IfDownFiles.Size = New System.Drawing.Size(94, 16)
        Me.IfDownFiles.TabIndex = 2
        Me.IfDownFiles.Text = "下载其他文件"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "保存目录:"
        '
        'DownSavePath
        '
        Me.DownSavePath.Enabled = False
        Me.DownSavePath.Location = New System.Drawing.Point(76, 34)
        Me.DownSavePath.Name = "DownSavePath"
        Me.DownSavePath.Size = New System.Drawing.Size(400, 21)
        Me.DownSavePath.TabIndex = 4
        '
        'B_Down_B
        '
        Me.B_Down_B.Enabled = False
        Me.B_Down_B.Location = New System.Drawing.Point(484, 32)
        Me.B_Down_B.Name = "B_Down_B"
        Me.B_Down_B.Size = New System.Drawing.Size(80, 23)
        Me.B_Down_B.TabIndex = 5
        Me.B_Down_B.Text = "浏览..."
        '
        'IfAutoSubdirectory
        '
        Me.IfAutoSubdirectory.AutoSize = True
        Me.IfAutoSubdirectory.Location = New System.Drawing.Point(10, 66)
        Me.IfAutoSubdirectory.Name = "IfAutoSubdirectory"
        Me.IfAutoSubdirectory.Size = New System.Drawing.Size(106, 16)
        Me.IfAutoSubdirectory.TabIndex = 6
        Me.IfAutoSubdirectory.Text = "按日期建子目录"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(160, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "每项最多下载(0为全部):"
        '
        'DownMax
        '
        Me.DownMax.Location = New System.Drawing.Point(310, 64)
        Me.DownMax.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.DownMax.Name = "DownMax"
        Me.DownMax.Size = New System.Drawing.Size(60, 21)
        Me.DownMax.TabIndex = 8
        '
        '结果替换
        '
        Me.结果替换.Name = "结果替换"
        Me.结果替换.TabIndex = 2
        Me.结果替换.Text = "结果替换"
        '
        'TabPage_1
        '
        Me.TabPage_1.Controls.Add(Me.IfSaveDownPicAdd)
        Me.TabPage_1.Controls.Add(Me.IFSaveVD)
        Me.TabPage_1.Controls.Add(Me.VirtualDirectory)
        Me.TabPage_1.Name = "TabPage_1"
        Me.TabPage_1.TabIndex = 3
        Me.TabPage_1.Text = "文件地址"
        '
        'IfSaveDownPicAdd
        '
        Me.IfSaveDownPicAdd.AutoSize = True
        Me.IfSaveDownPicAdd.Enabled = False
        Me.IfSaveDownPicAdd.Location = New System.Drawing.Point(10, 10)
        Me.IfSaveDownPicAdd.Name = "IfSaveDownPicAdd"
        Me.IfSaveDownPicAdd.Size = New System.Drawing.Size(142, 16)
        Me.IfSaveDownPicAdd.TabIndex = 0
        Me.IfSaveDownPicAdd.Text = "图片地址改为保存路径"
        '
        'IFSaveVD
        '
        Me.IFSaveVD.AutoSize = True
        Me.IFSaveVD.Location = New System.Drawing.Point(10, 40)
        Me.IFSaveVD.Name = "IFSaveVD"
        Me.IFSaveVD.Size = New System.Drawing.Size(101, 16)
        Me.IFSaveVD.TabIndex = 1
        Me.IFSaveVD.Text = "使用虚拟目录:"
        '
        'VirtualDirectory
        '
        Me.VirtualDirectory.Enabled = False
        Me.VirtualDirectory.Location = New System.Drawing.Point(120, 38)
        Me.VirtualDirectory.Name = "VirtualDirectory"
        Me.VirtualDirectory.Size = New System.Drawing.Size(440, 21)
        Me.VirtualDirectory.TabIndex = 2
        '
        'TabPage_5
        '
        Me.TabPage_5.Controls.Add(Me.InfoNotNull)
        Me.TabPage_5.Controls.Add(Me.IFInfoRepeat)
        Me.TabPage_5.Name = "TabPage_5"
        Me.TabPage_5.TabIndex = 4
        Me.TabPage_5.Text = "数据校验"
        '
        'InfoNotNull
        '
        Me.InfoNotNull.AutoSize = True
        Me.InfoNotNull.Location = New System.Drawing.Point(10, 10)
        Me.InfoNotNull.Name = "InfoNotNull"
        Me.InfoNotNull.Size = New System.Drawing.Size(142, 16)
        Me.InfoNotNull.TabIndex = 0
        Me.InfoNotNull.Text = "内容为空时不保存该条"
        '
        'IFInfoRepeat
        '
        Me.IFInfoRepeat.AutoSize = True
        Me.IFInfoRepeat.Location = New System.Drawing.Point(10, 40)
        Me.IFInfoRepeat.Name = "IFInfoRepeat"
        Me.IFInfoRepeat.Size = New System.Drawing.Size(94, 16)
        Me.IFInfoRepeat.TabIndex = 1
        Me.IFInfoRepeat.Text = "内容不能重复"
        '
        'tabPage_6
        '
        Me.tabPage_6.Controls.Add(Me.InfoReplace)
        Me.tabPage_6.Name = "tabPage_6"
        Me.tabPage_6.TabIndex = 5
        Me.tabPage_6.Text = "替换规则"
        '
        'InfoReplace
        '
        Me.InfoReplace.Location = New System.Drawing.Point(10, 10)
        Me.InfoReplace.Name = "InfoReplace"
        Me.InfoReplace.Size = New System.Drawing.Size(556, 100)
        Me.InfoReplace.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.B_InfoFlag_Add)
        Me.GroupBox6.Controls.Add(Me.B_InfoFlag_Edit)
        Me.GroupBox6.Controls.Add(Me.B_InfoFlag_Del)
        Me.GroupBox6.Controls.Add(Me.B_InfoFlag_Clear)
        Me.GroupBox6.Controls.Add(Me.Button1)
        Me.GroupBox6.Location = New System.Drawing.Point(626, 170)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(100, 296)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.Text = "操作"
        '
        'B_InfoFlag_Add
        '
        Me.B_InfoFlag_Add.Location = New System.Drawing.Point(8, 20)
        Me.B_InfoFlag_Add.Name = "B_InfoFlag_Add"
        Me.B_InfoFlag_Add.Size = New System.Drawing.Size(84, 23)
        Me.B_InfoFlag_Add.TabIndex = 0
        Me.B_InfoFlag_Add.Text = "添加"
        '
        'B_InfoFlag_Edit
        '
        Me.B_InfoFlag_Edit.Location = New System.Drawing.Point(8, 52)
        Me.B_InfoFlag_Edit.Name = "B_InfoFlag_Edit"
        Me.B_InfoFlag_Edit.Size = New System.Drawing.Size(84, 23)
        Me.B_InfoFlag_Edit.TabIndex = 1
        Me.B_InfoFlag_Edit.Text = "修改"
        '
        'B_InfoFlag_Del
        '
        Me.B_InfoFlag_Del.Location = New System.Drawing.Point(8, 84)
        Me.B_InfoFlag_Del.Name = "B_InfoFlag_Del"
        Me.B_InfoFlag_Del.Size = New System.Drawing.Size(84, 23)
        Me.B_InfoFlag_Del.TabIndex = 2
        Me.B_InfoFlag_Del.Text = "删除"
        '
        'B_InfoFlag_Clear
        '
        Me.B_InfoFlag_Clear.Location = New System.Drawing.Point(8, 116)
        Me.B_InfoFlag_Clear.Name = "B_InfoFlag_Clear"
        Me.B_InfoFlag_Clear.Size = New System.Drawing.Size(84, 23)
        Me.B_InfoFlag_Clear.TabIndex = 3
        Me.B_InfoFlag_Clear.Text = "清空"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 148)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "重置"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.IfSaveTempData)
        Me.TabPage6.Controls.Add(Me.IfSaveDataBase)
        Me.TabPage6.Controls.Add(Me.GroupBox14)
        Me.TabPage6.Controls.Add(Me.GroupBox11)
        Me.TabPage6.Controls.Add(Me.GroupBox15)
        Me.TabPage6.Controls.Add(Me.GroupBox10)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "数据保存"
        '
        'IfSaveTempData
        '
        Me.IfSaveTempData.AutoSize = True
        Me.IfSaveTempData.Checked = True
        Me.IfSaveTempData.Location = New System.Drawing.Point(16, 12)
        Me.IfSaveTempData.Name = "IfSaveTempData"
        Me.IfSaveTempData.Size = New System.Drawing.Size(142, 16)
        Me.IfSaveTempData.TabIndex = 0
        Me.IfSaveTempData.TabStop = True
        Me.IfSaveTempData.Text = "只保存为任务数据文件"
        '
        'IfSaveDataBase
        '
        Me.IfSaveDataBase.AutoSize = True
        Me.IfSaveDataBase.Location = New System.Drawing.Point(16, 36)
        Me.IfSaveDataBase.Name = "IfSaveDataBase"
        Me.IfSaveDataBase.Size = New System.Drawing.Size(118, 16)
        Me.IfSaveDataBase.TabIndex = 1
        Me.IfSaveDataBase.Text = "同时保存到数据库"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label12)
        Me.GroupBox14.Controls.Add(Me.SaveDateNum)
        Me.GroupBox14.Controls.Add(Me.Label13)
        Me.GroupBox14.Location = New System.Drawing.Point(10, 62)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(716, 54)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.Text = "保存频率"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "每采集"
        '
        'SaveDateNum
        '
        Me.SaveDateNum.Location = New System.Drawing.Point(60, 20)
        Me.SaveDateNum.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.SaveDateNum.Name = "SaveDateNum"
        Me.SaveDateNum.Size = New System.Drawing.Size(80, 21)
        Me.SaveDateNum.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(146, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "条数据写入一次 (0为采集结束时写入)"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.L_SaveType1)
        Me.GroupBox11.Controls.Add(Me.SaveAccess)
        Me.GroupBox11.Controls.Add(Me.SaveSqlServer)
        Me.GroupBox11.Controls.Add(Me.SaveMySql)
        Me.GroupBox11.Controls.Add(Me.SaveOracle)
        Me.GroupBox11.Location = New System.Drawing.Point(10, 122)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(716, 54)
        Me.GroupBox11.TabIndex = 3
        Me.GroupBox11.Text = "数据库类型"
        '
        'L_SaveType1
        '
        Me.L_SaveType1.AutoSize = True
        Me.L_SaveType1.Location = New System.Drawing.Point(12, 24)
        Me.L_SaveType1.Name = "L_SaveType1"
        Me.L_SaveType1.TabIndex = 0
        Me.L_SaveType1.Text = "数据库:"
        '
        'SaveAccess
        '
        Me.SaveAccess.AutoSize = True
        Me.SaveAccess.Enabled = False
        Me.SaveAccess.Location = New System.Drawing.Point(70, 22)
        Me.SaveAccess.Name = "SaveAccess"
        Me.SaveAccess.Size = New System.Drawing.Size(64, 16)
        Me.SaveAccess.TabIndex = 1
        Me.SaveAccess.Text = "Access"
        '
        'SaveSqlServer
        '
        Me.SaveSqlServer.AutoSize = True
        Me.SaveSqlServer.Enabled = False
        Me.SaveSqlServer.Location = New System.Drawing.Point(160, 22)
        Me.SaveSqlServer.Name = "SaveSqlServer"
        Me.SaveSqlServer.Size = New System.Drawing.Size(92, 16)
        Me.SaveSqlServer.TabIndex = 2
        Me.SaveSqlServer.Text = "Sql Server"
        '
        'SaveMySql
        '
        Me.SaveMySql.AutoSize = True
        Me.SaveMySql.Enabled = False
        Me.SaveMySql.Location = New System.Drawing.Point(270, 22)
        Me.SaveMySql.Name = "SaveMySql"
        Me.SaveMySql.Size = New System.Drawing.Size(57, 16)
        Me.SaveMySql.TabIndex = 3
        Me.SaveMySql.Text = "MySql"
        '
        'SaveOracle
        '
        Me.SaveOracle.AutoSize = True
        Me.SaveOracle.Enabled = False
        Me.SaveOracle.Location = New System.Drawing.Point(350, 22)
        Me.SaveOracle.Name = "SaveOracle"
        Me.SaveOracle.Size = New System.Drawing.Size(64, 16)
        Me.SaveOracle.TabIndex = 4
        Me.SaveOracle.Text = "Oracle"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.L_DataSource)
        Me.GroupBox15.Controls.Add(Me.DataSource)
        Me.GroupBox15.Controls.Add(Me.Button_DataSet)
        Me.GroupBox15.Controls.Add(Me.L_SaveDataTableName)
        Me.GroupBox15.Controls.Add(Me.SaveDataTableName)
        Me.GroupBox15.Controls.Add(Me.IfSqlSentence)
        Me.GroupBox15.Location = New System.Drawing.Point(10, 182)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(716, 86)
        Me.GroupBox15.TabIndex = 4
        Me.GroupBox15.Text = "数据源"
        '
        'L_DataSource
        '
        Me.L_DataSource.AutoSize = True
        Me.L_DataSource.Location = New System.Drawing.Point(12, 24)
        Me.L_DataSource.Name = "L_DataSource"
        Me.L_DataSource.TabIndex = 0
        Me.L_DataSource.Text = "连接字符串:"
        '
        'DataSource
        '
        Me.DataSource.Enabled = False
        Me.DataSource.Location = New System.Drawing.Point(90, 20)
        Me.DataSource.Name = "DataSource"
        Me.DataSource.Size = New System.Drawing.Size(520, 21)
        Me.DataSource.TabIndex = 1
        '
        'Button_DataSet
        '
        Me.Button_DataSet.Enabled = False
        Me.Button_DataSet.Location = New System.Drawing.Point(620, 18)
        Me.Button_DataSet.Name = "Button_DataSet"
        Me.Button_DataSet.Size = New System.Drawing.Size(84, 23)
        Me.Button_DataSet.TabIndex = 2
        Me.Button_DataSet.Text = "设置..."
        '
        'L_SaveDataTableName
        '
        Me.L_SaveDataTableName.AutoSize = True
        Me.L_SaveDataTableName.Location = New System.Drawing.Point(12, 54)
        Me.L_SaveDataTableName.Name = "L_SaveDataTableName"
        Me.L_SaveDataTableName.TabIndex = 3
        Me.L_SaveDataTableName.Text = "数据表名:"
        '
        'SaveDataTableName
        '
        Me.SaveDataTableName.Enabled = False
        Me.SaveDataTableName.Location = New System.Drawing.Point(90, 50)
        Me.SaveDataTableName.Name = "SaveDataTableName"
        Me.SaveDataTableName.Size = New System.Drawing.Size(200, 20)
        Me.SaveDataTableName.TabIndex = 4
        '
        'IfSqlSentence
        '
        Me.IfSqlSentence.AutoSize = True
        Me.IfSqlSentence.Enabled = False
        Me.IfSqlSentence.Location = New System.Drawing.Point(310, 52)
        Me.IfSqlSentence.Name = "IfSqlSentence"
        Me.IfSqlSentence.Size = New System.Drawing.Size(91, 16)
        Me.IfSqlSentence.TabIndex = 5
        Me.IfSqlSentence.Text = "使用SQL语句"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.IfLoseError)
        Me.GroupBox10.Controls.Add(Me.IfDelTempData)
        Me.GroupBox10.Enabled = False
        Me.GroupBox10.Location = New System.Drawing.Point(10, 274)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(716, 54)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.Text = "保存选项"
        '
        'IfLoseError
        '
        Me.IfLoseError.AutoSize = True
        Me.IfLoseError.Location = New System.Drawing.Point(12, 22)
        Me.IfLoseError.Name = "IfLoseError"
        Me.IfLoseError.Size = New System.Drawing.Size(130, 16)
        Me.IfLoseError.TabIndex = 0
        Me.IfLoseError.Text = "忽略保存出错的数据"
        '
        'IfDelTempData
        '
        Me.IfDelTempData.AutoSize = True
        Me.IfDelTempData.Location = New System.Drawing.Point(200, 22)
        Me.IfDelTempData.Name = "IfDelTempData"
        Me.IfDelTempData.Size = New System.Drawing.Size(178, 16)
        Me.IfDelTempData.TabIndex = 1
        Me.IfDelTempData.Text = "保存到数据库后删除临时数据"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox9)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "附加数据"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.IfSaveInfoUrl)
        Me.GroupBox9.Controls.Add(Me.IfSaveInfoHtmlCode)
        Me.GroupBox9.Controls.Add(Me.IfSaveGetTime)
        Me.GroupBox9.Controls.Add(Me.IfSaveEmail)
        Me.GroupBox9.Controls.Add(Me.IfSaveImages)
        Me.GroupBox9.Controls.Add(Me.IfSaveFlash)
        Me.GroupBox9.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(716, 90)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.Text = "同时保存"
        '
        'IfSaveInfoUrl
        '
        Me.IfSaveInfoUrl.AutoSize = True
        Me.IfSaveInfoUrl.Location = New System.Drawing.Point(16, 24)
        Me.IfSaveInfoUrl.Name = "IfSaveInfoUrl"
        Me.IfSaveInfoUrl.Size = New System.Drawing.Size(82, 16)
        Me.IfSaveInfoUrl.TabIndex = 0
        Me.IfSaveInfoUrl.Text = "采集页网址"
        '
        'IfSaveInfoHtmlCode
        '
        Me.IfSaveInfoHtmlCode.AutoSize = True
        Me.IfSaveInfoHtmlCode.Location = New System.Drawing.Point(200, 24)
        Me.IfSaveInfoHtmlCode.Name = "IfSaveInfoHtmlCode"
        Me.IfSaveInfoHtmlCode.Size = New System.Drawing.Size(82, 16)
        Me.IfSaveInfoHtmlCode.TabIndex = 1
        Me.IfSaveInfoHtmlCode.Text = "采集页源码"
        '
        'IfSaveGetTime
        '
        Me.IfSaveGetTime.AutoSize = True
        Me.IfSaveGetTime.Location = New System.Drawing.Point(400, 24)
        Me.IfSaveGetTime.Name = "IfSaveGetTime"
        Me.IfSaveGetTime.Size = New System.Drawing.Size(70, 16)
        Me.IfSaveGetTime.TabIndex = 2
        Me.IfSaveGetTime.Text = "采集时间"
        '
        'IfSaveEmail
        '
        Me.IfSaveEmail.AutoSize = True
        Me.IfSaveEmail.Location = New System.Drawing.Point(16, 56)
        Me.IfSaveEmail.Name = "IfSaveEmail"
        Me.IfSaveEmail.Size = New System.Drawing.Size(94, 16)
        Me.IfSaveEmail.TabIndex = 3
        Me.IfSaveEmail.Text = "电子邮件地址"
        '
        'IfSaveImages
        '
        Me.IfSaveImages.AutoSize = True
        Me.IfSaveImages.Location = New System.Drawing.Point(200, 56)
        Me.IfSaveImages.Name = "IfSaveImages"
        Me.IfSaveImages.Size = New System.Drawing.Size(70, 16)
        Me.IfSaveImages.TabIndex = 4
        Me.IfSaveImages.Text = "图片地址"
        '
        'IfSaveFlash
        '
        Me.IfSaveFlash.AutoSize = True
        Me.IfSaveFlash.Location = New System.Drawing.Point(400, 56)
        Me.IfSaveFlash.Name = "IfSaveFlash"
        Me.IfSaveFlash.Size = New System.Drawing.Size(81, 16)
        Me.IfSaveFlash.TabIndex = 5
        Me.IfSaveFlash.Text = "Flash地址"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label6)
        Me.TabPage8.Controls.Add(Me.ThreeNum)
        Me.TabPage8.Controls.Add(Me.Label24)
        Me.TabPage8.Controls.Add(Me.GetPauseNum)
        Me.TabPage8.Controls.Add(Me.Label25)
        Me.TabPage8.Controls.Add(Me.PauseTimes)
        Me.TabPage8.Controls.Add(Me.Label26)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "运行设置"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "采集线程数:"
        '
        'ThreeNum
        '
        Me.ThreeNum.Location = New System.Drawing.Point(100, 16)
        Me.ThreeNum.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ThreeNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ThreeNum.Name = "ThreeNum"
        Me.ThreeNum.Size = New System.Drawing.Size(60, 21)
        Me.ThreeNum.TabIndex = 1
        Me.ThreeNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 52)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "每采集"
        '
        'GetPauseNum
        '
        Me.GetPauseNum.Location = New System.Drawing.Point(64, 48)
        Me.GetPauseNum.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.GetPauseNum.Name = "GetPauseNum"
        Me.GetPauseNum.Size = New System.Drawing.Size(70, 21)
        Me.GetPauseNum.TabIndex = 3
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(140, 52)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "页暂停"
        '
        'PauseTimes
        '
        Me.PauseTimes.Location = New System.Drawing.Point(188, 48)
        Me.PauseTimes.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.PauseTimes.Name = "PauseTimes"
        Me.PauseTimes.Size = New System.Drawing.Size(60, 21)
        Me.PauseTimes.TabIndex = 5
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(254, 52)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "秒 (0为不暂停)"
        '
        'TabPage_2
        '
        Me.TabPage_2.Controls.Add(Me.IfWriteTaskLog)
        Me.TabPage_2.Controls.Add(Me.TaskLogSavePath)
        Me.TabPage_2.Controls.Add(Me.Button_LogFilePath)
        Me.TabPage_2.Name = "TabPage_2"
        Me.TabPage_2.TabIndex = 8
        Me.TabPage_2.Text = "任务日志"
        '
        'IfWriteTaskLog
        '
        Me.IfWriteTaskLog.AutoSize = True
        Me.IfWriteTaskLog.Location = New System.Drawing.Point(16, 16)
        Me.IfWriteTaskLog.Name = "IfWriteTaskLog"
        Me.IfWriteTaskLog.Size = New System.Drawing.Size(94, 16)
        Me.IfWriteTaskLog.TabIndex = 0
        Me.IfWriteTaskLog.Text = "记录任务日志"
        '
        'TaskLogSavePath
        '
        Me.TaskLogSavePath.Enabled = False
        Me.TaskLogSavePath.Location = New System.Drawing.Point(16, 44)
        Me.TaskLogSavePath.Name = "TaskLogSavePath"
        Me.TaskLogSavePath.Size = New System.Drawing.Size(560, 21)
        Me.TaskLogSavePath.TabIndex = 1
        '
        'Button_LogFilePath
        '
        Me.Button_LogFilePath.Enabled = False
        Me.Button_LogFilePath.Location = New System.Drawing.Point(586, 42)
        Me.Button_LogFilePath.Name = "Button_LogFilePath"
        Me.Button_LogFilePath.Size = New System.Drawing.Size(84, 23)
        Me.Button_LogFilePath.TabIndex = 2
        Me.Button_LogFilePath.Text = "浏览..."
        '
        'TabPage_4
        '
        Me.TabPage_4.Controls.Add(Me.IfShowTaskLogList)
        Me.TabPage_4.Controls.Add(Me.IfShowTaskUrlList)
        Me.TabPage_4.Controls.Add(Me.IfShowTaskDownFileList)
        Me.TabPage_4.Name = "TabPage_4"
        Me.TabPage_4.TabIndex = 9
        Me.TabPage_4.Text = "显示设置"
        '
        'IfShowTaskLogList
        '
        Me.IfShowTaskLogList.AutoSize = True
        Me.IfShowTaskLogList.Location = New System.Drawing.Point(16, 16)
        Me.IfShowTaskLogList.Name = "IfShowTaskLogList"
        Me.IfShowTaskLogList.Size = New System.Drawing.Size(94, 16)
        Me.IfShowTaskLogList.TabIndex = 0
        Me.IfShowTaskLogList.Text = "显示任务日志"
        '
        'IfShowTaskUrlList
        '
        Me.IfShowTaskUrlList.AutoSize = True
        Me.IfShowTaskUrlList.Location = New System.Drawing.Point(16, 44)
        Me.IfShowTaskUrlList.Name = "IfShowTaskUrlList"
        Me.IfShowTaskUrlList.Size = New System.Drawing.Size(118, 16)
        Me.IfShowTaskUrlList.TabIndex = 1
        Me.IfShowTaskUrlList.Text = "显示采集网址列表"
        '
        'IfShowTaskDownFileList
        '
        Me.IfShowTaskDownFileList.AutoSize = True
        Me.IfShowTaskDownFileList.Location = New System.Drawing.Point(16, 72)
        Me.IfShowTaskDownFileList.Name = "IfShowTaskDownFileList"
        Me.IfShowTaskDownFileList.Size = New System.Drawing.Size(118, 16)
        Me.IfShowTaskDownFileList.TabIndex = 2
        Me.IfShowTaskDownFileList.Text = "显示下载文件列表"
        '
        'Button_0
        '
        Me.Button_0.Location = New System.Drawing.Point(8, 514)
        Me.Button_0.Name = "Button_0"
        Me.Button_0.Size = New System.Drawing.Size(84, 23)
        Me.Button_0.TabIndex = 1
        Me.Button_0.Text = "导入任务"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(100, 514)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(84, 23)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "帮助"
        '
        'Button_导入任务
        '
        Me.Button_导入任务.Location = New System.Drawing.Point(192, 514)
        Me.Button_导入任务.Name = "Button_导入任务"
        Me.Button_导入任务.Size = New System.Drawing.Size(84, 23)
        Me.Button_导入任务.TabIndex = 3
        Me.Button_导入任务.Text = "导入任务"
        Me.Button_导入任务.Visible = False
        '
        'Button_Ok
        '
        Me.Button_Ok.Location = New System.Drawing.Point(584, 514)
        Me.Button_Ok.Name = "Button_Ok"
        Me.Button_Ok.Size = New System.Drawing.Size(80, 23)
        Me.Button_Ok.TabIndex = 4
        Me.Button_Ok.Text = "确定(&O)"
        '
        'Button_Exit
        '
        Me.Button_Exit.Location = New System.Drawing.Point(672, 514)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(80, 23)
        Me.Button_Exit.TabIndex = 5
        Me.Button_Exit.Text = "取消(&C)"
        '
        'FrmTaskAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button_Exit
        Me.ClientSize = New System.Drawing.Size(760, 545)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button_0)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button_导入任务)
        Me.Controls.Add(Me.Button_Ok)
        Me.Controls.Add(Me.Button_Exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTaskAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "新建任务"
        CType(Me.UpdateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NextPageMaxNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DownMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveDateNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThreeNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPauseNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PauseTimes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabC_Dh_TQ.ResumeLayout(False)
        Me.提取范围.ResumeLayout(False)
        Me.提取范围.PerformLayout()
        Me.循环采集.ResumeLayout(False)
        Me.循环采集.PerformLayout()
        Me.TabPage_0.ResumeLayout(False)
        Me.TabPage_0.PerformLayout()
        Me.其他设置.ResumeLayout(False)
        Me.其他设置.PerformLayout()
        Me.TabPage_3.ResumeLayout(False)
        Me.TabPage_3.PerformLayout()
        Me.网址替换.ResumeLayout(False)
        Me.网址替换.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.数据处理.ResumeLayout(False)
        Me.数据处理.PerformLayout()
        Me.下载选项.ResumeLayout(False)
        Me.下载选项.PerformLayout()
        Me.结果替换.ResumeLayout(False)
        Me.结果替换.PerformLayout()
        Me.TabPage_1.ResumeLayout(False)
        Me.TabPage_1.PerformLayout()
        Me.TabPage_5.ResumeLayout(False)
        Me.TabPage_5.PerformLayout()
        Me.tabPage_6.ResumeLayout(False)
        Me.tabPage_6.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage_2.ResumeLayout(False)
        Me.TabPage_2.PerformLayout()
        Me.TabPage_4.ResumeLayout(False)
        Me.TabPage_4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()


    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents IndexUrl As System.Windows.Forms.TextBox
    Friend WithEvents TaskName As System.Windows.Forms.TextBox
    Friend WithEvents Button_0 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TaskRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TreeView_ItemPath As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SiteCharset As System.Windows.Forms.ComboBox
    Friend WithEvents IfGetCharset As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Button_Ok As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents B_PageList_Add As System.Windows.Forms.Button
    Friend WithEvents B_PageList_Del As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents IfLogin As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents B_PageList_Edit As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader_0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ThreeNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PauseTimes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GetPauseNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents UpdateID As System.Windows.Forms.NumericUpDown
    Friend WithEvents L_UpdateID As System.Windows.Forms.Label
    Friend WithEvents OverID As System.Windows.Forms.TextBox
    Friend WithEvents L_OverID As System.Windows.Forms.Label
    Friend WithEvents StartID As System.Windows.Forms.TextBox
    Friend WithEvents L_StartID As System.Windows.Forms.Label
    Friend WithEvents L_UrlTemp As System.Windows.Forms.Label
    Friend WithEvents B_PageList_Clear As System.Windows.Forms.Button
    Friend WithEvents B_Insert_Var As System.Windows.Forms.Button
    Private WithEvents UrlTemp As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LV_InfoFlag As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents B_InfoFlag_Edit As System.Windows.Forms.Button
    Friend WithEvents IfDelPBN As System.Windows.Forms.CheckBox
    Friend WithEvents IfDelHtml As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Info_Flag_R As System.Windows.Forms.Label
    Friend WithEvents Info_Flag_R As System.Windows.Forms.TextBox
    Friend WithEvents Label_Info_Flag_L As System.Windows.Forms.Label
    Friend WithEvents FieldName_L As System.Windows.Forms.Label
    Friend WithEvents InfoName As System.Windows.Forms.ComboBox
    Friend WithEvents L_InfoName As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents B_InfoFlag_Clear As System.Windows.Forms.Button
    Friend WithEvents B_InfoFlag_Del As System.Windows.Forms.Button
    Friend WithEvents B_InfoFlag_Add As System.Windows.Forms.Button
    Friend WithEvents Info_Flag_L As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents B_UrlFlag_Edit As System.Windows.Forms.Button
End Class
