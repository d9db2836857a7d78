''' <summary>
''' Signs a user in against the user server, then hands over to the main window. The login button
''' sends the URL-escaped name and the first 16 characters of RegCheck.MD5Create of the password to
''' renvonor_userinfo.asp, and reads the &lt;userclass&gt; tag from the reply. On success it stores
''' both in Sum_username and Sum_userpassword, fills the main form's user and time boxes, logs the
''' sign-in and closes. Login and cancel both close the form, and closing always shows FrmMain.
''' </summary>
Public Class Welcome

    ''*********************************************************************
    ''用户登录：向用户服务器核对帐号和密码
    ''*********************************************************************
    Private Sub B_Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Login.Click
        If UserName.Text = "" Or PassWord.Text = "" Then
            MessageBox.Show("[ 用户帐号 ]和[ 登录密码 ]不能为空!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Blocks a second request while the fetch runs; only the failure path turns it back on,
        ' because success closes the form.
        B_Login.Enabled = False

        Dim RegCheck As New RegCheck
        Dim SumFunctionLibrary As New SumFunctionLibrary
        Dim sPostUrl, Myresult, u_userclass As String

        sPostUrl = Sum_ServerUrl & "/renvonor_userinfo.asp?username=" & Uri.EscapeDataString(UserName.Text) & "&password=" & Mid(RegCheck.MD5Create(PassWord.Text), 1, 16)
        Myresult = SumFunctionLibrary.GetPageCode(sPostUrl, "Default", "", HttpTimeout, chkUseProxy, txtProxyAddress, txtProxyPort, txtUserName, txtPassword, txtDomain)
        u_userclass = SumFunctionLibrary.GetContent(Myresult, "<userclass>", "</userclass>", 0)

        ' No answer, or an answer without a user class, is refused like Err.
        If u_userclass = "" Or u_userclass = "Err" Then
            MessageBox.Show("登录出错，帐号或密码错误，超时或是其他原因！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            B_Login.Enabled = True
            Exit Sub
        End If

        Sum_username = UserName.Text
        Sum_userpassword = PassWord.Text
        FrmMain.TxtUser.Text = Sum_username
        FrmMain.Txt_LoginTime.Text = Now()
        SumLogOut(" 用户登录：" & Sum_username & " [" & u_userclass & "]")
        Me.Close()
    End Sub

    Private Sub B_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Welcome_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs after both a successful login and a cancel, so the main window opens whether or not
        ' anyone signed in.
        FrmMain.Show()
    End Sub
End Class
