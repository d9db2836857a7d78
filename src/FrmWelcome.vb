Imports System.Threading

''' <summary>
''' Splash form that runs the startup checks on a background thread and hands every result to
''' AddItem, which either updates its label or shows FrmMain and hides itself.
''' </summary>
Public Class FrmWelcome
    ''' <summary>
    ''' Worker started in Load; IsBackground is set so it does not keep the process alive once the
    ''' forms close.
    ''' </summary>
    Private T As Thread

    Public Delegate Sub AddItemCallback(ByVal Str As String, ByVal Str2 As String)

    ''' <summary>
    ''' Dispatches on Str. "OK" shows the main form under the registered edition. "更新" offers to
    ''' start the updater. "信息" puts Str2 in the label. Any other value, including "", shows the
    ''' main form with the shared-edition bar text.
    ''' </summary>
    Private Sub AddItem(ByVal Str As String, ByVal Str2 As String)

        On Error Resume Next
        ' LoadUserConfig calls this from the worker thread, so it re-enters itself on the UI
        ' thread through Invoke before touching any control; Invoke blocks the worker until that
        ' call returns.
        If Me.Label1.InvokeRequired Then
            Dim d As AddItemCallback
            d = New AddItemCallback(AddressOf AddItem)
            Invoke(d, New Object() {Str, Str2})
        Else
            If Str = "OK" Then
                FrmMain.Text = "全能采集 [" & Sum_RegVer & "]"
                FrmMain.Show()
                Hide()
            ElseIf Str = "更新" Then
                ' On Cancel nothing happens here, and the worker goes on to the registration
                ' check, which later calls AddItem again to show the main form.
                If MessageBox.Show("软件有更新版，按[确定]升级!", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                    System.Diagnostics.Process.Start("AutoUpdate.exe")
                    Me.Close()
                End If
            ElseIf Str = "信息" Then
                Label1.Text = Str2
            Else
                FrmMain.Text = "全能采集 [" & Sum_RegVer & "]"
                FrmMain.TxtBar.Text = "共享版用户"
                FrmMain.Show()
                Hide()
            End If
        End If
    End Sub

    Private Sub FrmWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        T = New Thread(AddressOf LoadUserConfig)
        T.IsBackground = True
        T.Start()
    End Sub

    ''' <summary>
    ''' Checks for updates first, then registration. Each step has its own Try, so the registration
    ''' check still runs when the update check throws.
    ''' </summary>
    Private Sub LoadUserConfig()
        Dim objOperXml As OperClass.OperXml
        Dim objRegCheck As RegCheck
        objOperXml = New OperClass.OperXml
        Try
            AddItem("信息", "正在下载更新库...")
            objOperXml.ImportXml(Application.StartupPath & "\UpdateList.xml")
            Dim AutoURL As String = objOperXml.getXmlNodeText("AutoUpdater", "Updateserver")
            Dim NewUrl As String = AutoURL + "/UpdateList.xml"
            Dim NewFile As String = Application.StartupPath + "\UpdateFile\UpdateList.xml"
            ' DownFile swallows its own errors, so a failed download leaves whatever file already
            ' sits at this path to be read on the next line.
            DownFile(NewUrl, NewFile, 888)
            objOperXml.ImportXml(Application.StartupPath + "\UpdateFile\UpdateList.xml")
            Dim NewVer As String = objOperXml.getXmlNodeText("AutoUpdater", "SoftVer")
            ' Skips the comparison when the version node is empty or reads "<error>".
            If NewVer <> "" And NewVer <> "<error>" Then
                If NewVer <> SoftVer Then
                    AddItem("信息", "程序有更新版,请运行升级程序更新...")
                    ' The first call updates the label; this one asks the user whether to upgrade.
                    AddItem("更新", "程序有更新版,请运行升级程序更新...")
                Else
                    AddItem("信息", "您的程序已经是最新版,不需要更新...")
                End If
            End If
        Catch
            AddItem("信息", "下载更新库出错.")
            Thread.Sleep(1000)
        End Try
        AddItem("信息", "欢迎使用《深维全能信息采集软件》 正在启动...")
        objRegCheck = New RegCheck
        MyComputerID = CStr(objRegCheck.GetMACAddress())
        Try
            objOperXml.ImportXml(Application.StartupPath + "\Files\UserConfig.xml")
            Sum_HostName = objOperXml.getXmlNodeText("NorrivelSoft", "HostName")
            Sum_RegVer = objOperXml.getXmlNodeText("NorrivelSoft", "RegVer")
            Dim RegOK As String = objOperXml.getXmlNodeText("NorrivelSoft", "RegOk")
            Dim RegID As String
            Dim Para As Integer
            ' Maps the edition name to the code passed to RegCount: 个人版 → 1, 专业版 → 3, 企业版 → 5, any
            ' other text → 7.
            If Sum_RegVer = "个人版" Then
                Para = 1
            ElseIf Sum_RegVer = "专业版" Then
                Para = 3
            ElseIf Sum_RegVer = "企业版" Then
                Para = 5
            Else
                Para = 7
            End If
            RegID = CStr(objRegCheck.RegCount(MyComputerID, CShort(Para)))
            ' Registration holds only when the value computed from this machine's MAC address
            ' equals the stored RegOk text; otherwise the edition drops to 共享版.
            If RegID = RegOK Then
                Sum_RegTrue = True
                AddItem("OK", "")
            Else
                Sum_RegVer = "共享版"
                Sum_RegTrue = False
                AddItem("", "")
            End If
        Catch
            AddItem("信息", "获取注册信息出错.")
            Thread.Sleep(1000)
            ' Any failure while reading the config still opens the main form, through the non-"OK"
            ' branch of AddItem.
            AddItem("", "")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the response body at URL into Filename, overwriting it. An empty URL returns without
    ''' touching the file, and any exception ends the copy silently.
    ''' </summary>
    Private Sub DownFile(ByVal URL As String, ByVal Filename As String, ByVal n As Integer)
        If URL = "" Then
            Exit Sub
        End If
        Try
            Dim Request As System.Net.HttpWebRequest = TryCast(System.Net.WebRequest.Create(URL), System.Net.HttpWebRequest)
            Request.Timeout = 6000
            Request.AllowAutoRedirect = True
            Request.MaximumAutomaticRedirections = 3
            ' This limit is measured in kilobytes, so the response headers may total up to 4 KB.
            Request.MaximumResponseHeadersLength = 4
            Dim Response As System.Net.HttpWebResponse
            Response = DirectCast(Request.GetResponse, System.Net.HttpWebResponse)
            Dim s As System.IO.Stream
            s = Response.GetResponseStream
            Dim fs As System.IO.Stream
            fs = New System.IO.FileStream(Filename, System.IO.FileMode.Create)
            Dim Buffer() As Byte
            ' The upper bound is inclusive, so the buffer holds 1025 bytes.
            ReDim Buffer(1024)
            Dim ReadCount As Integer = s.Read(Buffer, 0, Buffer.Length)
            While ReadCount > 0
                fs.Write(Buffer, 0, ReadCount)
                ReadCount = s.Read(Buffer, 0, Buffer.Length)
            End While
            fs.Close()
            s.Close()
        Catch
        End Try
    End Sub

End Class
