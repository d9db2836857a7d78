<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReg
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComputerID = New System.Windows.Forms.TextBox()
        Me.HostName = New System.Windows.Forms.TextBox()
        Me.RegVer = New System.Windows.Forms.ComboBox()
        Me.RegCode = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "机 器 码:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "用 户 名:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "注册版本:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "注 册 码:"
        '
        'ComputerID
        '
        Me.ComputerID.Location = New System.Drawing.Point(83, 18)
        Me.ComputerID.Name = "ComputerID"
        Me.ComputerID.ReadOnly = True
        Me.ComputerID.Size = New System.Drawing.Size(200, 21)
        Me.ComputerID.TabIndex = 1
        '
        'HostName
        '
        Me.HostName.Location = New System.Drawing.Point(83, 50)
        Me.HostName.Name = "HostName"
        Me.HostName.Size = New System.Drawing.Size(200, 21)
        Me.HostName.TabIndex = 3
        '
        'RegVer
        '
        Me.RegVer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RegVer.FormattingEnabled = True
        Me.RegVer.Items.AddRange(New Object() {"个人版", "专业版", "企业版"})
        Me.RegVer.Location = New System.Drawing.Point(83, 82)
        Me.RegVer.Name = "RegVer"
        Me.RegVer.Size = New System.Drawing.Size(200, 20)
        Me.RegVer.TabIndex = 5
        '
        'RegCode
        '
        Me.RegCode.Location = New System.Drawing.Point(83, 114)
        Me.RegCode.Name = "RegCode"
        Me.RegCode.Size = New System.Drawing.Size(200, 21)
        Me.RegCode.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(147, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(65, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "注册(&O)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(218, 152)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 23)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "取消(&C)"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'FrmReg
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(304, 190)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComputerID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.HostName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RegVer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.RegCode)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmReg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "软件注册"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComputerID As System.Windows.Forms.TextBox
    Friend WithEvents HostName As System.Windows.Forms.TextBox
    Friend WithEvents RegVer As System.Windows.Forms.ComboBox
    Friend WithEvents RegCode As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
