' Sets up the task editor form: on load it clears the replace fields and, when TaskFilePath is
' set, switches to edit mode and fills the fields through ReadXml before building the node tree.
' Checkbox handlers keep dependent controls enabled or disabled together, and the help button
' opens a help page in the browser.
Partial Public Class FrmTaskAdd
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabPage_6 As System.Windows.Forms.TabPage
    Friend WithEvents columnHeader_9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader_10 As System.Windows.Forms.ColumnHeader

    Private Sub LoadTree()
        ' Any runtime error is skipped and execution continues, so a failure can leave the tree
        ' partly built.
        On Error Resume Next
        Dim node As TreeNode


        Me.TreeView_ItemPath.Nodes.Clear()
        Me.TreeView_ItemPath.ImageList = FrmMain.img_TreeView
        Me.TreeView_ItemPath.SelectedImageIndex = 1
        Me.TreeView_ItemPath.ImageIndex = 1


        node = Me.TreeView_ItemPath.Nodes.Add("全能采集", "全能采集")
        node.ToolTipText = "全能采集"

        With node.Nodes.Add("分类目录", "分类目录")
            .ImageIndex = 1
            .SelectedImageIndex = 1
            .ToolTipText = "分类目录"
            ' The child node is preselected only for a new task, meaning an empty TaskFilePath.
            If Me.TaskFilePath = "" Then
                Me.TreeView_ItemPath.SelectedNode = node.Nodes("分类目录")
            End If

            ' Mod_File.AddNode fills in the nodes below this child.
            Mod_File.AddNode(node.Nodes("分类目录"))

        End With
        ' Expanding runs after the nodes are added, so every added level is shown.
        Me.TreeView_ItemPath.ExpandAll()

    End Sub


    Private Sub Button_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        '退出按钮的事件
        Me.Close()
    End Sub


    Private Sub IfGetCharset_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IfGetCharset.CheckedChanged
        Me.SiteCharset.Enabled = Not Me.IfGetCharset.Checked
        Me.L_SiteCharset.Enabled = Not Me.IfGetCharset.Checked
        ' With automatic charset detection on, the manual value is reset to "Default".
        If Me.IfGetCharset.Checked = True Then
            Me.SiteCharset.Text = "Default"
        End If
    End Sub

    Private Sub IfLogin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IfLogin.CheckedChanged
        Me.SiteLogin.Enabled = Me.IfLogin.Checked
        Me.L_SiteCookies.Enabled = Me.IfLogin.Checked
        Me.SiteCookies.Enabled = Me.IfLogin.Checked
        ' Cookie text is cleared whenever login is off.
        If Me.SiteCookies.Enabled = False Then Me.SiteCookies.Text = ""

    End Sub



    Private Sub FrmTaskAdd_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' Cancelling stops the form's default help-cursor behaviour, so only the help page opens.
        e.Cancel = True
        System.Diagnostics.Process.Start("http://www.vendor.example/renvonor/help/")
    End Sub

    Private Sub FrmTaskAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.UrlReplace.Text = ""
        Me.InfoReplace.Text = ""
        ' An empty path means a new task; any other path edits an existing task loaded from that
        ' file.
        If Me.TaskFilePath = "" Then
        Else
            Me.Text = "修改任务"
            Me.ReadXml(Me.TaskFilePath)
        End If

        '--- 生成文件树
        Me.LoadTree()
    End Sub

End Class
