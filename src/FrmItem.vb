''' <summary>
''' Dialog that reads an item name and hands it to FrmMain, either to addFolder or to ItemEdit
''' depending on Ptype; an empty name only turns Label1 red and keeps the dialog open.
''' </summary>
Public Class FrmItem
    Public Ptype As String '标识创建项目的位置
    Public tempNode As TreeNode

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Item As String
        If textbox_ItemName.Text = "" Then
            Label1.ForeColor = System.Drawing.Color.Red
            Label1.Text = "项目名称:(必填)"
        Else
            Item = textbox_ItemName.Text
            ' The caller must set Ptype before showing the form; any other value closes the dialog
            ' without doing anything.
            If Ptype = "additem" Then
                FrmMain.addFolder(Item)
            ElseIf Ptype = "edititem" Then
                FrmMain.ItemEdit(Item)
            End If
            Me.Close()
        End If
    End Sub
End Class
