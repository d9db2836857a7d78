' Edits a task's settings on this form by moving data between two ListViews and the input
' controls: Lv_UrlList holds URL rules and LV_InfoFlag holds data-field rules. Selecting a row
' copies its columns into the controls by fixed column position. Add and edit write the controls
' back in that same order, so the column layout is a contract shared by the add, edit and
' selection handlers. CheckedChanged handlers enable, disable or clear dependent inputs. Other
' buttons open folder and file dialogs or fill the FrmAccess, FrmSqlServer and FrmCookie forms
' from this form's fields.
Option Strict Off
Option Explicit On
Imports System.IO

Partial Public Class FrmTaskAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the selected URL rule's columns 1 to 15 into the controls. With On Error Resume Next,
    ''' a missing sub-item or unparsable text skips only that assignment, so a short or malformed
    ''' row still fills whatever it can.
    ''' </summary>
    Private Sub Lv_UrlList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles Lv_UrlList.SelectedIndexChanged
        On Error Resume Next
        ' SelectedIndexChanged also fires when a row is deselected, and the selection is then
        ' empty.
        If Lv_UrlList.SelectedItems.Count = 0 Then Exit Sub
        Dim RowIndex As Integer = Lv_UrlList.SelectedItems(0).Index
        PageName.Text = Lv_UrlList.Items.Item(RowIndex).SubItems(1).Text
        Dim strUrlType As String = Lv_UrlList.Items.Item(RowIndex).SubItems(2).Text
        If strUrlType = "导航页" Then
            PageType.Checked = True
        Else
            PageType1.Checked = True
        End If
        NextPageUrlFlag.Text = Lv_UrlList.Items.Item(RowIndex).SubItems(3).Text
        ' CBool parses text such as "True" or "False". Any other text raises an error that is
        ' skipped, so the checkbox keeps its previous state.
        IFUrlRepeat.Checked = CBool(Lv_UrlList.Items.Item(RowIndex).SubItems(4).Text)
        IfUrlRex.Checked = CBool(Lv_UrlList.Items.Item(RowIndex).SubItems(5).Text)
        IfGetBound.Checked = CBool(Lv_UrlList.Items.Item(RowIndex).SubItems(6).Text)
        GetBound_L.Text = Lv_UrlList.Items.Item(RowIndex).SubItems(7).Text
        GetBound_R.Text = Lv_UrlList.Items.Item(RowIndex).SubItems(8).Text
        IfGet_Repeat.Checked = CBool(Lv_UrlList.Items.Item(RowIndex).SubItems(9).Text)
        Repeat_Flag.Text = Lv_UrlList.Items.Item(RowIndex).SubItems(10).Text
        UrlReplace.Text = Lv_UrlList.Items.Item(RowIndex).SubItems(11).Text
        IfNextPage.Checked = CBool(Lv_UrlList.Items.Item(RowIndex).SubItems(12).Text)
        NextPageFlag.Text = Lv_UrlList.Items.Item(RowIndex).SubItems(13).Text
        NextPageMaxNum.Text = Lv_UrlList.Items.Item(RowIndex).SubItems(14).Text
        FilterCode.Text = Lv_UrlList.Items.Item(RowIndex).SubItems(15).Text
    End Sub

    ''' <summary>
    ''' Moves the selected URL rule one row up. The top row (index 0) cannot move, so the handler
    ''' returns.
    ''' </summary>
    Private Sub B_Lv_UrlList_U_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles B_Lv_UrlList_U.Click
        On Error Resume Next
        If Lv_UrlList.SelectedItems.Count = 0 Then Exit Sub
        Dim RowIndex As Integer
        RowIndex = Lv_UrlList.SelectedItems(0).Index
        If RowIndex = 0 Then Exit Sub
        ' The same ListViewItem object is reinserted, so its sub-items travel with it and need no
        ' copying.
        Dim TempItem As ListViewItem = Lv_UrlList.SelectedItems(0)
        ' The item is removed and then reinserted one slot higher, which pushes the former
        ' neighbour down into RowIndex.
        Lv_UrlList.Items.Remove(TempItem)
        Lv_UrlList.Items.Insert(RowIndex - 1, TempItem)
        ' Column 0 of Lv_UrlList holds the row position, so both swapped rows are renumbered.
        ' Moving row 3 up puts it at index 1 with text "2", and the row it passed drops to index 2
        ' with text "3".
        Lv_UrlList.Items(RowIndex - 1).Text = RowIndex
        Lv_UrlList.Items(RowIndex).Text = RowIndex + 1
    End Sub

    ''' <summary>
    ''' Moves the selected URL rule one row down, mirroring the move-up handler. The last row cannot
    ''' move.
    ''' </summary>
    Private Sub B_Lv_UrlList_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles B_Lv_UrlList_M.Click
        On Error Resume Next
        If Lv_UrlList.SelectedItems.Count = 0 Then Exit Sub
        Dim RowIndex As Integer = Lv_UrlList.SelectedItems(0).Index
        If RowIndex = Lv_UrlList.Items.Count - 1 Then Exit Sub
        Dim TempItem As ListViewItem = Lv_UrlList.SelectedItems(0)
        Lv_UrlList.Items.Remove(TempItem)
        Lv_UrlList.Items.Insert(RowIndex + 1, TempItem)
        ' Renumbers both swapped rows. Moving index 1 (text "2") down puts it at index 2 with text
        ' "3", and the row it passed goes to index 1 with text "2". Under Option Strict Off the
        ' integers convert to text implicitly.
        Lv_UrlList.Items(RowIndex + 1).Text = RowIndex + 2
        Lv_UrlList.Items(RowIndex).Text = RowIndex + 1
    End Sub

    Private Sub IfGet_Repeat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles IfGet_Repeat.CheckedChanged
        ' Repeat_Flag can be edited only while IfGet_Repeat is checked. Unchecking the box also
        ' empties the field, so no old flag value remains in it.
        Repeat_Flag.Enabled = IfGet_Repeat.Checked
        If IfGet_Repeat.Checked = False Then Repeat_Flag.Text = ""
    End Sub

    ''' <summary>
    ''' Adds a data-field rule. It validates the inputs, rejects a duplicate name or field name,
    ''' creates the download folder if needed, then appends a row with column 0 plus sub-items 1 to
    ''' 19 and resets the inputs.
    ''' </summary>
    Private Sub B_InfoFlag_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles B_InfoFlag_Add.Click
        ' An empty name only turns its label red. The colour stays until LvInfoFlagRerun sets it
        ' back to black.
        If InfoName.Text = "" Then
            L_InfoName.ForeColor = System.Drawing.Color.Red
            Exit Sub
        End If
        ' When IFGUID is checked, both markers may be empty. Otherwise the left marker is
        ' required, and the right marker is also required unless IfVer is checked.
        If IFGUID.Checked = False Then
            If Info_Flag_L.Text = "" Then
                Label_Info_Flag_L.ForeColor = System.Drawing.Color.Red
                Exit Sub
            ElseIf IfVer.Checked = False And Info_Flag_R.Text = "" Then
                Label_Info_Flag_R.ForeColor = System.Drawing.Color.Red
                Exit Sub
            End If
        End If

        Dim i As Integer
        Dim TempItem As ListViewItem
        ' A name that matches any existing row jumps to Line0. The field name is compared only
        ' when it is non-empty, so several rows may share an empty field name.
        For i = 0 To Me.LV_InfoFlag.Items.Count - 1
            If LV_InfoFlag.Items(i).Text = InfoName.Text Then
                GoTo Line0
            Else
                If FieldName.Text <> "" Then
                    If Me.LV_InfoFlag.Items(i).SubItems(1).Text = FieldName.Text Then GoTo Line1
                End If
            End If
        Next
        '如果保存的是图片或者Flash那么需要继续判断下载保存目录是否存在
        If IfDownPic.Checked = True Or IfDownFlash.Checked = True Then
            Try
                ' The folder is created only when it does not exist. Any exception shows the
                ' message and leaves the list unchanged.
                If fso.FolderExists(DownSavePath.Text) = False Then
                    fso.CreateFolder(DownSavePath.Text)
                End If
            Catch P_Err As Exception
                MessageBox.Show("下载选项中的保存目录填写不正确！", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If
        ' Items.Add returns the new row. Sub-items are appended in column order, and that order
        ' must match the indices in LV_InfoFlag_SelectedIndexChanged and B_InfoFlag_Edit_Click.
        TempItem = Me.LV_InfoFlag.Items.Add(InfoName.Text)
        TempItem.SubItems.AddRange(New String() {FieldName.Text, Info_Flag_L.Text, Info_Flag_R.Text})
        ' Under Option Strict Off, each Boolean passed here is stored as the text "True" or
        ' "False", which CBool turns back into a Boolean when the row is selected.
        TempItem.SubItems.Add(IfDelHtml.Checked)
        TempItem.SubItems.Add(IfDelPBN.Checked)
        TempItem.SubItems.Add(InfoNotNull.Checked)
        TempItem.SubItems.Add(IFInfoRepeat.Checked)
        TempItem.SubItems.Add(IfDownPic.Checked)
        TempItem.SubItems.Add(IfDownFlash.Checked)
        TempItem.SubItems.Add(DownSavePath.Text)
        TempItem.SubItems.Add(IFSaveVD.Checked)
        TempItem.SubItems.Add(VirtualDirectory.Text)
        TempItem.SubItems.Add(IfAutoSubdirectory.Checked)
        TempItem.SubItems.Add(InfoReplace.Text)
        TempItem.SubItems.Add(IfSaveDownPicAdd.Checked)
        ' The value is stored as text in column 16 and read back with CDec.
        TempItem.SubItems.Add(DownMax.Value)
        TempItem.SubItems.Add(IFGetAllHtml.Checked)
        TempItem.SubItems.Add(IfVer.Checked)
        TempItem.SubItems.Add(IFGUID.Checked)

        TempItem = Nothing
        ' The controls are cleared only after a successful add, so a rejected entry stays in the
        ' form for correction.
        LvInfoFlagRerun()
        Exit Sub
' Line0 is reached only from the duplicate-name check and Line1 only from the duplicate-field
' check. In both cases no row is added.
Line0:
        L_InfoName.ForeColor = System.Drawing.Color.Red
        InfoName.Select()
        MessageBox.Show("该数据名称已经存在！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub
Line1:
        FieldName_L.ForeColor = System.Drawing.Color.Red
        FieldName.Select()
        MessageBox.Show("该字段名称已经存在！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Resets every LV_InfoFlag input and the two marker labels. IFGetAllHtml defaults to checked,
    ''' the other checkboxes to unchecked, and DownMax to 0. Unchecking IfDownPic and IfDownFlash
    ''' runs their handlers, which disable the path box and the browse button.
    ''' </summary>
    Private Sub LvInfoFlagRerun()
        L_InfoName.ForeColor = System.Drawing.Color.Black
        Label_Info_Flag_L.ForeColor = System.Drawing.Color.Black
        Label_Info_Flag_R.ForeColor = System.Drawing.Color.Black
        InfoName.Text = ""
        FieldName.Text = ""
        Info_Flag_L.Text = ""
        Info_Flag_R.Text = ""
        IfDelHtml.Checked = False
        IfDelPBN.Checked = False
        InfoNotNull.Checked = False
        IFInfoRepeat.Checked = False
        IfDownPic.Checked = False
        IfDownFlash.Checked = False
        DownSavePath.Text = ""
        IFSaveVD.Checked = False
        VirtualDirectory.Text = ""
        IfAutoSubdirectory.Checked = False
        InfoReplace.Text = ""
        DownMax.Value = 0
        IFGetAllHtml.Checked = True
        IfVer.Checked = False
        IFGUID.Checked = False
        IfSaveDownPicAdd.Checked = False
    End Sub

    ''' <summary>
    ''' Loads the selected data-field row into the inputs, using the column order written by the add
    ''' handler. As with the URL list, a failing assignment is skipped and the rest continue.
    ''' </summary>
    Private Sub LV_InfoFlag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles LV_InfoFlag.SelectedIndexChanged
        On Error Resume Next
        If LV_InfoFlag.SelectedItems.Count = 0 Then Exit Sub
        Dim RowIndex As Integer = LV_InfoFlag.SelectedItems(0).Index
        InfoName.Text = LV_InfoFlag.SelectedItems(0).Text
        FieldName.Text = LV_InfoFlag.Items(RowIndex).SubItems(1).Text
        Info_Flag_L.Text = LV_InfoFlag.Items(RowIndex).SubItems(2).Text
        Info_Flag_R.Text = LV_InfoFlag.Items(RowIndex).SubItems(3).Text
        IfDelHtml.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(4).Text)
        IfDelPBN.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(5).Text)
        InfoNotNull.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(6).Text)
        IFInfoRepeat.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(7).Text)
        ' Setting these two checkboxes runs their CheckedChanged handlers, which update which
        ' download controls are enabled.
        IfDownPic.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(8).Text)
        IfDownFlash.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(9).Text)
        DownSavePath.Text = LV_InfoFlag.Items(RowIndex).SubItems(10).Text
        IFSaveVD.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(11).Text)
        VirtualDirectory.Text = LV_InfoFlag.Items(RowIndex).SubItems(12).Text
        IfAutoSubdirectory.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(13).Text)
        InfoReplace.Text = LV_InfoFlag.Items(RowIndex).SubItems(14).Text
        IfSaveDownPicAdd.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(15).Text)
        ' Text that CDec cannot parse raises an error, which is skipped, so DownMax keeps its
        ' current value.
        DownMax.Value = CDec(LV_InfoFlag.Items(RowIndex).SubItems(16).Text)
        IFGetAllHtml.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(17).Text)
        IfVer.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(18).Text)
        IFGUID.Checked = CBool(LV_InfoFlag.Items(RowIndex).SubItems(19).Text)
    End Sub

    ''' <summary>
    ''' Edits the selected row. It uses the same validation as the add handler, but the duplicate
    ''' check skips the selected row so the row may keep its own name and field name. After
    ''' confirmation it overwrites the row's columns in place.
    ''' </summary>
    Private Sub B_InfoFlag_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles B_InfoFlag_Edit.Click
        If LV_InfoFlag.SelectedItems.Count = 0 Then Exit Sub
        If InfoName.Text = "" Then
            L_InfoName.ForeColor = System.Drawing.Color.Red
            Exit Sub
        End If
        If IFGUID.Checked = False Then
            If Info_Flag_L.Text = "" Then
                Label_Info_Flag_L.ForeColor = System.Drawing.Color.Red
                Exit Sub
            ElseIf IfVer.Checked = False And Info_Flag_R.Text = "" Then
                Label_Info_Flag_R.ForeColor = System.Drawing.Color.Red
                Exit Sub
            End If
        End If
        Dim i As Integer
        For i = 0 To Me.LV_InfoFlag.Items.Count - 1
            ' Only unselected rows are compared. Saving row "A" unchanged passes, while renaming
            ' it to another row's name jumps to Line0.
            If Me.LV_InfoFlag.Items(i).Selected = False Then
                If Me.LV_InfoFlag.Items(i).Text = InfoName.Text Then GoTo Line0
                If FieldName.Text <> "" Then
                    If Me.LV_InfoFlag.Items(i).SubItems(1).Text = FieldName.Text Then GoTo Line1
                End If
            End If
        Next

        If IfDownPic.Checked = True Or IfDownFlash.Checked = True Then
            '如果保存的是图片或者Flash那么需要继续判断下载保存目录是否存在
            Try
                If fso.FolderExists(DownSavePath.Text) = False Then
                    fso.CreateFolder(DownSavePath.Text)
                End If
            Catch P_Err As Exception
                MessageBox.Show("下载选项中的保存目录填写不正确！", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If

        ' The confirmation comes after validation and folder creation, so when the user cancels, a
        ' newly created folder remains.
        If MessageBox.Show("确定需要修改选中项？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Dim RowIndex As Integer = Me.LV_InfoFlag.SelectedItems(0).Index
        Me.LV_InfoFlag.SelectedItems(0).Text = Me.InfoName.Text
        Me.LV_InfoFlag.Items(RowIndex).SubItems(1).Text = Me.FieldName.Text
        Me.LV_InfoFlag.Items(RowIndex).SubItems(2).Text = Me.Info_Flag_L.Text
        Me.LV_InfoFlag.Items(RowIndex).SubItems(3).Text = Me.Info_Flag_R.Text
        ' Each Boolean becomes "True" or "False" through implicit conversion, the same form the
        ' add handler writes.
        Me.LV_InfoFlag.Items(RowIndex).SubItems(4).Text = Me.IfDelHtml.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(5).Text = Me.IfDelPBN.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(6).Text = Me.InfoNotNull.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(7).Text = Me.IFInfoRepeat.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(8).Text = Me.IfDownPic.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(9).Text = Me.IfDownFlash.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(10).Text = Me.DownSavePath.Text
        Me.LV_InfoFlag.Items(RowIndex).SubItems(11).Text = Me.IFSaveVD.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(12).Text = Me.VirtualDirectory.Text
        Me.LV_InfoFlag.Items(RowIndex).SubItems(13).Text = Me.IfAutoSubdirectory.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(14).Text = Me.InfoReplace.Text
        Me.LV_InfoFlag.Items(RowIndex).SubItems(15).Text = Me.IfSaveDownPicAdd.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(16).Text = Me.DownMax.Value
        Me.LV_InfoFlag.Items(RowIndex).SubItems(17).Text = Me.IFGetAllHtml.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(18).Text = Me.IfVer.Checked
        Me.LV_InfoFlag.Items(RowIndex).SubItems(19).Text = Me.IFGUID.Checked

        LvInfoFlagRerun()
        Exit Sub
Line0:
        L_InfoName.ForeColor = System.Drawing.Color.Red
        InfoName.Select()
        MessageBox.Show("该数据名称已经存在！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub
Line1:
        FieldName_L.ForeColor = System.Drawing.Color.Red
        FieldName.Select()
        MessageBox.Show("该字段名称已经存在！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Removes only SelectedItems(0), after confirmation.
    ''' </summary>
    Private Sub B_InfoFlag_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_InfoFlag_Del.Click
        If LV_InfoFlag.SelectedItems.Count = 0 Then Exit Sub
        If MessageBox.Show("确定需要删除选中项？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
            LV_InfoFlag.SelectedItems(0).Remove()
            ' The inputs still show the deleted row, so they are reset.
            LvInfoFlagRerun()
        End If
    End Sub

    Private Sub B_InfoFlag_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
B_InfoFlag_Clear.Click

        ' Removes every data-field row after confirmation and resets the inputs.
        If MessageBox.Show("确定需要清空地址列表？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        LV_InfoFlag.Items.Clear()
        LvInfoFlagRerun()
    End Sub

    ''' <summary>
    ''' Only an OK result writes the chosen folder. Cancelling keeps the previous path. Using
    ''' disposes the dialog.
    ''' </summary>
    Private Sub B_Down_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Down_B.Click
        Using open As New FolderBrowserDialog
            open.ShowNewFolderButton = True
            open.Description = "请选择你所要保存的文件夹"
            If open.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                DownSavePath.Text = open.SelectedPath
            End If
        End Using
    End Sub

    ''' <summary>
    ''' IfSaveDownPicAdd follows IfDownPic alone. The path box and browse button are enabled when
    ''' either IfDownPic or IfDownFlash is checked.
    ''' </summary>
    Private Sub IfDownPic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles IfDownPic.CheckedChanged
        If IfDownPic.Checked = True Then
            IfSaveDownPicAdd.Enabled = True
        Else
            IfSaveDownPicAdd.Enabled = False
        End If
        If IfDownFlash.Checked = True Then
            DownSavePath.Enabled = True
            B_Down_B.Enabled = True
        Else
            DownSavePath.Enabled = IfDownPic.Checked
            B_Down_B.Enabled = IfDownPic.Checked
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the picture handler: the path controls are enabled while either download box is
    ''' checked.
    ''' </summary>
    Private Sub IfDownFlash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles IfDownFlash.CheckedChanged
        If IfDownPic.Checked = True Then
            DownSavePath.Enabled = True
            B_Down_B.Enabled = True
        Else
            DownSavePath.Enabled = IfDownFlash.Checked
            B_Down_B.Enabled = IfDownFlash.Checked
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change to PageType's checked state without testing it. It re-enables the URL
    ''' controls that PageType1_CheckedChanged disables and renames the tab.
    ''' </summary>
    Private Sub PageType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles PageType.CheckedChanged
        NextPageUrlFlag.Enabled = True
        IfUrlRex.Enabled = True
        IFUrlRepeat.Enabled = True
        TabPage_0.Text = "网址替换"
    End Sub

    ''' <summary>
    ''' The bound fields and their labels follow IfGetBound. Their text is kept when they are
    ''' disabled, unlike Repeat_Flag.
    ''' </summary>
    Private Sub IfGetBound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles IfGetBound.CheckedChanged
        GetBound_L.Enabled = IfGetBound.Checked
        GetBound_R.Enabled = IfGetBound.Checked
        L_GetURL_TDFlag_L.Enabled = IfGetBound.Checked
        L_GetURL_TDFlag_R.Enabled = IfGetBound.Checked
    End Sub

    ''' <summary>
    ''' Moves a data-field row up. Column 0 here is the data name rather than a row number, so
    ''' nothing is renumbered.
    ''' </summary>
    Private Sub B_LV_InfoFlag_U_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles B_LV_InfoFlag_U.Click
        If LV_InfoFlag.SelectedItems.Count = 0 Then Exit Sub
        Dim RowIndex As Integer = LV_InfoFlag.SelectedItems(0).Index
        If RowIndex = 0 Then Exit Sub
        Dim TempItem As ListViewItem = LV_InfoFlag.SelectedItems(0)
        LV_InfoFlag.Items.Remove(TempItem)
        LV_InfoFlag.Items.Insert(RowIndex - 1, TempItem)
    End Sub

    ''' <summary>
    ''' Moves a data-field row down. The last row stays in place.
    ''' </summary>
    Private Sub B_LV_InfoFlag_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles B_LV_InfoFlag_M.Click
        If LV_InfoFlag.SelectedItems.Count = 0 Then Exit Sub
        Dim RowIndex As Integer = LV_InfoFlag.SelectedItems(0).Index
        If RowIndex = LV_InfoFlag.Items.Count - 1 Then Exit Sub
        Dim TempItem As ListViewItem = LV_InfoFlag.SelectedItems(0)
        LV_InfoFlag.Items.Remove(TempItem)
        LV_InfoFlag.Items.Insert(RowIndex + 1, TempItem)
    End Sub

    ''' <summary>
    ''' Clears and disables the URL-only controls, so their values are dropped while PageType1 is
    ''' selected.
    ''' </summary>
    Private Sub PageType1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles PageType1.CheckedChanged
        NextPageUrlFlag.Enabled = False
        NextPageUrlFlag.Text = ""
        IfUrlRex.Checked = False
        IfUrlRex.Enabled = False
        IFUrlRepeat.Checked = False
        IFUrlRepeat.Enabled = False
        TabPage_0.Text = "源码替换"
    End Sub

    ''' <summary>
    ''' Lets the user pick a task XML file and passes the chosen path to ReadXml.
    ''' </summary>
    Private Sub Button_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles Button_0.Click
        Dim DataPath As String = ""

        Using OpenFile As New OpenFileDialog
            OpenFile.DefaultExt = "xml"
            OpenFile.Filter = "深维采集任务文件|*.xml"
            OpenFile.FileName = Path.GetFileName(DataPath)
            If OpenFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                DataPath = OpenFile.FileName
            End If
        End Using
        ReadXml(DataPath)
    End Sub

    ''' <summary>
    ''' Enables the database output controls and selects Access as the default target.
    ''' </summary>
    Private Sub IfSaveDataBase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles IfSaveDataBase.CheckedChanged
        SaveAccess.Enabled = True
        SaveAccess.Checked = True
        SaveSqlServer.Enabled = True
        DataSource.Enabled = True
        Button_DataSet.Enabled = True
        SaveDataTableName.Enabled = True
        IfLoseError.Enabled = True
        IfDelTempData.Enabled = True
        GroupBox10.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables every database output control and unchecks Access.
    ''' </summary>
    Private Sub IfSaveTempData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles IfSaveTempData.CheckedChanged
        SaveAccess.Enabled = False
        SaveAccess.Checked = False
        SaveSqlServer.Enabled = False
        SaveMySql.Enabled = False
        SaveOracle.Enabled = False
        DataSource.Enabled = False
        Button_DataSet.Enabled = False
        IfSqlSentence.Enabled = False
        SaveDataTableName.Enabled = False
        DataSource.Enabled = False
        IfLoseError.Enabled = False
        IfDelTempData.Enabled = False
        GroupBox10.Enabled = False
    End Sub

    ''' <summary>
    ''' Splits DataSource on ";" and uses the part count (UBound is count minus 1) to choose which
    ''' dialog fields to fill. For Access, "A;Data Source=x.mdb;" gives three parts, so UBound is 2,
    ''' and the path is taken from part 1. With UBound 4, the user ID and password come from parts 2
    ''' and 3.
    ''' </summary>
    Private Sub Button_DataSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles Button_DataSet.Click
        '打开设置数据库属性窗口，自动将保存数据的属性填写到窗体上
        Dim tarr As String() = Split(Me.DataSource.Text, ";")
        If Me.SaveAccess.Checked = True Then
            If UBound(tarr) = 2 Then
                '表示没有口令的连接
                FrmAccess.FilePath.Text = Replace(tarr(1), "Data Source=", "")
            ElseIf UBound(tarr) = 4 Then
                '表示有用户名密码
                FrmAccess.CheckBox1.Checked = True
                FrmAccess.FilePath.Text = Replace(tarr(1), "Data Source=", "")
                FrmAccess.username.Text = Replace(tarr(2), "User ID=", "")
                FrmAccess.password.Text = Replace(tarr(3), "Password=", "")
            End If
            ' Owner keeps the dialog tied to this form. Show opens it without blocking this form.
            FrmAccess.Owner = Me
            FrmAccess.Show()
        ElseIf Me.SaveSqlServer.Checked = True Then

            ' Four parts mean Windows authentication, with the server in part 0 and the database
            ' in part 2. Six parts (the last one empty after the trailing ";") add Uid and Pwd in
            ' parts 3 and 4. Any other count leaves the dialog fields as they were.
            If UBound(tarr) = 3 Then
                '表示windos用户验证的连接
                FrmSqlServer.IfWin.Checked = True
                FrmSqlServer.ServerName.Text = Replace(tarr(0), "Server=", "")
                FrmSqlServer.DataBaseName.Text = Replace(tarr(2), "Database=", "")
                FrmSqlServer.DataTableName.Text = Me.SaveDataTableName.Text
            ElseIf UBound(tarr) = 5 Then
                '表示有用户名密码的验证
                FrmSqlServer.ServerName.Text = Replace(tarr(0), "Server=", "")
                FrmSqlServer.IfSqlUser.Checked = True
                FrmSqlServer.DataBaseName.Text = Replace(tarr(2), "Database=", "")
                FrmSqlServer.username.Text = Replace(tarr(3), "Uid=", "")
                FrmSqlServer.password.Text = Replace(tarr(4), "Pwd=", "")
                FrmSqlServer.DataTableName.Text = Me.SaveDataTableName.Text
            End If
            ' Like FrmAccess, the SQL Server dialog is owned by this form and opened without
            ' blocking it.
            FrmSqlServer.Owner = Me
            FrmSqlServer.Show()

        End If
    End Sub

    ''' <summary>
    ''' Copies IndexUrl into FrmCookie before showing it, so the login form opens at the task's
    ''' start address.
    ''' </summary>
    Private Sub SiteLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteLogin.Click
        FrmCookie.Url.Text = Me.IndexUrl.Text
        FrmCookie.Show()
    End Sub


End Class
