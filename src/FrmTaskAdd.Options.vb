Partial Public Class FrmTaskAdd
    Inherits System.Windows.Forms.Form

    Private Sub Button_InTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_InTxt.Click
        Dim FileStr As String = ""
        Using objDialog As New OpenFileDialog
            objDialog.Title = "导入起始地址列表"
            objDialog.DefaultExt = "txt"                           '欲打开的文件的扩展名
            objDialog.Filter = "文本文件(*.txt)|*.txt"             '读取文本文件
            objDialog.FileName = System.IO.Path.GetFileName(FileStr) '获得文件名
            If objDialog.ShowDialog() = DialogResult.OK Then '确定
                FileStr = objDialog.FileName
            End If
        End Using 'using可以释放占用的资源，不必调用 objDialog.Dispose() 类
        If FileStr = "" Then Exit Sub '取消选择文件
        Try
            Dim txtClass As Cls_Txt
            txtClass = New Cls_Txt()
            Dim tmpStr As String = txtClass.ReadText(FileStr)
            Dim temArr() As String
            temArr = Split(tmpStr, vbCrLf)
            For i As Integer = 0 To UBound(temArr)
                If InStr(temArr(i), "{/}") > 0 Then
                    Dim tmpArry() As String = Split(temArr(i), "{/}")
                    ReDim Preserve tmpArry(3) '不足四段的行，缺少的列留空
                    Dim tmpItem As ListViewItem
                    tmpItem = Lv_PageList.Items.Add(tmpArry(0), 0)
                    tmpItem.SubItems.Add(tmpArry(1))
                    tmpItem.SubItems.Add(tmpArry(2))
                    tmpItem.SubItems.Add(tmpArry(3))
                Else
                    Dim tmpItem As ListViewItem
                    tmpItem = Lv_PageList.Items.Add(temArr(i), 0)
                    tmpItem.SubItems.Add("")
                    tmpItem.SubItems.Add("")
                    tmpItem.SubItems.Add("")
                End If
            Next
        Catch
            MessageBox.Show("导入出错！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/renvonor/help/")
    End Sub

    Private Sub IfNextPage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IfNextPage.CheckedChanged
        NextPageFlag.Enabled = IfNextPage.Checked
        NextPageMaxNum.Enabled = IfNextPage.Checked
        NextPage_Button.Enabled = IfNextPage.Checked
    End Sub

    Private Sub NextPage_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextPage_Button.Click
        Dim position As Integer
        Dim str As String = "{url}" '在指定的位置写入的字符串
        position = NextPageFlag.SelectionStart() '获取当前光标位置
        NextPageFlag.Text = NextPageFlag.Text.Substring(0, position) + str + NextPageFlag.Text.Substring(position) '在光标位置写入str
        NextPageFlag.SelectionStart = position + str.Length() '获取写入str后的光标位置
        NextPageFlag.Focus() '及时获取焦点
    End Sub

    Private Sub TabC_Dh_TQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabC_Dh_TQ.Click
        If TabC_Dh_TQ.SelectedIndex = 2 Then
            TabC_Dh_TQ.SelectTab(0)
            Frm_Replace.StrType = 1
            Frm_Replace.strCode = UrlReplace.Text
            Frm_Replace.Text = "网址替换规则设置"
            Frm_Replace.Show()
        End If
    End Sub

    Private Sub TabControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.Click
        If TabControl2.SelectedIndex = 2 Then
            TabControl2.SelectTab(0)
            Frm_Replace.StrType = 2
            Frm_Replace.strCode = InfoReplace.Text
            Frm_Replace.Text = "采集结果替换规则设置"
            Frm_Replace.Show()
        End If
    End Sub

    Private Sub IFSaveVD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IFSaveVD.CheckedChanged
        VirtualDirectory.Enabled = IFSaveVD.Checked
        If IFSaveVD.Checked = False Then
            VirtualDirectory.Text = ""
        End If
    End Sub

    Private Sub IfWriteTaskLog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IfWriteTaskLog.CheckedChanged
        TaskLogSavePath.Enabled = IfWriteTaskLog.Checked
        Button_LogFilePath.Enabled = IfWriteTaskLog.Checked
        If IfWriteTaskLog.Checked = False Then
            TaskLogSavePath.Text = ""
        End If
    End Sub

    Private Sub Button_LogFilePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_LogFilePath.Click
        Dim FileStr As String = ""
        Using objDialog As New SaveFileDialog
            objDialog.Title = "保存任务日志"
            objDialog.DefaultExt = "txt"
            objDialog.Filter = "文本文件|*.txt"
            objDialog.FileName = System.IO.Path.GetFileName(FileStr) '获得文件名
            If objDialog.ShowDialog() = DialogResult.OK Then '确定
                FileStr = objDialog.FileName
                TaskLogSavePath.Text = FileStr
            End If
        End Using 'using可以释放占用的资源，不必调用 objDialog.Dispose() 类
    End Sub

    Private Sub IfUrlRex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IfUrlRex.CheckedChanged
        LinkLabel1.Visible = IfUrlRex.Checked
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        RunRegxeTools()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        RunGetPageCode()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        LvInfoFlagRerun()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        UrlFlagRerun()
    End Sub

    Private Sub IfVer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IfVer.CheckedChanged
        Info_Flag_R.Enabled = Not IfVer.Checked
        If IfVer.Checked = True Then
            Label_Info_Flag_L.Text = "常量数值:"
        Else
            Label_Info_Flag_L.Text = "前标识符:"
        End If
    End Sub

    Private Sub IFGUID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IFGUID.CheckedChanged
        If IFGUID.Checked = True Then
            Label_Info_Flag_L.Text = "GUID左常量:"
            Label_Info_Flag_R.Text = "GUID右常量:"
        Else
            Label_Info_Flag_L.Text = "前标识符:"
            Label_Info_Flag_R.Text = "后标识符:"
        End If
    End Sub

End Class
