<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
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
        Me.Lab_Ver = New System.Windows.Forms.Label()
        Me.Lab_RegVer = New System.Windows.Forms.Label()
        Me.Lab_ComputerID = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "深维全能信息采集软件"
        '
        'Lab_Ver
        '
        Me.Lab_Ver.AutoSize = True
        Me.Lab_Ver.Location = New System.Drawing.Point(20, 48)
        Me.Lab_Ver.Name = "Lab_Ver"
        Me.Lab_Ver.Size = New System.Drawing.Size(59, 12)
        Me.Lab_Ver.TabIndex = 1
        Me.Lab_Ver.Text = "软件版本:"
        '
        'Lab_RegVer
        '
        Me.Lab_RegVer.AutoSize = True
        Me.Lab_RegVer.Location = New System.Drawing.Point(20, 70)
        Me.Lab_RegVer.Name = "Lab_RegVer"
        Me.Lab_RegVer.Size = New System.Drawing.Size(59, 12)
        Me.Lab_RegVer.TabIndex = 2
        Me.Lab_RegVer.Text = "授权版本:"
        '
        'Lab_ComputerID
        '
        Me.Lab_ComputerID.AutoSize = True
        Me.Lab_ComputerID.Location = New System.Drawing.Point(20, 92)
        Me.Lab_ComputerID.Name = "Lab_ComputerID"
        Me.Lab_ComputerID.Size = New System.Drawing.Size(59, 12)
        Me.Lab_ComputerID.TabIndex = 3
        Me.Lab_ComputerID.Text = "机 器 码:"
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(196, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(62, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "确定(&O)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FrmAbout
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(276, 156)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lab_Ver)
        Me.Controls.Add(Me.Lab_RegVer)
        Me.Controls.Add(Me.Lab_ComputerID)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAbout"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "关于软件"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_Ver As System.Windows.Forms.Label
    Friend WithEvents Lab_RegVer As System.Windows.Forms.Label
    Friend WithEvents Lab_ComputerID As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
