<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTime
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTime))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DateTime_Day = New System.Windows.Forms.DateTimePicker()
        Me.IfShowDown = New System.Windows.Forms.CheckBox()
        Me.IFReturn = New System.Windows.Forms.CheckBox()
        Me.DateTime_Seconds = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTime_Minutes = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTime_Hours = New System.Windows.Forms.NumericUpDown()
        Me.TimesRun = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DateTime_Seconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTime_Minutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTime_Hours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(3, 17)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(533, 195)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "任务名称"
        Me.ColumnHeader1.Width = 347
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "任务状态"
        Me.ColumnHeader2.Width = 137
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ListView1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(539, 215)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "定时任务列表"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DateTime_Day)
        Me.GroupBox3.Controls.Add(Me.IfShowDown)
        Me.GroupBox3.Controls.Add(Me.IFReturn)
        Me.GroupBox3.Controls.Add(Me.DateTime_Seconds)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.DateTime_Minutes)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.DateTime_Hours)
        Me.GroupBox3.Controls.Add(Me.TimesRun)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 233)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(539, 80)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "定时器属性"
        '
        'DateTime_Day
        '
        Me.DateTime_Day.Checked = False
        Me.DateTime_Day.Location = New System.Drawing.Point(119, 18)
        Me.DateTime_Day.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.DateTime_Day.Name = "DateTime_Day"
        Me.DateTime_Day.Size = New System.Drawing.Size(116, 21)
        Me.DateTime_Day.TabIndex = 2
        '
        'IfShowDown
        '
        Me.IfShowDown.AutoSize = True
        Me.IfShowDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.IfShowDown.Location = New System.Drawing.Point(350, 52)
        Me.IfShowDown.Name = "IfShowDown"
        Me.IfShowDown.Size = New System.Drawing.Size(154, 16)
        Me.IfShowDown.TabIndex = 10
        Me.IfShowDown.Text = "完成所有任务后自动关机"
        Me.IfShowDown.UseVisualStyleBackColor = True
        '
        'IFReturn
        '
        Me.IFReturn.AutoSize = True
        Me.IFReturn.Checked = True
        Me.IFReturn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IFReturn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.IFReturn.Location = New System.Drawing.Point(6, 52)
        Me.IFReturn.Name = "IFReturn"
        Me.IFReturn.Size = New System.Drawing.Size(166, 16)
        Me.IFReturn.TabIndex = 9
        Me.IFReturn.Text = "逐一运行需定时执行的任务"
        Me.IFReturn.UseVisualStyleBackColor = True
        '
        'DateTime_Seconds
        '
        Me.DateTime_Seconds.Location = New System.Drawing.Point(372, 18)
        Me.DateTime_Seconds.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.DateTime_Seconds.Name = "DateTime_Seconds"
        Me.DateTime_Seconds.Size = New System.Drawing.Size(42, 21)
        Me.DateTime_Seconds.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(417, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "秒"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(352, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "分"
        '
        'DateTime_Minutes
        '
        Me.DateTime_Minutes.Location = New System.Drawing.Point(308, 18)
        Me.DateTime_Minutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.DateTime_Minutes.Name = "DateTime_Minutes"
        Me.DateTime_Minutes.Size = New System.Drawing.Size(41, 21)
        Me.DateTime_Minutes.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(287, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "时"
        '
        'DateTime_Hours
        '
        Me.DateTime_Hours.Location = New System.Drawing.Point(241, 18)
        Me.DateTime_Hours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.DateTime_Hours.Name = "DateTime_Hours"
        Me.DateTime_Hours.Size = New System.Drawing.Size(42, 21)
        Me.DateTime_Hours.TabIndex = 3
        Me.DateTime_Hours.Value = New Decimal(New Integer() {17, 0, 0, 0})
        '
        'TimesRun
        '
        Me.TimesRun.AutoSize = True
        Me.TimesRun.Checked = True
        Me.TimesRun.Location = New System.Drawing.Point(6, 20)
        Me.TimesRun.Name = "TimesRun"
        Me.TimesRun.Size = New System.Drawing.Size(107, 16)
        Me.TimesRun.TabIndex = 1
        Me.TimesRun.TabStop = True
        Me.TimesRun.Text = "定时运行任务在"
        Me.TimesRun.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox1.Location = New System.Drawing.Point(178, 52)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(166, 16)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "确定保存后立即启动定时器"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(459, 325)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 27)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "取消(&C)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(378, 325)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 27)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "确定(&O)"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'FrmTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 367)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmTime"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "任务定时器..."
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DateTime_Seconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTime_Minutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTime_Hours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTime_Day As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents IfShowDown As System.Windows.Forms.CheckBox
    Friend WithEvents IFReturn As System.Windows.Forms.CheckBox
    Friend WithEvents DateTime_Seconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTime_Minutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTime_Hours As System.Windows.Forms.NumericUpDown
    Friend WithEvents TimesRun As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
