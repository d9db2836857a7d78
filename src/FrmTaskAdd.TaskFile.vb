' Loads a saved task definition from XML into this form's controls and list views, records which
' item folder the user picks in the tree, and writes the form's settings back to an XML task file
' when OK is pressed. ReadXml fills the controls, and the tree handler stores the chosen folder
' path and name in the form fields ItemPath and Itemname. Button_Ok_Click uses those fields to
' build the target file name, falling back to TaskFilePath and TaskFileName when no folder was
' chosen. After writing the file, it deletes the old file if the path changed, then passes the new
' path to CreateXml.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Xml
Partial Public Class FrmTaskAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values are looked up by parent path plus element name, and checkbox and number settings are
    ''' converted implicitly from the node text. For example, "True" sets Checked to True. Any
    ''' failure in a conversion or lookup jumps to the Catch, leaving the controls that were already
    ''' filled in place.
    ''' </summary>
    Private Sub ReadXml(ByVal XmlFilePath As String)
        Try
            Dim xmlfile As New OperClass.OperXml
            xmlfile.ImportXml(XmlFilePath)
            TaskName.Text = xmlfile.getXmlNodeText("Task", "TaskName")
            IndexUrl.Text = xmlfile.getXmlNodeText("Task", "IndexUrl")
            TaskRemark.Text = xmlfile.getXmlNodeText("Task", "TaskRemark")
            ' Stored in the form field T_ItemName rather than shown in a control.
            T_ItemName = xmlfile.getXmlNodeText("Task", "ItemName")
            IfGetCharset.Checked = xmlfile.getXmlNodeText("Task", "IfGetCharset")
            SiteCharset.Text = xmlfile.getXmlNodeText("Task", "SiteCharset")
            IfLogin.Checked = xmlfile.getXmlNodeText("Task", "IfLogin")
            SiteCookies.Text = xmlfile.getXmlNodeText("Task", "SiteCookies")
            ' CInt throws on non-numeric text, and assigning Value outside the control's Minimum
            ' and Maximum throws ArgumentOutOfRangeException; both end in the Catch.
            ThreeNum.Value = CInt(xmlfile.getXmlNodeText("Task", "ThreeNum"))
            GetPauseNum.Value = CInt(xmlfile.getXmlNodeText("Task", "GetPauseNum"))
            PauseTimes.Value = CInt(xmlfile.getXmlNodeText("Task", "PauseTimes"))
            IfWriteTaskLog.Checked = xmlfile.getXmlNodeText("Task", "IfWriteTaskLog")
            TaskLogSavePath.Text = xmlfile.getXmlNodeText("Task", "TaskLogSavePath")
            IfShowTaskLogList.Checked = xmlfile.getXmlNodeText("Task", "IfShowTaskLogList")
            IfShowTaskUrlList.Checked = xmlfile.getXmlNodeText("Task", "IfShowTaskUrlList")
            IfShowTaskDownFileList.Checked = xmlfile.getXmlNodeText("Task", "IfShowTaskDownFileList")
            IfSaveInfoUrl.Checked = xmlfile.getXmlNodeText("Task", "IfSaveInfoUrl")
            IfSaveInfoHtmlCode.Checked = xmlfile.getXmlNodeText("Task", "IfSaveInfoHtmlCode")
            IfSaveGetTime.Checked = xmlfile.getXmlNodeText("Task", "IfSaveGetTime")
            IfSaveEmail.Checked = xmlfile.getXmlNodeText("Task", "IfSaveEmail")
            IfSaveImages.Checked = xmlfile.getXmlNodeText("Task", "IfSaveImages")
            IfSaveFlash.Checked = xmlfile.getXmlNodeText("Task", "IfSaveFlash")

            ' Database-save settings are read from the DataSave child of Task rather than from
            ' Task itself.
            IfSaveTempData.Checked = xmlfile.getXmlNodeText("Task/DataSave", "IfSaveTempData")
            IfSaveDataBase.Checked = xmlfile.getXmlNodeText("Task/DataSave", "IfSaveDataBase")
            SaveAccess.Checked = xmlfile.getXmlNodeText("Task/DataSave", "SaveAccess")
            SaveSqlServer.Checked = xmlfile.getXmlNodeText("Task/DataSave", "SaveSqlServer")
            SaveMySql.Checked = xmlfile.getXmlNodeText("Task/DataSave", "SaveMySql")
            SaveOracle.Checked = xmlfile.getXmlNodeText("Task/DataSave", "SaveOracle")
            DataSource.Text = xmlfile.getXmlNodeText("Task/DataSave", "DataSource")
            IfSqlSentence.Checked = xmlfile.getXmlNodeText("Task/DataSave", "IfSqlSentence")
            SaveDataTableName.Text = xmlfile.getXmlNodeText("Task/DataSave", "SaveDataTableName")
            IfLoseError.Checked = xmlfile.getXmlNodeText("Task/DataSave", "IfLoseError")
            IfDelTempData.Checked = xmlfile.getXmlNodeText("Task/DataSave", "IfDelTempData")
            SaveDateNum.Value = xmlfile.getXmlNodeText("Task/DataSave", "SaveDateNum")
            ' Each item in these lists is one row, and its fields are reached through XmlNode's
            ' child-name indexer. A child element missing from an older file returns Nothing, so
            ' reading its InnerText throws NullReferenceException and ends the load.
            Dim PageList As XmlNodeList = xmlfile.GetNodeList("Task/PageList")
            Dim UrlList As XmlNodeList = xmlfile.GetNodeList("Task/UrlList")
            Dim InfoList As XmlNodeList = xmlfile.GetNodeList("Task/InfoList")
            Dim i As Integer
            Dim lvi As ListViewItem
            For i = 0 To PageList.Count - 1
                ' A page row holds the URL template as its text, then StartID, OVerID and UpdateID
                ' as subitems 1 to 3.
                lvi = Lv_PageList.Items.Add(PageList.Item(i)("UrlTemp").InnerText)
                lvi.SubItems.AddRange(New String() {PageList.Item(i)("StartID").InnerText, PageList.Item(i)("OVerID").InnerText, PageList.Item(i)("UpdateID").InnerText})
            Next i
            For i = 0 To UrlList.Count - 1
                ' URL rows are numbered from 1, so the first node (i = 0) shows "1". ImageIndex 0
                ' takes the first image of the list's ImageList.
                Dim Lvi1 As ListViewItem = Lv_UrlList.Items.Add(CStr(i + 1))
                Lvi1.ImageIndex = 0
                ' The order of these calls fixes each value's subitem index: PageName is 1 and
                ' IfUrlRex is 5, so IfGetBound below lands at 6 and FilterCode at 15.
                Lvi1.SubItems.AddRange(New String() {UrlList.Item(i)("PageName").InnerText, UrlList.Item(i)("PageType").InnerText, UrlList.Item(i)("NextPageUrlFlag").InnerText, UrlList.Item(i)("IFUrlRepeat").InnerText, UrlList.Item(i)("IfUrlRex").InnerText})
                Lvi1.SubItems.Add(UrlList.Item(i)("IfGetBound").InnerText)
                Lvi1.SubItems.Add(UrlList.Item(i)("GetBound_L").InnerText)
                Lvi1.SubItems.Add(UrlList.Item(i)("GetBound_R").InnerText)
                Lvi1.SubItems.Add(UrlList.Item(i)("IfGet_Repeat").InnerText)
                Lvi1.SubItems.Add(UrlList.Item(i)("Repeat_Flag").InnerText)
                Lvi1.SubItems.Add(UrlList.Item(i)("UrlReplace").InnerText)
                Lvi1.SubItems.Add(UrlList.Item(i)("IfNextPage").InnerText)
                Lvi1.SubItems.Add(UrlList.Item(i)("NextPageFlag").InnerText)
                Lvi1.SubItems.Add(UrlList.Item(i)("NextPageMaxNum").InnerText)
                Lvi1.SubItems.Add(UrlList.Item(i)("FilterCode").InnerText)
            Next i
            For i = 0 To InfoList.Count - 1
                ' Only InfoName, FieldName and VirtualDirectory are trimmed; the left and right
                ' flags and the other values keep their surrounding whitespace.
                Dim I_info As ListViewItem = LV_InfoFlag.Items.Add(InfoList.Item(i)("InfoName").InnerText.Trim)
                I_info.SubItems.AddRange(New String() {InfoList.Item(i)("FieldName").InnerText.Trim, InfoList.Item(i)("Info_Flag_L").InnerText, InfoList.Item(i)("Info_Flag_R").InnerText})
                ' These sixteen values fill subitems 4 to 19 in this order, after the four columns
                ' added above.
                I_info.SubItems.Add(InfoList.Item(i)("IfDelHtml").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("IfDelPBN").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("InfoNotNull").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("IFInfoRepeat").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("IfDownPic").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("IfDownFlash").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("DownSavePath").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("IFSaveVD").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("VirtualDirectory").InnerText.Trim)
                I_info.SubItems.Add(InfoList.Item(i)("IfAutoSubdirectory").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("InfoReplace").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("IfSaveDownPicAdd").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("DownMax").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("IFGetAllHtml").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("IFVer").InnerText)
                I_info.SubItems.Add(InfoList.Item(i)("IFGUID").InnerText)
            Next i
            xmlfile = Nothing
        Catch ex As Exception
            ' The message says the task file could not be read and suggests upgrading it, which is
            ' where files lacking the elements read above end up. The same text is logged through
            ' SumLogOut.
            MessageBox.Show(ex.Message & vbCrLf & "读取任务文件出错！请升级任务文件。", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SumLogOut("读取任务文件出错！请升级任务文件 " & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' On Error Resume Next swallows any failure and continues with the following statement. So
    ''' ItemPath and Itemname can still be updated even if getPath or GetFolder fails.
    ''' </summary>
    Private Sub TreeView_ItemPath_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView_ItemPath.AfterSelect
        On Error Resume Next
        If TreeView_ItemPath.Nodes.Count = 0 Then Exit Sub
        Dim selectnode As TreeNode
        selectnode = TreeView_ItemPath.SelectedNode
        ' The node with this fixed label is ignored, so ItemPath and Itemname keep their previous
        ' values.
        If selectnode.Text = "全能采集" Then
            Exit Sub
        End If
        Dim path As String = getPath(selectnode)
        ' The folder field is only refreshed for folder nodes, while ItemPath and Itemname are set
        ' for any selected node.
        If isFolder(selectnode) Then
            folder = fso.GetFolder(path)
        End If
        ItemPath = path
        Itemname = selectnode.Text
    End Sub

    Private Sub Button_Ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Ok.Click
        ' Only an empty name is rejected; a name made of spaces passes and becomes part of the
        ' file name.
        If TaskName.Text = "" Then
            MessageBox.Show("任务名称不能为空!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TaskName.SelectAll()
            Exit Sub
        Else
            Dim title As String
            ' With ItemPath "C:\Items\A" and TaskName "Demo", title becomes "C:\Items\A\Demo.xml".
            ' With no folder chosen, the existing file path is reused, so changing TaskName alone
            ' does not rename the file.
            If ItemPath <> "" Then
                title = ItemPath & "\" & TaskName.Text & ".xml"
            Else
                title = TaskFilePath
                Itemname = TaskFileName
            End If
            ' CompareMethod.Text makes the comparison case-insensitive, so a path that differs
            ' only in letter case counts as the same file and skips the overwrite check.
            If TaskFilePath = "" Or StrComp(title, TaskFilePath, CompareMethod.Text) <> 0 Then
                ' A new task, or an edit that moves the task: a non-empty Dir result means a file
                ' with this name already exists.
                If Dir(title) <> "" Then
                    ' Cancelling marks the name red and returns before anything is written or
                    ' deleted.
                    If MessageBox.Show("此任务名已存在,确定将覆盖原任务!", "警告", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) <> DialogResult.OK Then
                        TaskName.ForeColor = Color.Red
                        Exit Sub
                    End If
                End If
            End If

            Try
                ' A Nothing encoding makes the writer emit UTF-8 and omit the encoding attribute.
                ' The file at title is created or truncated at this point.
                Dim IXmlText As New Xml.XmlTextWriter(title, Nothing)
                IXmlText.Formatting = Xml.Formatting.Indented '输出为缩进格式  
                IXmlText.WriteStartDocument() '写开始符 
                IXmlText.WriteComment("深维全能信息采集软件任务属性,下载地址：Http://Www.download.example")
                IXmlText.WriteStartElement("Task")
                ' The Version attribute is a fixed string; ReadXml above does not read it.
                IXmlText.WriteAttributeString("Version", "1.7.1")
                IXmlText.WriteElementString("TaskName", TaskName.Text)
                IXmlText.WriteElementString("IndexUrl", IndexUrl.Text)
                IXmlText.WriteElementString("TaskRemark", TaskRemark.Text)
                IXmlText.WriteElementString("ItemName", Itemname)
                ' Booleans and numbers are converted implicitly to text such as "True" or "5",
                ' which is the form ReadXml converts back.
                IXmlText.WriteElementString("IfGetCharset", IfGetCharset.Checked)
                IXmlText.WriteElementString("SiteCharset", SiteCharset.Text)
                IXmlText.WriteElementString("IfLogin", IfLogin.Checked)
                IXmlText.WriteElementString("SiteCookies", SiteCookies.Text)
                IXmlText.WriteElementString("ThreeNum", ThreeNum.Value)
                IXmlText.WriteElementString("GetPauseNum", GetPauseNum.Value)
                IXmlText.WriteElementString("PauseTimes", PauseTimes.Value)
                IXmlText.WriteElementString("IfWriteTaskLog", IfWriteTaskLog.Checked)
                IXmlText.WriteElementString("TaskLogSavePath", TaskLogSavePath.Text)
                IXmlText.WriteElementString("IfShowTaskLogList", IfShowTaskLogList.Checked)
                IXmlText.WriteElementString("IfShowTaskUrlList", IfShowTaskUrlList.Checked)
                IXmlText.WriteElementString("IfShowTaskDownFileList", IfShowTaskDownFileList.Checked)
                ' Run-state counters and RunTime are reset on every save, so saving an existing
                ' task clears its progress values in the file.
                IXmlText.WriteElementString("TaskState", "0")
                IXmlText.WriteElementString("InfoNum", "0")
                IXmlText.WriteElementString("WebPageNum", "0")
                IXmlText.WriteElementString("TaskPercent", "0")
                IXmlText.WriteElementString("RunTime", "00:00:00")
                IXmlText.WriteElementString("IfSaveInfoUrl", IfSaveInfoUrl.Checked)
                IXmlText.WriteElementString("IfSaveInfoHtmlCode", IfSaveInfoHtmlCode.Checked)
                IXmlText.WriteElementString("IfSaveGetTime", IfSaveGetTime.Checked)
                IXmlText.WriteElementString("IfSaveEmail", IfSaveEmail.Checked)
                IXmlText.WriteElementString("IfSaveImages", IfSaveImages.Checked)
                IXmlText.WriteElementString("IfSaveFlash", IfSaveFlash.Checked)

                ' Only the top-level Task elements above are written in this method; the DataSave,
                ' PageList, UrlList and InfoList sections that ReadXml reads are not written here.
                IXmlText.WriteEndElement()
                IXmlText.WriteEndDocument()
                IXmlText.Flush()
                ' The writer is closed before the old file is deleted and CreateXml is called, so
                ' the new file is no longer held open by this writer.
                IXmlText.Close()
                ' Editing a task whose target path changed: the old file is deleted once the new
                ' one is written, before CreateXml lists the folder.
                If TaskFilePath <> "" And StrComp(title, TaskFilePath, CompareMethod.Text) <> 0 Then fso.DeleteFile(TaskFilePath, False)
                ' CreateXml receives the path of the file just written.
                CreateXml(title)
            Catch ex As Exception
                ' Failures from writing, from deleting the old file or from CreateXml all arrive
                ' here; they are shown to the user and logged with the same prefix.
                MessageBox.Show(ex.Message, "A.创建任务出错！", MessageBoxButtons.OK, MessageBoxIcon.Error)
                SumLogOut("A.创建任务出错 " & ex.Message)
            End Try
        End If
    End Sub

End Class
