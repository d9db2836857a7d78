<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGet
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.L_InfoNum = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.L_WebPageNum = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.L_RunTime = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.L_State = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage_Log = New System.Windows.Forms.TabPage()
        Me.ListBox_Log = New System.Windows.Forms.ListBox()
        Me.TabPage_Url = New System.Windows.Forms.TabPage()
        Me.ListView_Url = New System.Windows.Forms.ListView()
        Me.网址 = New System.Windows.Forms.ColumnHeader()
        Me.状态 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage_DownFile = New System.Windows.Forms.TabPage()
        Me.ListView_DownFile = New System.Windows.Forms.ListView()
        Me.保存文件 = New System.Windows.Forms.ColumnHeader()
        Me.文件地址 = New System.Windows.Forms.ColumnHeader()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_Log.SuspendLayout()
        Me.TabPage_Url.SuspendLayout()
        Me.TabPage_DownFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.L_InfoNum)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.L_WebPageNum)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.L_RunTime)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.L_State)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 48)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "采集数量:"
        '
        'L_InfoNum
        '
        Me.L_InfoNum.AutoSize = True
        Me.L_InfoNum.ForeColor = System.Drawing.Color.Red
        Me.L_InfoNum.Location = New System.Drawing.Point(68, 6)
        Me.L_InfoNum.Name = "L_InfoNum"
        Me.L_InfoNum.Size = New System.Drawing.Size(11, 12)
        Me.L_InfoNum.TabIndex = 1
        Me.L_InfoNum.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(130, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "网页数量:"
        '
        'L_WebPageNum
        '
        Me.L_WebPageNum.AutoSize = True
        Me.L_WebPageNum.ForeColor = System.Drawing.Color.Blue
        Me.L_WebPageNum.Location = New System.Drawing.Point(192, 6)
        Me.L_WebPageNum.Name = "L_WebPageNum"
        Me.L_WebPageNum.Size = New System.Drawing.Size(11, 12)
        Me.L_WebPageNum.TabIndex = 3
        Me.L_WebPageNum.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(254, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "运行时间:"
        '
        'L_RunTime
        '
        Me.L_RunTime.AutoSize = True
        Me.L_RunTime.Location = New System.Drawing.Point(316, 6)
        Me.L_RunTime.Name = "L_RunTime"
        Me.L_RunTime.Size = New System.Drawing.Size(53, 12)
        Me.L_RunTime.TabIndex = 5
        Me.L_RunTime.Text = "00:00:00"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(390, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "状态:"
        '
        'L_State
        '
        Me.L_State.AutoSize = True
        Me.L_State.ForeColor = System.Drawing.Color.Green
        Me.L_State.Location = New System.Drawing.Point(428, 6)
        Me.L_State.Name = "L_State"
        Me.L_State.Size = New System.Drawing.Size(41, 12)
        Me.L_State.TabIndex = 7
        Me.L_State.Text = "准备中"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 24)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(548, 16)
        Me.ProgressBar1.TabIndex = 8
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage_Log)
        Me.TabControl1.Controls.Add(Me.TabPage_Url)
        Me.TabControl1.Controls.Add(Me.TabPage_DownFile)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 48)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(560, 212)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage_Log
        '
        Me.TabPage_Log.Controls.Add(Me.ListBox_Log)
        Me.TabPage_Log.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Log.Name = "TabPage_Log"
        Me.TabPage_Log.Size = New System.Drawing.Size(552, 186)
        Me.TabPage_Log.TabIndex = 0
        Me.TabPage_Log.Text = "任务日志"
        Me.TabPage_Log.UseVisualStyleBackColor = True
        '
        'ListBox_Log
        '
        Me.ListBox_Log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_Log.FormattingEnabled = True
        Me.ListBox_Log.HorizontalScrollbar = True
        Me.ListBox_Log.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_Log.Name = "ListBox_Log"
        Me.ListBox_Log.Size = New System.Drawing.Size(552, 186)
        Me.ListBox_Log.TabIndex = 0
        '
        'TabPage_Url
        '
        Me.TabPage_Url.Controls.Add(Me.ListView_Url)
        Me.TabPage_Url.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Url.Name = "TabPage_Url"
        Me.TabPage_Url.Size = New System.Drawing.Size(552, 186)
        Me.TabPage_Url.TabIndex = 1
        Me.TabPage_Url.Text = "网址列表"
        Me.TabPage_Url.UseVisualStyleBackColor = True
        '
        'ListView_Url
        '
        Me.ListView_Url.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.网址, Me.状态})
        Me.ListView_Url.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_Url.FullRowSelect = True
        Me.ListView_Url.Location = New System.Drawing.Point(0, 0)
        Me.ListView_Url.Name = "ListView_Url"
        Me.ListView_Url.Size = New System.Drawing.Size(552, 186)
        Me.ListView_Url.TabIndex = 0
        Me.ListView_Url.UseCompatibleStateImageBehavior = False
        Me.ListView_Url.View = System.Windows.Forms.View.Details
        '
        '网址
        '
        Me.网址.Text = "网址"
        Me.网址.Width = 420
        '
        '状态
        '
        Me.状态.Text = "状态"
        Me.状态.Width = 100
        '
        'TabPage_DownFile
        '
        Me.TabPage_DownFile.Controls.Add(Me.ListView_DownFile)
        Me.TabPage_DownFile.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_DownFile.Name = "TabPage_DownFile"
        Me.TabPage_DownFile.Size = New System.Drawing.Size(552, 186)
        Me.TabPage_DownFile.TabIndex = 2
        Me.TabPage_DownFile.Text = "下载文件"
        Me.TabPage_DownFile.UseVisualStyleBackColor = True
        '
        'ListView_DownFile
        '
        Me.ListView_DownFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.保存文件, Me.文件地址})
        Me.ListView_DownFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_DownFile.FullRowSelect = True
        Me.ListView_DownFile.Location = New System.Drawing.Point(0, 0)
        Me.ListView_DownFile.Name = "ListView_DownFile"
        Me.ListView_DownFile.Size = New System.Drawing.Size(552, 186)
        Me.ListView_DownFile.TabIndex = 0
        Me.ListView_DownFile.UseCompatibleStateImageBehavior = False
        Me.ListView_DownFile.View = System.Windows.Forms.View.Details
        '
        '保存文件
        '
        Me.保存文件.Text = "保存文件"
        Me.保存文件.Width = 260
        '
        '文件地址
        '
        Me.文件地址.Text = "文件地址"
        Me.文件地址.Width = 260
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'FrmGet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 260)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmGet"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "采集任务"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_Log.ResumeLayout(False)
        Me.TabPage_Url.ResumeLayout(False)
        Me.TabPage_DownFile.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents L_InfoNum As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents L_WebPageNum As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents L_RunTime As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents L_State As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Log As System.Windows.Forms.TabPage
    Friend WithEvents ListBox_Log As System.Windows.Forms.ListBox
    Friend WithEvents TabPage_Url As System.Windows.Forms.TabPage
    Friend WithEvents ListView_Url As System.Windows.Forms.ListView
    Friend WithEvents 网址 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 状态 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage_DownFile As System.Windows.Forms.TabPage
    Friend WithEvents ListView_DownFile As System.Windows.Forms.ListView
    Friend WithEvents 保存文件 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 文件地址 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
