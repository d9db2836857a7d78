<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSystem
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Sys_SoftIcoTrue = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Sys_RuningTaskNum = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Sys_ReWebNum = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Sys_TautologyNum = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Sys_HttpTimeout = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Sys_Reptile_Name = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Sys_Test_Url = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Sys_txtProxyPort = New System.Windows.Forms.TextBox
        Me.lblProxyPort = New System.Windows.Forms.Label
        Me.Sys_txtDomain = New System.Windows.Forms.TextBox
        Me.lblDomain = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblUserName = New System.Windows.Forms.Label
        Me.Sys_txtPassword = New System.Windows.Forms.TextBox
        Me.Sys_txtUserName = New System.Windows.Forms.TextBox
        Me.Sys_txtProxyAddress = New System.Windows.Forms.TextBox
        Me.Sys_chkUseProxy = New System.Windows.Forms.CheckBox
        Me.lblProxy = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.IfSaveUserLog = New System.Windows.Forms.CheckBox
        Me.IfWinRum = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Sys_RuningTaskNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Sys_ReWebNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sys_TautologyNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sys_HttpTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(7, 9)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(352, 289)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(344, 263)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "常规选项"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Sys_SoftIcoTrue)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(331, 78)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "软件外观设置"
        '
        'Sys_SoftIcoTrue
        '
        Me.Sys_SoftIcoTrue.AutoSize = True
        Me.Sys_SoftIcoTrue.Location = New System.Drawing.Point(18, 33)
        Me.Sys_SoftIcoTrue.Name = "Sys_SoftIcoTrue"
        Me.Sys_SoftIcoTrue.Size = New System.Drawing.Size(264, 16)
        Me.Sys_SoftIcoTrue.TabIndex = 0
        Me.Sys_SoftIcoTrue.Text = "软件最小化后显示在系统托盘区(屏幕右下角)"
        Me.Sys_SoftIcoTrue.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Sys_RuningTaskNum)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(331, 62)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "任务调度设置"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(180, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "个任务(""0""表示不限制)"
        '
        'Sys_RuningTaskNum
        '
        Me.Sys_RuningTaskNum.Location = New System.Drawing.Point(123, 20)
        Me.Sys_RuningTaskNum.Name = "Sys_RuningTaskNum"
        Me.Sys_RuningTaskNum.Size = New System.Drawing.Size(51, 21)
        Me.Sys_RuningTaskNum.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "最多可以同时运行"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Sys_ReWebNum)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Sys_TautologyNum)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Sys_HttpTimeout)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(331, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "网页访问设置"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(180, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "个网址失败后终止该任务"
        '
        'Sys_ReWebNum
        '
        Me.Sys_ReWebNum.Location = New System.Drawing.Point(123, 56)
        Me.Sys_ReWebNum.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.Sys_ReWebNum.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.Sys_ReWebNum.Name = "Sys_ReWebNum"
        Me.Sys_ReWebNum.Size = New System.Drawing.Size(51, 21)
        Me.Sys_ReWebNum.TabIndex = 5
        Me.Sys_ReWebNum.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "每个任务连续访问"
        '
        'Sys_TautologyNum
        '
        Me.Sys_TautologyNum.Location = New System.Drawing.Point(263, 24)
        Me.Sys_TautologyNum.Name = "Sys_TautologyNum"
        Me.Sys_TautologyNum.Size = New System.Drawing.Size(51, 21)
        Me.Sys_TautologyNum.TabIndex = 3
        Me.Sys_TautologyNum.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(180, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "允许重试次数"
        '
        'Sys_HttpTimeout
        '
        Me.Sys_HttpTimeout.Location = New System.Drawing.Point(99, 24)
        Me.Sys_HttpTimeout.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.Sys_HttpTimeout.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Sys_HttpTimeout.Name = "Sys_HttpTimeout"
        Me.Sys_HttpTimeout.Size = New System.Drawing.Size(51, 21)
        Me.Sys_HttpTimeout.TabIndex = 1
        Me.Sys_HttpTimeout.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "访问超时(秒)"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(344, 263)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "连接设置"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Sys_Reptile_Name)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 190)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(332, 68)
        Me.GroupBox5.TabIndex = 44
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "爬虫设置"
        '
        'Sys_Reptile_Name
        '
        Me.Sys_Reptile_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sys_Reptile_Name.Enabled = False
        Me.Sys_Reptile_Name.Location = New System.Drawing.Point(74, 28)
        Me.Sys_Reptile_Name.Name = "Sys_Reptile_Name"
        Me.Sys_Reptile_Name.Size = New System.Drawing.Size(242, 21)
        Me.Sys_Reptile_Name.TabIndex = 1
        Me.Sys_Reptile_Name.Text = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; SV1; Maxthon; .NET CLR 1.1.432" & _
            "2; .NET CLR 2.0.50727)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "爬虫名称:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Controls.Add(Me.Sys_Test_Url)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Sys_txtProxyPort)
        Me.GroupBox4.Controls.Add(Me.lblProxyPort)
        Me.GroupBox4.Controls.Add(Me.Sys_txtDomain)
        Me.GroupBox4.Controls.Add(Me.lblDomain)
        Me.GroupBox4.Controls.Add(Me.lblPassword)
        Me.GroupBox4.Controls.Add(Me.lblUserName)
        Me.GroupBox4.Controls.Add(Me.Sys_txtPassword)
        Me.GroupBox4.Controls.Add(Me.Sys_txtUserName)
        Me.GroupBox4.Controls.Add(Me.Sys_txtProxyAddress)
        Me.GroupBox4.Controls.Add(Me.Sys_chkUseProxy)
        Me.GroupBox4.Controls.Add(Me.lblProxy)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(332, 178)
        Me.GroupBox4.TabIndex = 43
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "代理服务器设置"
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Location = New System.Drawing.Point(248, 148)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(57, 21)
        Me.Button3.TabIndex = 45
        Me.Button3.Text = "测试(&T)"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Sys_Test_Url
        '
        Me.Sys_Test_Url.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sys_Test_Url.Enabled = False
        Me.Sys_Test_Url.Location = New System.Drawing.Point(11, 148)
        Me.Sys_Test_Url.Name = "Sys_Test_Url"
        Me.Sys_Test_Url.Size = New System.Drawing.Size(231, 21)
        Me.Sys_Test_Url.TabIndex = 44
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 12)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "测试代理服务器"
        '
        'Sys_txtProxyPort
        '
        Me.Sys_txtProxyPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sys_txtProxyPort.Enabled = False
        Me.Sys_txtProxyPort.Location = New System.Drawing.Point(252, 42)
        Me.Sys_txtProxyPort.Name = "Sys_txtProxyPort"
        Me.Sys_txtProxyPort.Size = New System.Drawing.Size(32, 21)
        Me.Sys_txtProxyPort.TabIndex = 42
        '
        'lblProxyPort
        '
        Me.lblProxyPort.AutoSize = True
        Me.lblProxyPort.Location = New System.Drawing.Point(207, 46)
        Me.lblProxyPort.Name = "lblProxyPort"
        Me.lblProxyPort.Size = New System.Drawing.Size(35, 12)
        Me.lblProxyPort.TabIndex = 41
        Me.lblProxyPort.Text = "端口:"
        '
        'Sys_txtDomain
        '
        Me.Sys_txtDomain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sys_txtDomain.Enabled = False
        Me.Sys_txtDomain.Location = New System.Drawing.Point(83, 96)
        Me.Sys_txtDomain.Name = "Sys_txtDomain"
        Me.Sys_txtDomain.Size = New System.Drawing.Size(201, 21)
        Me.Sys_txtDomain.TabIndex = 40
        '
        'lblDomain
        '
        Me.lblDomain.AutoSize = True
        Me.lblDomain.Location = New System.Drawing.Point(57, 100)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(23, 12)
        Me.lblDomain.TabIndex = 39
        Me.lblDomain.Text = "域:"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(166, 73)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(35, 12)
        Me.lblPassword.TabIndex = 38
        Me.lblPassword.Text = "密码:"
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(33, 73)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(47, 12)
        Me.lblUserName.TabIndex = 37
        Me.lblUserName.Text = "用户名:"
        '
        'Sys_txtPassword
        '
        Me.Sys_txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sys_txtPassword.Enabled = False
        Me.Sys_txtPassword.Location = New System.Drawing.Point(207, 69)
        Me.Sys_txtPassword.Name = "Sys_txtPassword"
        Me.Sys_txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Sys_txtPassword.Size = New System.Drawing.Size(77, 21)
        Me.Sys_txtPassword.TabIndex = 36
        '
        'Sys_txtUserName
        '
        Me.Sys_txtUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sys_txtUserName.Enabled = False
        Me.Sys_txtUserName.Location = New System.Drawing.Point(83, 69)
        Me.Sys_txtUserName.Name = "Sys_txtUserName"
        Me.Sys_txtUserName.Size = New System.Drawing.Size(77, 21)
        Me.Sys_txtUserName.TabIndex = 35
        '
        'Sys_txtProxyAddress
        '
        Me.Sys_txtProxyAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sys_txtProxyAddress.Enabled = False
        Me.Sys_txtProxyAddress.Location = New System.Drawing.Point(83, 42)
        Me.Sys_txtProxyAddress.Name = "Sys_txtProxyAddress"
        Me.Sys_txtProxyAddress.Size = New System.Drawing.Size(118, 21)
        Me.Sys_txtProxyAddress.TabIndex = 34
        '
        'Sys_chkUseProxy
        '
        Me.Sys_chkUseProxy.Location = New System.Drawing.Point(83, 15)
        Me.Sys_chkUseProxy.Name = "Sys_chkUseProxy"
        Me.Sys_chkUseProxy.Size = New System.Drawing.Size(96, 24)
        Me.Sys_chkUseProxy.TabIndex = 33
        Me.Sys_chkUseProxy.Text = "使用代理"
        '
        'lblProxy
        '
        Me.lblProxy.AutoSize = True
        Me.lblProxy.Location = New System.Drawing.Point(9, 46)
        Me.lblProxy.Name = "lblProxy"
        Me.lblProxy.Size = New System.Drawing.Size(71, 12)
        Me.lblProxy.TabIndex = 32
        Me.lblProxy.Text = "代理服务器:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.IfSaveUserLog)
        Me.TabPage3.Controls.Add(Me.IfWinRum)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(344, 263)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "其他设置"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'IfSaveUserLog
        '
        Me.IfSaveUserLog.AutoSize = True
        Me.IfSaveUserLog.Location = New System.Drawing.Point(19, 39)
        Me.IfSaveUserLog.Name = "IfSaveUserLog"
        Me.IfSaveUserLog.Size = New System.Drawing.Size(120, 16)
        Me.IfSaveUserLog.TabIndex = 1
        Me.IfSaveUserLog.Text = "保存用户登录日志"
        Me.IfSaveUserLog.UseVisualStyleBackColor = True
        '
        'IfWinRum
        '
        Me.IfWinRum.AutoSize = True
        Me.IfWinRum.Location = New System.Drawing.Point(19, 17)
        Me.IfWinRum.Name = "IfWinRum"
        Me.IfWinRum.Size = New System.Drawing.Size(138, 16)
        Me.IfWinRum.TabIndex = 0
        Me.IfWinRum.Text = "设置随Windows自启动"
        Me.IfWinRum.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(284, 304)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "取消(&C)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(203, 304)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "确定(&O)"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'FrmSystem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 335)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSystem"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "选项"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Sys_RuningTaskNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Sys_ReWebNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sys_TautologyNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sys_HttpTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Sys_HttpTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Sys_TautologyNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Sys_ReWebNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Sys_RuningTaskNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Sys_SoftIcoTrue As System.Windows.Forms.CheckBox
    Friend WithEvents Sys_txtProxyPort As System.Windows.Forms.TextBox
    Friend WithEvents lblProxyPort As System.Windows.Forms.Label
    Friend WithEvents Sys_txtDomain As System.Windows.Forms.TextBox
    Friend WithEvents lblDomain As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents Sys_txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Sys_txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Sys_txtProxyAddress As System.Windows.Forms.TextBox
    Friend WithEvents Sys_chkUseProxy As System.Windows.Forms.CheckBox
    Friend WithEvents lblProxy As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Sys_Test_Url As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Sys_Reptile_Name As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents IfWinRum As System.Windows.Forms.CheckBox
    Friend WithEvents IfSaveUserLog As System.Windows.Forms.CheckBox
End Class
