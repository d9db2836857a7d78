' Lets the user enter SQL Server connection settings, test them, and pass them to FrmTaskAdd.
' Button4 builds a connection string from the form's fields and tests it by opening and closing a
' connection. Button3 writes the settings as text into FrmTaskAdd.DataSource and puts the chosen
' table name into FrmTaskAdd's table list, then closes the form. The IfWin and IfSqlUser handlers
' turn the username and password boxes off and on, and Button2 only closes the form.
Imports System.Data.SqlClient
Public Class FrmSqlServer
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ServerName.Text = "" Then
            MessageBox.Show("请填写Sql Server服务器！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' A username is required only when SQL login is chosen; an empty password is accepted.
        If IfSqlUser.Checked = True And username.Text = "" Then
            MessageBox.Show("请填写用户名！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The builder quotes a value that holds a semicolon or an equals sign.
        Dim StrGetConnect As New SqlConnectionStringBuilder
        StrGetConnect("Server") = ServerName.Text
        ' Checking IfWin gives Trusted_Connection=True; otherwise the Uid and Pwd below are added.
        StrGetConnect("Trusted_Connection") = IfWin.Checked
        StrGetConnect("Database") = DataBaseName.Text
        If IfWin.Checked = False Then
            StrGetConnect("Uid") = username.Text
            StrGetConnect("Pwd") = password.Text
        End If
        Dim ConnectDataBase As SqlConnection
        Try
            ConnectDataBase = New SqlConnection()
            ConnectDataBase.ConnectionString = StrGetConnect.ConnectionString
            ' Opening the connection is the test itself, and it is closed straight away. Any
            ' exception, whether from a bad string or a failed login, lands in the Catch, which
            ' shows only a general failure message.
            ConnectDataBase.Open()
            ConnectDataBase.Close()
            MessageBox.Show("Sql Server链接成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch
            MessageBox.Show("Sql Server链接失败！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub DataBaseName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This builds the same settings as Button4, as plain text that Button_DataSet_Click splits
    ''' back at each ";", but checks no fields and opens no connection.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim StrGetConnect As String = ""
        If IfWin.Checked = True Then
            StrGetConnect = "Server=" & ServerName.Text & ";Trusted_Connection=True;Database=" & DataBaseName.Text & ";"
        Else
            StrGetConnect = "Server=" & ServerName.Text & ";Trusted_Connection=False;Database=" & DataBaseName.Text & ";Uid=" & username.Text & ";Pwd=" & password.Text & ";"
        End If
        ' Writes into the default instance of FrmTaskAdd through My.Forms.
        My.Forms.FrmTaskAdd.DataSource.Text = StrGetConnect
        ' Clearing the list first leaves DataTableName as its only entry.
        My.Forms.FrmTaskAdd.SaveDataTableName.Items.Clear()
        My.Forms.FrmTaskAdd.SaveDataTableName.Items.Add(DataTableName.Text)
        Me.Close()
    End Sub

    Private Sub IfWin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IfWin.CheckedChanged
        ' Runs on any change to IfWin, including unchecking, so the boxes keep the state set by
        ' whichever handler ran last.
        username.Enabled = False
        password.Enabled = False
    End Sub

    Private Sub IfSqlUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IfSqlUser.CheckedChanged
        username.Enabled = True
        password.Enabled = True
    End Sub

    Private Sub FrmSqlServer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
