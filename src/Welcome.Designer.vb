<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Welcome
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
        Me.UserName = New System.Windows.Forms.TextBox()
        Me.PassWord = New System.Windows.Forms.TextBox()
        Me.B_Login = New System.Windows.Forms.Button()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "用户帐号:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "登录密码:"
        '
        'UserName
        '
        Me.UserName.Location = New System.Drawing.Point(83, 18)
        Me.UserName.Name = "UserName"
        Me.UserName.Size = New System.Drawing.Size(160, 21)
        Me.UserName.TabIndex = 1
        '
        'PassWord
        '
        Me.PassWord.Location = New System.Drawing.Point(83, 50)
        Me.PassWord.Name = "PassWord"
        Me.PassWord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PassWord.Size = New System.Drawing.Size(160, 21)
        Me.PassWord.TabIndex = 3
        '
        'B_Login
        '
        Me.B_Login.Location = New System.Drawing.Point(103, 88)
        Me.B_Login.Name = "B_Login"
        Me.B_Login.Size = New System.Drawing.Size(68, 23)
        Me.B_Login.TabIndex = 4
        Me.B_Login.Text = "登录(&L)"
        Me.B_Login.UseVisualStyleBackColor = True
        '
        'B_Cancel
        '
        Me.B_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.B_Cancel.Location = New System.Drawing.Point(175, 88)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(68, 23)
        Me.B_Cancel.TabIndex = 5
        Me.B_Cancel.Text = "取消(&C)"
        Me.B_Cancel.UseVisualStyleBackColor = True
        '
        'Welcome
        '
        Me.AcceptButton = Me.B_Login
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.B_Cancel
        Me.ClientSize = New System.Drawing.Size(264, 125)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UserName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PassWord)
        Me.Controls.Add(Me.B_Login)
        Me.Controls.Add(Me.B_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Welcome"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "用户登录"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UserName As System.Windows.Forms.TextBox
    Friend WithEvents PassWord As System.Windows.Forms.TextBox
    Friend WithEvents B_Login As System.Windows.Forms.Button
    Friend WithEvents B_Cancel As System.Windows.Forms.Button
End Class
