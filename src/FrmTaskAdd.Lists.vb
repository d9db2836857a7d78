' Builds a task file from this form's settings and manages the three list views whose rows feed
' it. The add, edit, delete and clear handlers keep Lv_PageList and Lv_UrlList in a fixed column
' layout, and CreateXml later reads those columns by index, so column positions are a contract
' between the handlers and the writer. CreateXml opens an existing file, appends one DataSave
' block plus one element per list row under the Task root, saves, refreshes the main window's file
' list and closes the form. Shared editor controls are loaded from a selected row and reset after
' each add or edit.
Imports System.Xml
Partial Public Class FrmTaskAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends to the file at FileName rather than rebuilding it: existing children of Task are
    ''' kept, so calling this twice on the same file leaves two DataSave blocks. Any exception,
    ''' including a missing file or a missing Task root, is caught below and the form stays open.
    ''' </summary>
    Private Sub CreateXml(ByVal FileName As String)
        Try
            Dim xmldoc As New XmlDocument
            ' With no resolver, Load does not fetch external resources such as DTDs or entities
            ' that the file refers to.
            xmldoc.XmlResolver = Nothing
            xmldoc.Load(FileName)
            ' SelectSingleNode on the document matches only a root element named Task; if the root
            ' has another name, xmlroot is Nothing and the first AppendChild on it throws, which
            ' lands in the Catch.
            Dim xmlroot As XmlNode = xmldoc.SelectSingleNode("Task")


            Dim DataSave, IfSaveTempData, IfSaveDataBase, SaveAccess, SaveSqlServer, SaveMySql, SaveOracle, DataSource, IfSqlSentence, SaveDataTableName, IfLoseError, IfDelTempData, SaveDateNum As XmlElement
            DataSave = xmldoc.CreateElement("DataSave")
            IfSaveTempData = xmldoc.CreateElement("IfSaveTempData")
            ' Checked is a Boolean, so the stored text is "True" or "False"; readers of this file
            ' must parse those words.
            IfSaveTempData.InnerText = Me.IfSaveTempData.Checked
            IfSaveDataBase = xmldoc.CreateElement("IfSaveDataBase")
            IfSaveDataBase.InnerText = Me.IfSaveDataBase.Checked
            SaveAccess = xmldoc.CreateElement("SaveAccess")
            SaveAccess.InnerText = Me.SaveAccess.Checked
            SaveSqlServer = xmldoc.CreateElement("SaveSqlServer")
            SaveSqlServer.InnerText = Me.SaveSqlServer.Checked
            SaveMySql = xmldoc.CreateElement("SaveMySql")
            SaveMySql.InnerText = Me.SaveMySql.Checked
            SaveOracle = xmldoc.CreateElement("SaveOracle")
            SaveOracle.InnerText = Me.SaveOracle.Checked
            DataSource = xmldoc.CreateElement("DataSource")
            DataSource.InnerText = Me.DataSource.Text
            IfSqlSentence = xmldoc.CreateElement("IfSqlSentence")
            IfSqlSentence.InnerText = Me.IfSqlSentence.Checked
            SaveDataTableName = xmldoc.CreateElement("SaveDataTableName")
            SaveDataTableName.InnerText = Me.SaveDataTableName.Text
            IfLoseError = xmldoc.CreateElement("IfLoseError")
            IfLoseError.InnerText = Me.IfLoseError.Checked
            IfDelTempData = xmldoc.CreateElement("IfDelTempData")
            IfDelTempData.InnerText = Me.IfDelTempData.Checked
            SaveDateNum = xmldoc.CreateElement("SaveDateNum")
            ' Value is a Decimal from the numeric control, written as its plain string form, e.g.
            ' 3 becomes "3".
            SaveDateNum.InnerText = Me.SaveDateNum.Value

            ' Child order inside DataSave is fixed by these appends, not by the declaration order
            ' above.
            DataSave.AppendChild(IfSaveTempData)
            DataSave.AppendChild(IfSaveDataBase)
            DataSave.AppendChild(SaveAccess)
            DataSave.AppendChild(SaveSqlServer)
            DataSave.AppendChild(SaveMySql)
            DataSave.AppendChild(SaveOracle)
            DataSave.AppendChild(DataSource)
            DataSave.AppendChild(IfSqlSentence)
            DataSave.AppendChild(SaveDataTableName)
            DataSave.AppendChild(IfLoseError)
            DataSave.AppendChild(IfDelTempData)
            DataSave.AppendChild(SaveDateNum)

            xmlroot.AppendChild(DataSave)

            '内容网址节点
            Dim UrlList As XmlElement
            Dim PageName_list, PageType_list, NextPageUrlFlag_list, IFUrlRepeat_list, IfUrlRex_list, IfGetBound_list, GetBound_L_list, GetBound_R_list As XmlElement
            Dim IfGet_Repeat_list, Repeat_Flag_list, UrlReplace_list, IfNextPage_list, NextPageFlag_list, NextPageMaxNum_list, FilterCode_list As XmlElement
            Dim i As Integer = 0
            ' One UrlList element per row. Column 0, the 1-based order number set by
            ' B_UrlFlag_Add_Click and renumbered on delete, is not written; row order in the file
            ' carries that information.
            For i = 0 To Lv_UrlList.Items.Count - 1
                UrlList = xmldoc.CreateElement("UrlList")
                PageName_list = xmldoc.CreateElement("PageName")
                ' SubItems(1) through SubItems(15) must stay in the order B_UrlFlag_Add_Click adds
                ' them and B_UrlFlag_Edit_Click writes them; inserting a column there shifts every
                ' mapping below.
                PageName_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(1).Text
                PageType_list = xmldoc.CreateElement("PageType")
                PageType_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(2).Text
                NextPageUrlFlag_list = xmldoc.CreateElement("NextPageUrlFlag")
                NextPageUrlFlag_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(3).Text

                IFUrlRepeat_list = xmldoc.CreateElement("IFUrlRepeat")
                IFUrlRepeat_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(4).Text
                IfUrlRex_list = xmldoc.CreateElement("IfUrlRex")
                IfUrlRex_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(5).Text
                IfGetBound_list = xmldoc.CreateElement("IfGetBound")
                IfGetBound_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(6).Text
                GetBound_L_list = xmldoc.CreateElement("GetBound_L")
                GetBound_L_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(7).Text
                GetBound_R_list = xmldoc.CreateElement("GetBound_R")
                GetBound_R_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(8).Text
                IfGet_Repeat_list = xmldoc.CreateElement("IfGet_Repeat")
                IfGet_Repeat_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(9).Text
                Repeat_Flag_list = xmldoc.CreateElement("Repeat_Flag")
                Repeat_Flag_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(10).Text
                UrlReplace_list = xmldoc.CreateElement("UrlReplace")
                UrlReplace_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(11).Text
                IfNextPage_list = xmldoc.CreateElement("IfNextPage")
                IfNextPage_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(12).Text
                NextPageFlag_list = xmldoc.CreateElement("NextPageFlag")
                NextPageFlag_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(13).Text
                NextPageMaxNum_list = xmldoc.CreateElement("NextPageMaxNum")
                NextPageMaxNum_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(14).Text
                FilterCode_list = xmldoc.CreateElement("FilterCode")
                FilterCode_list.InnerText = Lv_UrlList.Items.Item(i).SubItems(15).Text

                UrlList.AppendChild(PageName_list)
                UrlList.AppendChild(PageType_list)
                UrlList.AppendChild(NextPageUrlFlag_list)
                UrlList.AppendChild(IFUrlRepeat_list)
                UrlList.AppendChild(IfUrlRex_list)
                UrlList.AppendChild(IfGetBound_list)
                UrlList.AppendChild(GetBound_L_list)
                UrlList.AppendChild(GetBound_R_list)
                UrlList.AppendChild(IfGet_Repeat_list)
                UrlList.AppendChild(Repeat_Flag_list)
                UrlList.AppendChild(UrlReplace_list)
                UrlList.AppendChild(IfNextPage_list)
                UrlList.AppendChild(NextPageFlag_list)
                UrlList.AppendChild(NextPageMaxNum_list)
                UrlList.AppendChild(FilterCode_list)
                xmlroot.AppendChild(UrlList)
            Next '内容网址

            Dim InfoList As XmlElement
            '内容采集项目
            Dim InfoName_, FieldName, DownSavePath, Info_Flag_L, Info_Flag_R, IfDelHtml, IfDelPBN, InfoNotNull As XmlElement
            Dim IFInfoRepeat, IfDownPic, IfDownFlash, IFSaveVD, VirtualDirectory, IfAutoSubdirectory, InfoReplace As XmlElement
            Dim IfSaveDownPicAdd, DownMax, IFGetAllHtml, IFVer, IFGUID As XmlElement
            ' One InfoList element per row of LV_InfoFlag. Only the name, field name and virtual
            ' directory are trimmed; the left and right flags, replace text and save path keep
            ' their surrounding whitespace.
            For i = 0 To LV_InfoFlag.Items.Count - 1
                InfoList = xmldoc.CreateElement("InfoList")
                Dim strInfoName As String = LV_InfoFlag.Items.Item(i).Text.Trim
                Dim strFieldName As String = LV_InfoFlag.Items.Item(i).SubItems(1).Text.Trim
                Dim strInfo_Flag_L As String = LV_InfoFlag.Items.Item(i).SubItems(2).Text
                Dim strInfo_Flag_R As String = LV_InfoFlag.Items.Item(i).SubItems(3).Text
                ' Converting the cell text to Boolean and back normalises it: "true" or "TRUE" are
                ' written as "True". Text that is not a Boolean word raises an exception, which
                ' aborts the whole save through the Catch before anything is written.
                Dim strIfDelHtml As Boolean = LV_InfoFlag.Items.Item(i).SubItems(4).Text
                Dim strIfDelPBN As Boolean = LV_InfoFlag.Items.Item(i).SubItems(5).Text
                Dim strInfoNotNull As Boolean = LV_InfoFlag.Items.Item(i).SubItems(6).Text
                Dim strIFInfoRepeat As Boolean = LV_InfoFlag.Items.Item(i).SubItems(7).Text
                Dim strIfDownPic As Boolean = LV_InfoFlag.Items.Item(i).SubItems(8).Text
                Dim strIfDownFlash As Boolean = LV_InfoFlag.Items.Item(i).SubItems(9).Text
                Dim strDownSavePath As String = LV_InfoFlag.Items.Item(i).SubItems(10).Text
                Dim strIFSaveVD As Boolean = LV_InfoFlag.Items.Item(i).SubItems(11).Text
                Dim strVirtualDirectory As String = LV_InfoFlag.Items.Item(i).SubItems(12).Text.Trim
                Dim strIfAutoSubdirectory As Boolean = LV_InfoFlag.Items.Item(i).SubItems(13).Text
                Dim strInfoReplace As String = LV_InfoFlag.Items.Item(i).SubItems(14).Text
                Dim strIfSaveDownPicAdd As Boolean = LV_InfoFlag.Items.Item(i).SubItems(15).Text
                ' DownMax is kept as a string, so whatever the cell holds, numeric or not, is
                ' written unchanged.
                Dim strDownMax As String = LV_InfoFlag.Items.Item(i).SubItems(16).Text
                Dim strIFGetAllHtml As Boolean = LV_InfoFlag.Items.Item(i).SubItems(17).Text
                Dim strIFVer As Boolean = LV_InfoFlag.Items.Item(i).SubItems(18).Text
                Dim strIFGUID As Boolean = LV_InfoFlag.Items.Item(i).SubItems(19).Text

                ' The elements are appended in the same order as columns 0 to 19 of the list view,
                ' which keeps the file layout aligned with the column layout.
                InfoName_ = xmldoc.CreateElement("InfoName")
                InfoName_.InnerText = strInfoName
                InfoList.AppendChild(InfoName_)

                FieldName = xmldoc.CreateElement("FieldName")
                FieldName.InnerText = strFieldName
                InfoList.AppendChild(FieldName)

                Info_Flag_L = xmldoc.CreateElement("Info_Flag_L")
                Info_Flag_L.InnerText = strInfo_Flag_L
                InfoList.AppendChild(Info_Flag_L)

                Info_Flag_R = xmldoc.CreateElement("Info_Flag_R")
                Info_Flag_R.InnerText = strInfo_Flag_R
                InfoList.AppendChild(Info_Flag_R)

                IfDelHtml = xmldoc.CreateElement("IfDelHtml")
                IfDelHtml.InnerText = strIfDelHtml
                InfoList.AppendChild(IfDelHtml)

                IfDelPBN = xmldoc.CreateElement("IfDelPBN")
                IfDelPBN.InnerText = strIfDelPBN
                InfoList.AppendChild(IfDelPBN)

                InfoNotNull = xmldoc.CreateElement("InfoNotNull")
                InfoNotNull.InnerText = strInfoNotNull
                InfoList.AppendChild(InfoNotNull)

                IFInfoRepeat = xmldoc.CreateElement("IFInfoRepeat")
                IFInfoRepeat.InnerText = strIFInfoRepeat
                InfoList.AppendChild(IFInfoRepeat)

                IfDownPic = xmldoc.CreateElement("IfDownPic")
                IfDownPic.InnerText = strIfDownPic
                InfoList.AppendChild(IfDownPic)

                IfDownFlash = xmldoc.CreateElement("IfDownFlash")
                IfDownFlash.InnerText = strIfDownFlash
                InfoList.AppendChild(IfDownFlash)

                DownSavePath = xmldoc.CreateElement("DownSavePath")
                DownSavePath.InnerText = strDownSavePath
                InfoList.AppendChild(DownSavePath)

                IFSaveVD = xmldoc.CreateElement("IFSaveVD")
                IFSaveVD.InnerText = strIFSaveVD
                InfoList.AppendChild(IFSaveVD)

                VirtualDirectory = xmldoc.CreateElement("VirtualDirectory")
                VirtualDirectory.InnerText = strVirtualDirectory
                InfoList.AppendChild(VirtualDirectory)

                IfAutoSubdirectory = xmldoc.CreateElement("IfAutoSubdirectory")
                IfAutoSubdirectory.InnerText = strIfAutoSubdirectory
                InfoList.AppendChild(IfAutoSubdirectory)

                InfoReplace = xmldoc.CreateElement("InfoReplace")
                InfoReplace.InnerText = strInfoReplace
                InfoList.AppendChild(InfoReplace)

                IfSaveDownPicAdd = xmldoc.CreateElement("IfSaveDownPicAdd")
                IfSaveDownPicAdd.InnerText = strIfSaveDownPicAdd
                InfoList.AppendChild(IfSaveDownPicAdd)

                DownMax = xmldoc.CreateElement("DownMax")
                DownMax.InnerText = strDownMax
                InfoList.AppendChild(DownMax)

                IFGetAllHtml = xmldoc.CreateElement("IFGetAllHtml")
                IFGetAllHtml.InnerText = strIFGetAllHtml
                InfoList.AppendChild(IFGetAllHtml)

                IFVer = xmldoc.CreateElement("IFVer")
                IFVer.InnerText = strIFVer
                InfoList.AppendChild(IFVer)

                IFGUID = xmldoc.CreateElement("IFGUID")
                IFGUID.InnerText = strIFGUID
                InfoList.AppendChild(IFGUID)

                xmlroot.AppendChild(InfoList)

            Next '内容采集项目
            Dim PageList As XmlElement
            Dim UrlTemp_, OverID_, StartID_, UpdateID_ As XmlElement
            Dim strUrlTemp As String
            Dim strOverID As String
            Dim strStartID As String
            Dim strUpdateID As String
            ' One PageList element per URL template row. Column 0 is the template, and columns 1
            ' to 3 are start, end and update values, as stored by B_PageList_Add_Click.
            For i = 0 To Lv_PageList.Items.Count - 1
                PageList = xmldoc.CreateElement("PageList")
                strUrlTemp = Lv_PageList.Items.Item(i).Text
                strStartID = Lv_PageList.Items.Item(i).SubItems(1).Text
                strOverID = Lv_PageList.Items.Item(i).SubItems(2).Text
                strUpdateID = Lv_PageList.Items.Item(i).SubItems(3).Text

                UrlTemp_ = xmldoc.CreateElement("UrlTemp")
                UrlTemp_.InnerText = strUrlTemp

                StartID_ = xmldoc.CreateElement("StartID")
                StartID_.InnerText = strStartID

                ' The element name is spelled OVerID, and XML names are case-sensitive, so any
                ' code reading the file has to use this exact casing.
                OverID_ = xmldoc.CreateElement("OVerID")
                OverID_.InnerText = strOverID

                UpdateID_ = xmldoc.CreateElement("UpdateID")
                UpdateID_.InnerText = strUpdateID


                PageList.AppendChild(UrlTemp_)
                PageList.AppendChild(StartID_)
                PageList.AppendChild(OverID_)
                PageList.AppendChild(UpdateID_)
                xmlroot.AppendChild(PageList)
            Next
            ' Nothing reaches disk until this line, so a failure in any loop above leaves the file
            ' as it was.
            xmldoc.Save(FileName)

            xmlroot = Nothing
            xmldoc = Nothing

            ' After a successful save, the main window's listing for the selected tree node is
            ' reloaded so the new task appears there. An empty path skips the reload, and the form
            ' closes either way.
            Dim CurSelectPath As String = Mod_File.getPath(FrmMain.TreeView.SelectedNode)
            If CurSelectPath <> "" Then FrmMain.ListFiles(CurSelectPath, False, FrmMain.TreeView.SelectedNode.Text)
            Me.Close()
        Catch ex As Exception
            ' Errors are both shown to the user and passed to SumLogOut with the same message, so
            ' the log holds the same text the user saw.
            MessageBox.Show(ex.Message, "B.创建任务文件出错！", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SumLogOut("B.创建任务文件出错 " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Copies the first selected row back into the editor controls so it can be changed with
    ''' B_PageList_Edit_Click. The event also fires when the selection is cleared, hence the count
    ''' guard.
    ''' </summary>
    Private Sub Lv_PageList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv_PageList.SelectedIndexChanged
        ' With On Error Resume Next a failing statement is skipped, so for example a value that
        ' cannot become a Decimal for UpdateID leaves that control unchanged while the other
        ' fields still load.
        On Error Resume Next
        If Lv_PageList.SelectedItems.Count = 0 Then Exit Sub
        Dim i As Int32 = Lv_PageList.SelectedItems(0).Index
        UrlTemp.Text = Lv_PageList.Items(i).Text.Trim
        StartID.Text = Lv_PageList.Items.Item(i).SubItems(1).Text.Trim
        OverID.Text = Lv_PageList.Items.Item(i).SubItems(2).Text.Trim
        UpdateID.Value = Lv_PageList.Items.Item(i).SubItems(3).Text.Trim
    End Sub


    ''' <summary>
    ''' Inserts the {page} placeholder at the caret in the URL template box and leaves the caret
    ''' just after it. Any selected text is kept, not replaced, because only SelectionStart is used.
    ''' </summary>
    Private Sub B_Insert_Var_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Insert_Var.Click
        On Error Resume Next
        Dim sel As Integer
        Dim addString As String = "{page}"
        sel = UrlTemp.SelectionStart
        UrlTemp.Text = UrlTemp.Text.Substring(0, sel) & addString & _
        UrlTemp.Text.Substring(sel)
        ' Example: with text "list_.htm" and the caret at 5, the text becomes "list_{page}.htm"
        ' and the caret moves to 5 + 6 = 11, right after the placeholder.
        UrlTemp.SelectionStart = sel + addString.Length
        UrlTemp.Focus()
    End Sub

    ''' <summary>
    ''' Adds a URL template row after validating the editors, marking the label of the first bad
    ''' field red and stopping there.
    ''' </summary>
    Private Sub B_PageList_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_PageList_Add.Click
        On Error Resume Next
        If UrlTemp.Text = "" Then L_UrlTemp.ForeColor = Color.Red : Exit Sub
        ' Start and end values are optional together, but if either one is filled in, both must
        ' pass IsNumber. An empty start with end "10" is rejected at the start check.
        If StartID.Text <> "" Or OverID.Text <> "" Then
            If IsNumber(StartID.Text) = False Then L_StartID.ForeColor = Color.Red : StartID.Select() : Exit Sub
            If IsNumber(OverID.Text) = False Then L_OverID.ForeColor = Color.Red : OverID.Select() : Exit Sub
        End If
        Dim i As Int32
        ' Rejects a template that already exists in column 0, so each template appears only once
        ' in the list.
        For i = 0 To Lv_PageList.Items.Count - 1
            If Lv_PageList.Items.Item(i).Text = UrlTemp.Text Then L_UrlTemp.ForeColor = Color.Red : UrlTemp.Select() : Exit Sub
        Next
        Dim lvn As ListViewItem
        ' Row layout is template, start, end, update, matching the indexes CreateXml and
        ' Lv_PageList_SelectedIndexChanged read.
        lvn = Lv_PageList.Items.Add(UrlTemp.Text, 0)
        lvn.SubItems.Add(StartID.Text)
        lvn.SubItems.Add(OverID.Text)
        lvn.SubItems.Add(UpdateID.Value)
        L_UrlTemp.ForeColor = Color.Black
        L_StartID.ForeColor = Color.Black
        L_OverID.ForeColor = Color.Black
        L_UpdateID.ForeColor = Color.Black
        UrlTemp.Text = ""
        StartID.Text = ""
        OverID.Text = ""
        ' Editors are cleared for the next entry, and UpdateID returns to its default of 1.
        UpdateID.Value = 1
    End Sub
    ''' <summary>
    ''' Overwrites the first selected row with the editor values. Confirmation is asked before
    ''' validation, so a rejected field after OK exits with the row unchanged, and unlike adding, no
    ''' duplicate-template check is made.
    ''' </summary>
    Private Sub B_PageList_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_PageList_Edit.Click
        On Error Resume Next
        If Lv_PageList.SelectedItems.Count = 0 Then Exit Sub
        If MessageBox.Show("确定需要修改选中项？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            If UrlTemp.Text = "" Then L_UrlTemp.ForeColor = Color.Red : Exit Sub
            If StartID.Text <> "" Or OverID.Text <> "" Then
                If IsNumber(StartID.Text) = False Then L_StartID.ForeColor = Color.Red : StartID.Select() : Exit Sub
                If IsNumber(OverID.Text) = False Then L_OverID.ForeColor = Color.Red : OverID.Select() : Exit Sub
            End If
            Dim i As Int32 = Lv_PageList.SelectedItems(0).Index
            Lv_PageList.Items.Item(i).Text = UrlTemp.Text
            Lv_PageList.Items.Item(i).SubItems(1).Text = StartID.Text
            Lv_PageList.Items.Item(i).SubItems(2).Text = OverID.Text
            Lv_PageList.Items(i).SubItems(3).Text = UpdateID.Value
            Lv_PageList.Items.Item(i).ImageIndex = 0
            L_UrlTemp.ForeColor = Color.Black
            L_StartID.ForeColor = Color.Black
            L_OverID.ForeColor = Color.Black
            UrlTemp.Text = ""
            StartID.Text = ""
            OverID.Text = ""
            UpdateID.Value = 1
        End If
    End Sub

    ''' <summary>
    ''' Removes only the first selected row, even when several are selected.
    ''' </summary>
    Private Sub B_PageList_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_PageList_Del.Click
        If Lv_PageList.SelectedItems.Count = 0 Then Exit Sub
        If MessageBox.Show("确定删除选中项？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            Lv_PageList.SelectedItems.Item(0).Remove()
        End If
    End Sub

    ''' <summary>
    ''' Empties the whole template list after confirmation; the editor controls are left as they
    ''' are.
    ''' </summary>
    Private Sub B_PageList_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_PageList_Clear.Click
        If MessageBox.Show("确定需要清空地址列表？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Exit Sub
        Lv_PageList.Items.Clear()
    End Sub

    ''' <summary>
    ''' Adds a page rule row to Lv_UrlList. The page name must be non-empty and not already present
    ''' in column 1, and a page marked as a navigation page must have a next-page URL flag.
    ''' </summary>
    Private Sub B_UrlFlag_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_UrlFlag_Add.Click
        On Error Resume Next
        If PageName.Text = "" Then L_PageName.ForeColor = Color.Red : Exit Sub
        Dim i As Int32
        For i = 0 To Lv_UrlList.Items.Count - 1
            If Lv_UrlList.Items.Item(i).SubItems(1).Text = PageName.Text Then L_PageName.ForeColor = Color.Red : PageName.Select() : MessageBox.Show("此页面名称已经存在,请修改后再添加!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

        Next
        Dim strpageType As String
        ' PageType checked means the navigation-page type string is stored; unchecked stores the
        ' final-page string. Only the navigation type requires NextPageUrlFlag.
        If PageType.Checked Then
            strpageType = "导航页"
            If NextPageUrlFlag.Text = "" Then L_UrlFlag.ForeColor = Color.Red : MessageBox.Show("导航页必需填写下一页网址标识!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        Else
            strpageType = "最终页面"
        End If
        Dim strorder As Int32
        ' Column 0 holds a 1-based order number: with three existing rows the new row gets 4.
        ' B_UrlFlag_Del_Click renumbers after removals so the sequence stays contiguous.
        strorder = Lv_UrlList.Items.Count + 1
        With Lv_UrlList
            Dim LI As ListViewItem
            LI = .Items.Add(strorder)
            LI.ImageIndex = 0
            ' Checked values are converted to "True"/"False" text. The order here, columns 1 to
            ' 15, is the layout CreateXml reads back by index.
            LI.SubItems.AddRange(New String() {PageName.Text, strpageType, NextPageUrlFlag.Text, IFUrlRepeat.Checked, IfUrlRex.Checked})
            LI.SubItems.Add(IfGetBound.Checked)
            LI.SubItems.Add(GetBound_L.Text)
            LI.SubItems.Add(GetBound_R.Text)
            LI.SubItems.Add(IfGet_Repeat.Checked)
            LI.SubItems.Add(Repeat_Flag.Text)
            LI.SubItems.Add(UrlReplace.Text)
            LI.SubItems.Add(IfNextPage.Checked)
            LI.SubItems.Add(NextPageFlag.Text)
            LI.SubItems.Add(NextPageMaxNum.Text)
            LI.SubItems.Add(FilterCode.Text)
            LI = Nothing
        End With
        ' Resetting the editors after each successful add leaves them ready for the next rule.
        UrlFlagRerun()
    End Sub
    ''' <summary>
    ''' Restores every page-rule editor to its default: navigation type checked, all options off,
    ''' text fields empty, a default next-page link pattern containing {url}, and a next-page limit
    ''' of 10. It also clears any red validation labels.
    ''' </summary>
    Private Sub UrlFlagRerun()
        L_PageName.ForeColor = Color.Black
        L_UrlFlag.ForeColor = Color.Black
        PageName.Text = ""
        NextPageUrlFlag.Text = ""
        PageType.Checked = True
        IFUrlRepeat.Checked = False
        IfUrlRex.Checked = False

        IfGetBound.Checked = False
        GetBound_L.Text = ""
        GetBound_R.Text = ""
        IfGet_Repeat.Checked = False
        Repeat_Flag.Text = ""
        UrlReplace.Text = ""
        IfNextPage.Checked = False
        NextPageFlag.Text = "<a href=""{url}"">下一页</a>"
        NextPageMaxNum.Text = "10"
        FilterCode.Text = ""
    End Sub

    ''' <summary>
    ''' Updates the first selected page rule. Validation runs before the confirmation prompt, unlike
    ''' B_PageList_Edit_Click, and the order number in column 0 is not changed.
    ''' </summary>
    Private Sub B_UrlFlag_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_UrlFlag_Edit.Click
        On Error Resume Next
        If Lv_UrlList.SelectedItems.Count = 0 Then Exit Sub
        If PageName.Text = "" Then L_PageName.ForeColor = Color.Red : Exit Sub
        Dim i As Int32
        ' The duplicate-name check skips selected rows, so a rule may keep its own name. With
        ' several rows selected, every selected row is skipped, though only the first is updated
        ' below.
        For i = 0 To Lv_UrlList.Items.Count - 1
            If Lv_UrlList.Items.Item(i).Selected = False Then
                If Lv_UrlList.Items.Item(i).SubItems(1).Text = PageName.Text Then L_PageName.ForeColor = Color.Red : PageName.Select() : MessageBox.Show("页面名称已经存在,请修改后再添加!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
            End If
        Next
        Dim strpageType As String
        If PageType.Checked Then
            If NextPageUrlFlag.Text = "" Then L_UrlFlag.ForeColor = Color.Red : MessageBox.Show("导航页必需填写下一页网址标识!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
            strpageType = "导航页"
        Else
            strpageType = "最终页面"
        End If
        If MessageBox.Show("确定需要修改选中项？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            Dim n As Int32 = Lv_UrlList.SelectedItems(0).Index
            Lv_UrlList.Items.Item(n).ImageIndex = 0
            Lv_UrlList.Items.Item(n).SubItems(1).Text = PageName.Text
            Lv_UrlList.Items.Item(n).SubItems(2).Text = strpageType
            Lv_UrlList.Items.Item(n).SubItems(3).Text = NextPageUrlFlag.Text
            Lv_UrlList.Items.Item(n).SubItems(4).Text = IFUrlRepeat.Checked
            Lv_UrlList.Items.Item(n).SubItems(5).Text = IfUrlRex.Checked

            Lv_UrlList.Items.Item(n).SubItems(6).Text = IfGetBound.Checked
            Lv_UrlList.Items.Item(n).SubItems(7).Text = GetBound_L.Text
            Lv_UrlList.Items.Item(n).SubItems(8).Text = GetBound_R.Text
            Lv_UrlList.Items.Item(n).SubItems(9).Text = IfGet_Repeat.Checked
            Lv_UrlList.Items.Item(n).SubItems(10).Text = Repeat_Flag.Text
            Lv_UrlList.Items.Item(n).SubItems(11).Text = UrlReplace.Text
            Lv_UrlList.Items.Item(n).SubItems(12).Text = IfNextPage.Checked
            Lv_UrlList.Items.Item(n).SubItems(13).Text = NextPageFlag.Text
            Lv_UrlList.Items.Item(n).SubItems(14).Text = NextPageMaxNum.Text
            Lv_UrlList.Items.Item(n).SubItems(15).Text = FilterCode.Text
            UrlFlagRerun()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the first selected page rule, then renumbers the remaining rows. Example: with rows
    ''' 1, 2, 3, deleting row 2 leaves the old row 3 renumbered as 2.
    ''' </summary>
    Private Sub B_UrlFlag_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_UrlFlag_Del.Click
        On Error Resume Next
        If Lv_UrlList.SelectedItems.Count = 0 Then Exit Sub
        If MessageBox.Show("确定需要删除选中项？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Exit Sub
        Lv_UrlList.SelectedItems.Item(0).Remove()
        Dim i As Integer
        For i = 0 To Lv_UrlList.Items.Count - 1
            Lv_UrlList.Items.Item(i).Text = i + 1
        Next
        UrlFlagRerun()
    End Sub

    ''' <summary>
    ''' Clears every page rule after confirmation and resets the editors, so the next added rule
    ''' starts again at order number 1.
    ''' </summary>
    Private Sub B_UrlFlag_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_UrlFlag_Clear.Click
        On Error Resume Next
        If MessageBox.Show("确定需要清空地址列表？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Exit Sub
        Lv_UrlList.Items.Clear()
        UrlFlagRerun()
    End Sub


End Class
