' Shows the program's saved settings in a dialog, writes edits back to Config.xml beside the
' executable, and tests proxy settings before they are saved. On load, controls are filled from
' shared settings values, and the startup box is filled from the registry entry "Norrivel". On
' save, each value goes into a child element of Configuration, Mod_File.LoadConfig rereads the
' file, and then the registry entry is written or deleted.
Imports System.Xml
Public Class FrmSystem
    Private Sub Sys_chkUseProxy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sys_chkUseProxy.CheckedChanged
        SetupEnabled()
    End Sub

    ''' <summary>
    ''' The proxy checkbox controls the address, credentials, port, test URL and test button
    ''' together. This runs only through CheckedChanged, which fires only when Checked actually
    ''' changes.
    ''' </summary>
    Private Sub SetupEnabled()
        Sys_txtProxyAddress.Enabled = Sys_chkUseProxy.Checked
        Sys_txtUserName.Enabled = Sys_txtProxyAddress.Enabled
        Sys_txtPassword.Enabled = Sys_txtProxyAddress.Enabled
        Sys_txtDomain.Enabled = Sys_txtProxyAddress.Enabled
        Sys_txtProxyPort.Enabled = Sys_txtProxyAddress.Enabled
        Sys_Test_Url.Enabled = Sys_txtProxyAddress.Enabled
        Button3.Enabled = Sys_txtProxyAddress.Enabled
    End Sub

    Private Sub Sys_SoftIcoTrue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sys_SoftIcoTrue.CheckedChanged
        FrmMain.Notifyicon.Visible = Sys_SoftIcoTrue.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim rg As Class_Regedit
            Dim xmlData As New XmlDocument() '请求一个xmlData来存储数据
            ' Each Item lookup below expects the element to exist under Configuration. A missing
            ' element gives Nothing, and the resulting exception goes to the Catch before Save.
            xmlData.Load(Application.StartupPath & "\Config.xml") '加载数据

            ' Stored in the spinner's units. Load shows HttpTimeout divided by 1000, so 30000
            ' appears as 30.
            xmlData.Item("Configuration").Item("HttpTimeout").InnerText = Sys_HttpTimeout.Value
            xmlData.Item("Configuration").Item("TautologyNum").InnerText = Sys_TautologyNum.Value
            xmlData.Item("Configuration").Item("ReWebNum").InnerText = Sys_ReWebNum.Value
            xmlData.Item("Configuration").Item("RuningTaskNum").InnerText = Sys_RuningTaskNum.Value
            ' Booleans are written as their string form, "True" or "False".
            xmlData.Item("Configuration").Item("SoftIcoTrue").InnerText = Sys_SoftIcoTrue.Checked
            xmlData.Item("Configuration").Item("chkUseProxy").InnerText = Sys_chkUseProxy.Checked
            xmlData.Item("Configuration").Item("txtProxyAddress").InnerText = Sys_txtProxyAddress.Text
            xmlData.Item("Configuration").Item("txtUserName").InnerText = Sys_txtUserName.Text
            xmlData.Item("Configuration").Item("txtPassword").InnerText = Sys_txtPassword.Text
            xmlData.Item("Configuration").Item("txtDomain").InnerText = Sys_txtDomain.Text
            xmlData.Item("Configuration").Item("txtProxyPort").InnerText = Sys_txtProxyPort.Text
            xmlData.Item("Configuration").Item("Test_Url").InnerText = Sys_Test_Url.Text
            xmlData.Item("Configuration").Item("Reptile_Name").InnerText = Sys_Reptile_Name.Text
            xmlData.Item("Configuration").Item("IfSaveUserLog").InnerText = IfSaveUserLog.Checked
            xmlData.Save(Application.StartupPath & "\Config.xml") '保存配置
            xmlData = Nothing
            ' Close does not end this handler. The reload and registry steps below still run
            ' afterwards.
            Me.Close()

            ' Rereads the file just saved, so the shared values reflect the edits.
            Mod_File.LoadConfig()
            rg = New Class_Regedit
            ' The startup state is kept in the registry, not in Config.xml. A failure here shows
            ' the error dialog even though the file is already saved.
            If IfWinRum.Checked = True Then
                rg.WriteReg(Application.StartupPath & "\TelneTo.exe", "Norrivel")
            Else
                rg.DelectReg("Norrivel")
            End If

            MessageBox.Show("设置成功", "提示", MessageBoxButtons.OK)
        Catch ex As Exception
            MessageBox.Show("出错原因：" & ex.Message, "出错", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FrmSystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ties this dialog to the main form as its owner.
        Me.Owner = FrmMain

        Sys_HttpTimeout.Value = HttpTimeout / 1000
        Sys_TautologyNum.Value = TautologyNum
        Sys_ReWebNum.Value = ReWebNum
        Sys_RuningTaskNum.Value = RuningTaskNum
        ' Setting this raises Sys_SoftIcoTrue_CheckedChanged when the value differs, so the tray icon
        ' changes at once, and Cancel does not undo it.
        Sys_SoftIcoTrue.Checked = SoftIcoTrue

        Sys_chkUseProxy.Checked = chkUseProxy
        Sys_txtProxyAddress.Text = txtProxyAddress
        Sys_txtUserName.Text = txtUserName
        Sys_txtPassword.Text = txtPassword
        Sys_txtDomain.Text = txtDomain
        Sys_txtProxyPort.Text = txtProxyPort

        Sys_Test_Url.Text = Test_Url
        Sys_Reptile_Name.Text = Reptile_Name
        IfSaveUserLog.Checked = Mod_File.IfSaveUserLog
        ' The checkbox shows whether the "Norrivel" registry entry is currently present.
        IfWinRum.Checked = New Class_Regedit().ReadReg("Norrivel")
    End Sub

    ''' <summary>
    ''' Fetches the test page through the proxy as it stands in the dialog.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Sfl As New SumFunctionLibrary
        ' Uses unsaved dialog values. Seconds become milliseconds, so 30 becomes 30000. Val reads
        ' leading digits, so "8080x" gives 8080 and non-numeric text gives 0. Any non-empty page
        ' text counts as success.
        If Sfl.GetPageCode(Sys_Test_Url.Text, "Default", "", Sys_HttpTimeout.Value * 1000, True, Sys_txtProxyAddress.Text, Val(Sys_txtProxyPort.Text),
                           Sys_txtUserName.Text, Sys_txtPassword.Text, Sys_txtDomain.Text) <> "" Then
            MessageBox.Show("代理服务器连接成功", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("代理服务器连接失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub IfWinRum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IfWinRum.CheckedChanged

    End Sub
End Class
