''' <summary>
''' Access data-source dialog. OK writes FrmTaskAdd.DataSource in the form Button_DataSet_Click
''' splits back: three parts without a login, five with User ID and Password.
''' </summary>
Public Class FrmAccess

    ''' <summary>
    ''' Only fills in FilePath; the connection string is built when OK is pressed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using objDialog As New OpenFileDialog
            objDialog.Title = "选择Access数据库"
            objDialog.DefaultExt = "mdb"
            objDialog.Filter = "Access数据库(*.mdb)|*.mdb"
            If objDialog.ShowDialog() = DialogResult.OK Then
                FilePath.Text = objDialog.FileName
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The login fields can be used only while the box is checked, the same condition under which
    ''' Button2 adds them to the string.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Label2.Enabled = CheckBox1.Checked
        Label3.Enabled = CheckBox1.Checked
        username.Enabled = CheckBox1.Checked
        password.Enabled = CheckBox1.Checked
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' An empty path shows a hint and leaves the dialog open, so DataSource is never set
        ' without a database file.
        If FilePath.Text = "" Then
            MessageBox.Show("请选择Access数据库文件！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim StrGetConnect As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FilePath.Text & ";"
        If CheckBox1.Checked = True Then
            ' The name and password go in exactly as typed, with no quoting.
            StrGetConnect = StrGetConnect & "User ID=" & username.Text & ";Password=" & password.Text & ";"
        End If
        ' Writes into the default FrmTaskAdd instance, so the value shows only on that form.
        My.Forms.FrmTaskAdd.DataSource.Text = StrGetConnect
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel closes the dialog and leaves DataSource as it was.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
