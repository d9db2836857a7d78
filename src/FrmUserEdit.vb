''' <summary>
''' Loads the signed-in user's profile from the server into this form, lets the user edit it and
''' posts the changes back. Load checks the shared Sum_username and Sum_userpassword from Mod_File
''' before anything else. LoadUserInfo then fetches a tagged reply through GetPageCode, fills the
''' fields and enables Button1 only when the reply is usable. Button1 sets Wtrue and calls UserReg,
''' which validates the input, reduces both passwords to 16 characters of MD5 and posts the form
''' data; a reply body of "OK" or "NO" decides the message shown. Web1's DocumentCompleted handler
''' reads the same OK/NO body from its page, but it stays silent once Wtrue is set.
''' </summary>
Public Class FrmUserEdit

    ''' <summary>
    ''' Set True by Button1 and after the first page Web1 handles; once True, Web1_DocumentCompleted
    ''' returns at once, and nothing here sets it back to False.
    ''' </summary>
    Dim Wtrue As Boolean = False

    Private Sub FrmUserEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If either credential is missing, the form closes before any request is made to the
        ' server.
        If Mod_File.Sum_username = "" Or Mod_File.Sum_userpassword = "" Then
            MessageBox.Show("登录出错，超时或是其他原因！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        ' RegCodeNew shows this machine's MyComputerID, while RegCode later shows the id returned
        ' by the server; CheckBox1 chooses which of the two UserReg sends.
        RegCodeNew.Text = MyComputerID
        ' Prefilling PassWord lets UserReg's required-password check pass unless the user clears
        ' the box.
        PassWord.Text = Mod_File.Sum_userpassword

        LoadUserInfo()

    End Sub
    ''*********************************************************************
    ''从服务用户信息
    ''*********************************************************************
    Private Sub LoadUserInfo()

        Dim RegCheck As New RegCheck

        Dim sPostUrl, Myresult As String
        Dim SumFunctionLibrary As SumFunctionLibrary
        Dim u_address, u_computerid, u_email, u_fax, u_linkman, u_mobile, u_phone, u_QQ, u_userclass As String


        ''注册表post链接地址
        sPostUrl = Sum_ServerUrl & "/renvonor_userinfo.asp?username=" & Uri.EscapeDataString(Sum_username) & "&password=" & Mid(RegCheck.MD5Create(Sum_userpassword), 1, 16)

        SumFunctionLibrary = New SumFunctionLibrary

        ''取得html并判断
        Myresult = SumFunctionLibrary.GetPageCode(sPostUrl, "Default", "", HttpTimeout, chkUseProxy, txtProxyAddress, txtProxyPort, txtUserName, txtPassword, txtDomain)
        ' An empty reply, such as after a timeout, leaves every field blank and does not enable
        ' Button1 here.
        If Myresult <> "" Then

        Else
            Exit Sub
        End If

        ''***********************************************************************
        ''取出数据
        ''***********************************************************************
        u_userclass = SumFunctionLibrary.GetContent(Myresult, "<userclass>", "</userclass>", 0)
        u_linkman = SumFunctionLibrary.GetContent(Myresult, "<LinkMan>", "</LinkMan>", 0)
        u_mobile = SumFunctionLibrary.GetContent(Myresult, "<Mobile>", "</Mobile>", 0)
        u_phone = SumFunctionLibrary.GetContent(Myresult, "<Phone>", "</Phone>", 0)
        u_fax = SumFunctionLibrary.GetContent(Myresult, "<Fax>", "</Fax>", 0)
        u_address = SumFunctionLibrary.GetContent(Myresult, "<Address>", "</Address>", 0)
        u_email = SumFunctionLibrary.GetContent(Myresult, "<Email>", "</Email>", 0)
        u_QQ = SumFunctionLibrary.GetContent(Myresult, "<QQ>", "</QQ>", 0)
        u_computerid = SumFunctionLibrary.GetContent(Myresult, "<computerid>", "</computerid>", 0)

        ' A userclass of "Err" is taken as failure; then no field is filled and Button1 stays as
        ' it was.
        If u_userclass = "Err" Then
            MessageBox.Show("登录出错，超时或是其他原因！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            UserName.Text = Sum_username
            LinkMan.Text = u_linkman
            ' Example: a userclass of VIP is shown as "[VIP]".
            userclass.Text = "[" + u_userclass + "]"
            Phone.Text = u_phone
            Mobile.Text = u_mobile
            Fax.Text = u_fax
            Address.Text = u_address
            Email.Text = u_email
            QQ.Text = u_QQ
            RegCode.Text = u_computerid
            Button1.Enabled = True
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Setting Wtrue before submitting keeps Web1_DocumentCompleted from also reporting a
        ' result.
        Wtrue = True
        UserReg()
    End Sub

    ''*********************************************************************
    ''提交注册信息
    ''*********************************************************************
    Private Sub UserReg()

        ''效验数据
        If UserName.Text = "" Or Len(UserName.Text) < 2 Then
            ' Only lengths 0 and 1 fail this check, so a 2-character name is accepted.
            MessageBox.Show("[ 用户帐号 ]不能为空,或小于3个字!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If PassWord.Text = "" Or Len(PassWord.Text) < 2 Then
            MessageBox.Show("[ 登录密码 ]不能为空,或小于3个字!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The new password is optional and is checked only when something is typed.
        If PassWord2.Text <> "" Then
            ' Fewer than 6 characters fails, so exactly 6 characters is accepted.
            If PassWord2.Text.Length < 6 Then
                MessageBox.Show("[ 新密码 ]太短！必须大于6个字！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        If LinkMan.Text = "" Then
            MessageBox.Show("[ 真实姓名 ]不能为空!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Mobile.Text = "" Then
            MessageBox.Show("[ 手机号码 ]不能为空!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        '手机号码必须是数字
        Dim m, m1 As System.Text.RegularExpressions.Match
        ' The pattern accepts digits only and needs at least one nonzero digit: "13800000000"
        ' passes, while "000" and "138-1" fail. No length is checked.
        m = New System.Text.RegularExpressions.Regex("^[0-9]*[1-9][0-9]*$").Match(Mobile.Text)
        If Not (m.Success) Then
            MessageBox.Show("[ 手机号码 ] 不能为非数字[1-9]!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        '邮箱地址时候正确
        m1 = New System.Text.RegularExpressions.Regex("^[\w-]+(\.[\w-]+)*@[\w-]+(\.[\w-]+)+$").Match(Email.Text)
        If Not (m1.Success) Then
            MessageBox.Show("[ 电子邮箱 ]格式不正确,请输入正确的邮箱,例:info@sample.example", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        Dim PostData, sPostUrl As String
        Dim RegCheck As New RegCheck

        '注册表post链接地址
        sPostUrl = Sum_ServerUrl & "/renvonor_UserEdit.asp"

        ' Both passwords are trimmed and reduced to 16 characters of MD5. When PassWord2 is empty,
        ' the hash of the empty string is still sent.
        Dim u_password, u_password2 As String

        ''原密码MD5加密后截取16位
        u_password = Mid(RegCheck.MD5Create(PassWord.Text.Trim()), 1, 16)

        ''新密码MD5加密后截取16位
        u_password2 = Mid(RegCheck.MD5Create(PassWord2.Text.Trim()), 1, 16)

        ''注册传递数据
        ''计算机识别号
        Dim u_Computerid, myResult As String

        ' When checked, this machine's id replaces the stored one. When unchecked, the id the
        ' server returned is sent back unchanged.
        If CheckBox1.Checked = True Then
            u_Computerid = RegCodeNew.Text
        Else
            u_Computerid = RegCode.Text
        End If


        Dim SumFunctionLibrary As SumFunctionLibrary

        ' Text fields are escaped with Uri.EscapeDataString and the two hashes are appended as
        ' they are. Only the username is trimmed.
        PostData = "username=" & Uri.EscapeDataString(UserName.Text.Trim()) & "&password=" & u_password & "&LinkMan=" & Uri.EscapeDataString(LinkMan.Text) & _
        "&Mobile=" & Uri.EscapeDataString(Mobile.Text) & _
        "&Phone=" & Uri.EscapeDataString(Phone.Text) & _
        "&Fax=" & Uri.EscapeDataString(Fax.Text) & _
        "&Address=" & Uri.EscapeDataString(Address.Text) & _
        "&Email=" & Uri.EscapeDataString(Email.Text) & _
        "&QQ=" & Uri.EscapeDataString(QQ.Text) & "&RegCode=" & Uri.EscapeDataString(u_Computerid) & "&PassWord2=" & u_password2

        SumFunctionLibrary = New SumFunctionLibrary

        myResult = SumFunctionLibrary.PostHttpPage(sPostUrl, sPostUrl, PostData)

        ' Only the text inside body is compared, and it must match "OK" or "NO" exactly.
        myResult = SumFunctionLibrary.GetContent(myResult, "<body>", "</body>", 0)

        ' Any other reply, including an empty one, shows no message and leaves the form open.
        If myResult = "OK" Then
            MessageBox.Show("用户信息修改成功!", "提示", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            Me.Close()
        ElseIf myResult = "NO" Then
            MessageBox.Show("用户信息修改失败!", "提示", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


    Private Sub Web1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Web1.DocumentCompleted

        Try

            ' While the browser is still loading, the handler waits for a later completion event.
            If Web1.IsBusy Then Return
            If Wtrue Then Return

            Dim Myresult As String
            Dim Mydoc As String
            Dim SumFunctionLibrary As New SumFunctionLibrary

            Mydoc = Web1.DocumentText
            Myresult = SumFunctionLibrary.GetContent(Mydoc, "<body>", "</body>", 0)

            If Myresult = "OK" Then
                MessageBox.Show("用户信息修改成功!", "提示", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            ElseIf Myresult = "NO" Then
                MessageBox.Show("用户信息修改失败!", "提示", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            End If

            ' After the first page it handles, later loads of Web1 are ignored.
            Wtrue = True

        Catch
            ' Any exception leaves Wtrue unchanged, so a later page can still report a result.
            MessageBox.Show("提交出错！", "提示", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End Try


    End Sub

End Class
