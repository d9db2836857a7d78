' Holds the program's global settings and shared helpers. LoadConfig fills the public fields from
' the machine's MAC address and Config.xml, and other code then reads those fields. getPath maps a
' tree node to a disk path under TaskList; isFolder, isXmlFile and AddNode use it to test nodes
' and to mirror that directory tree into a TreeView recursively. The remaining helpers start
' bundled tools, rewrite a task file's state, append log lines, check numeric text and scan the
' hosts file.
Imports OperClass
Imports System.Text.RegularExpressions
Imports Scripting
Imports System.Management

Module Mod_File

    ''' <summary>
    ''' Default value only; LoadConfig replaces it with the Config.xml value if every earlier read
    ''' in that block succeeds.
    ''' </summary>
    Public Sum_ServerUrl As String = "http://www.datagrab.example/users"
    Public SoftVer As String = Application.ProductVersion
    Public Sum_HostName As String
    Public Sum_RegVer As String
    Public DalvaBexTrue As Boolean = False
    Public MyComputerRegTrue As Boolean = False
    Public MyComputerID As String
    Public Sum_RegTrue As Boolean = False
    Public Sum_username As String
    Public Sum_userpassword As String
    Public folders As Folders
    Public folder As Folder
    Public files As Files
    Public file As File
    ''' <summary>
    ''' Fixed beside the executable; SumLogOut appends here only while IfSaveUserLog is True.
    ''' </summary>
    Public LogTxtPath As String = Application.StartupPath + "\UserLog.txt"
    Public txtProxyAddress As String
    Public txtUserName As String
    Public txtPassword As String
    Public txtDomain As String
    Public Test_Url As String
    Public Reptile_Name As String
    Public txtProxyPort As Integer
    Public SoftIcoTrue As Boolean
    Public chkUseProxy As Boolean
    Public HttpTimeout As Integer
    Public TautologyNum As Integer
    Public ReWebNum As Integer
    Public RuningTaskNum As Integer
    Public IfSaveUserLog As Boolean
    Public TaskTimesXMLPath As String = Application.StartupPath + "\TaskTimesList.xml"
    Public Sub RunRegxeTools()
        On Error Resume Next
        Dim Sum_RegxeToolsPath As String = Application.StartupPath + "\RegExSetup.exe"
        ' Dir returns an empty string when nothing matches, so a missing tool shows an error
        ' instead of reaching Process.Start.
        If Dir(Sum_RegxeToolsPath, FileAttribute.Normal) = "" Then
            MessageBox.Show("正则表达式测试软件不存在！", "出错", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Process.Start(Sum_RegxeToolsPath)
    End Sub
    Public Sub RunGetPageCode()
        On Error Resume Next
        Dim Sum_GetPageCodePath As String = Application.StartupPath + "\GetPageCode.exe"
        If Dir(Sum_GetPageCodePath, FileAttribute.Normal) = "" Then
            MessageBox.Show("网页源码采集器不存在！", "出错", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Process.Start(Sum_GetPageCodePath)
    End Sub
    Public Sub LoadConfig()
        Try
            Dim New_Reg As New RegCheck
            ' A failure here only warns; MyComputerID stays unset and the config block below still
            ' runs.
            MyComputerID = New_Reg.GetMACAddress
        Catch
            MessageBox.Show("硬件码运行出错！", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            Dim Xml As New OperXml()
            Xml.ImportXml(Application.StartupPath + "\Config.xml")
            ' The file stores seconds, so 30 becomes 30000 milliseconds.
            HttpTimeout = CInt(Xml.getXmlNodeText("Configuration", "HttpTimeout")) * 1000
            ' These rely on implicit conversion of node text; a value that cannot convert throws,
            ' leaving every later field unread and showing the reinstall warning.
            TautologyNum = Xml.getXmlNodeText("Configuration", "TautologyNum")
            ReWebNum = Xml.getXmlNodeText("Configuration", "ReWebNum")
            RuningTaskNum = Xml.getXmlNodeText("Configuration", "RuningTaskNum")
            SoftIcoTrue = Xml.getXmlNodeText("Configuration", "SoftIcoTrue")
            chkUseProxy = Xml.getXmlNodeText("Configuration", "chkUseProxy")
            txtProxyAddress = Xml.getXmlNodeText("Configuration", "txtProxyAddress")
            txtProxyPort = Xml.getXmlNodeText("Configuration", "txtProxyPort")
            txtUserName = Xml.getXmlNodeText("Configuration", "txtUserName")
            txtPassword = Xml.getXmlNodeText("Configuration", "txtPassword")
            txtDomain = Xml.getXmlNodeText("Configuration", "txtDomain")
            Test_Url = Xml.getXmlNodeText("Configuration", "Test_Url")
            Reptile_Name = Xml.getXmlNodeText("Configuration", "Reptile_Name")
            IfSaveUserLog = Xml.getXmlNodeText("Configuration", "IfSaveUserLog")
            Sum_ServerUrl = Xml.getXmlNodeText("Configuration", "Sum_ServerUrl")
        Catch
            MessageBox.Show("缺少必要文件,请重新安装软件！", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub EditTaskState(ByVal TaskPath As String, ByVal StateType As String)
        Try
            Dim Task As New System.Xml.XmlDocument
            Task.Load(TaskPath)
            ' Needs a root element Task with a TaskState child; if either is absent, Item returns
            ' Nothing and the assignment throws into the missing-file warning.
            Task.Item("Task").Item("TaskState").InnerText = StateType
            Task.Save(TaskPath)
            Task = Nothing
        Catch
            MessageBox.Show("缺少任务文件！", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Function getPath(ByVal node As TreeNode) As String
        On Error Resume Next
        Dim Str, Str1 As String
        Str = ""
        Str1 = ""
        If Not (node Is Nothing) = True Then
            Str = node.Text
            ' Prefixes each ancestor's text, so a leaf News under 分类目录 under 全能采集 builds
            ' 全能采集\分类目录\News.
            Do While Not (node.Parent Is Nothing)
                Str = node.Parent.Text & "\" + Str
                node = node.Parent
            Loop
        End If
        Str = Application.StartupPath & "\" & Str
        ' Only nodes under the category root map to a path, so StartupPath\全能采集\分类目录\News becomes
        ' StartupPath\TaskList\News; nodes under the running list, elsewhere, or a Nothing node
        ' give an empty string.
        If InStr(Str, "全能采集\分类目录") <> 0 Then
            Str1 = Replace(Str, "全能采集\分类目录", "TaskList")
        ElseIf InStr(Str, "全能采集\正在运行") <> 0 Then
            Str1 = ""
        End If
        Return Str1
    End Function
    Public Function isFolder(ByVal node As TreeNode) As Boolean
        On Error Resume Next
        Dim path As String = getPath(node)
        ' Unmapped nodes get an empty path, which Directory.Exists reports as False, so they never
        ' count as folders.
        Return System.IO.Directory.Exists(path)
    End Function
    Public Function isXmlFile(ByVal node As TreeNode) As Boolean
        On Error Resume Next
        Dim path As String = getPath(node)
        ' Falls through to the default False when the file is missing or lacks the .xml ending.
        If System.IO.File.Exists(path) Then
            If path.ToLower().EndsWith(".xml") Then
                Return True
            End If
        End If
    End Function
    Public Function IsNumber(ByVal strNumber As String) As Boolean
        On Error Resume Next
        Dim objNotNumberPattern As New Regex("[^0-9.-]")
        Dim objTwoDotPattern As New Regex("[0-9]*[.][0-9]*[.][0-9]*")
        Dim objTwoMinusPattern As New Regex("[0-9]*[-][0-9]*[-][0-9]*")
        Dim strValidRealPattern As String = "^([-]|[.]|[-.]|[0-9])[0-9]*[.]*[0-9]+$"
        Dim strValidIntegerPattern As String = "^[-]?[0-9]+$"

        Dim objNumberPattern As New Regex("(" & strValidRealPattern & ")|(" & strValidIntegerPattern & ")")


        ' The text must have only digits, dots and minus signs, no two dots, no two minus signs,
        ' and must match the real or integer pattern. "-1.5" passes; "1.2.3" fails the two-dot
        ' check; "5-" fails only the final pattern; an empty string fails it too.
        If Not objNotNumberPattern.IsMatch(strNumber) _
                            And Not objTwoDotPattern.IsMatch(strNumber) _
                            And Not objTwoMinusPattern.IsMatch(strNumber) _
                            And objNumberPattern.IsMatch(strNumber) Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Sub AddNode(ByVal Node As TreeNode)
        Dim a As Integer, path As String
        Try
            path = getPath(Node)
            Dim dir As New System.IO.DirectoryInfo(path)
            ' Lists subdirectories only, so task files never become nodes here.
            Dim dirs() As System.IO.DirectoryInfo = dir.GetDirectories()
            If dirs.Length > 0 Then
                For a = 0 To dirs.Length - 1
                    addDiretoryToTreeView(Node, dirs(a).Name)
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    'Purpose:添加文件夹至treeview
    Private Sub addDiretoryToTreeView(ByVal node As TreeNode, ByVal text As String)
        Try
            Dim subNode As New TreeNode(text)
            node.Nodes.Add(subNode)
            ' Recursing before the next sibling is added fills the tree depth-first; AddNode and
            ' this method call each other until a directory has no subdirectories.
            AddNode(subNode)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub SumLogOut(ByVal Str As String)
        On Error Resume Next
        If IfSaveUserLog = True Then
            Dim Txt As New Cls_Txt
            ' The timestamp is joined straight to Str with no separator, so callers supply their
            ' own spacing.
            Txt.WriteText(LogTxtPath, 1, Now() & Str)
            Txt = Nothing
        End If
    End Sub
    Public Function CheckHosts() As Boolean
        On Error Resume Next
        Dim Txt As New Cls_Txt
        ' Matches the fragment anywhere in the hosts file's text, in any line, commented or not.
        If InStr(Txt.ReadText(Environment.SystemDirectory & "\Drivers\Etc\hosts"), "datagrab.") > 0 Then
            Return True
        End If
        Return False
    End Function
End Module
