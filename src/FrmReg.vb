''' <summary>
''' Registration dialog that shows this machine's ID and host name and checks the entered code for
''' the chosen edition. The expected code comes from RegCheck.RegCount, given MyComputerID and the
''' edition number. On a match, it writes the host name, edition and code into the user config file
''' and closes the form.
''' </summary>
Public Class FrmReg

    Private Sub FrmReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComputerID.Text = MyComputerID
        HostName.Text = Sum_HostName
        RegVer.SelectedIndex = 0
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''*********************************************************************
    ''核对注册码，正确的写入 Files\UserConfig.xml，下次启动时生效
    ''*********************************************************************
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim objRegCheck As New RegCheck
        Dim RegOK As String = RegCode.Text.Trim()
        Dim Para As Integer
        ' The editions map to the same numbers as FrmWelcome's check at start.
        If RegVer.Text = "个人版" Then
            Para = 1
        ElseIf RegVer.Text = "专业版" Then
            Para = 3
        ElseIf RegVer.Text = "企业版" Then
            Para = 5
        Else
            ' Any other edition text, including an empty one, maps to 7.
            Para = 7
        End If
        ' The comparison is plain text against the trimmed input, so outer spaces are ignored but
        ' a letter-case difference rejects the code.
        If CStr(objRegCheck.RegCount(MyComputerID, CShort(Para))) <> RegOK Then
            MessageBox.Show("注册码错误，请核对后重新输入！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            Dim xmlData As New System.Xml.XmlDocument()
            xmlData.Load(Application.StartupPath & "\Files\UserConfig.xml")
            ' Item returns Nothing for an absent element, so a missing node throws into the Catch
            ' before Save runs and nothing is written.
            xmlData.Item("NorrivelSoft").Item("HostName").InnerText = HostName.Text
            xmlData.Item("NorrivelSoft").Item("RegVer").InnerText = RegVer.Text
            xmlData.Item("NorrivelSoft").Item("RegOk").InnerText = RegOK
            xmlData.Save(Application.StartupPath & "\Files\UserConfig.xml")
            MessageBox.Show("注册成功，重新启动软件后生效！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("出错原因：" & ex.Message, "出错", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
