''' <summary>
''' On load, points the embedded browser at the server's user info page, passing the stored
''' username, password digest and computer ID in the query string.
''' </summary>
Public Class WebUserEdit

    Private Sub WebUserEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RegCheck As New TelneTo.RegCheck
        Dim url As String
        Dim s_userpassword As String
        ' Only the first 16 characters of the MD5Create result are sent as the password.
        s_userpassword = Mid(RegCheck.MD5Create(Mod_File.Sum_userpassword), 1, 16)
        url = Mod_File.Sum_ServerUrl & "/renvonor_userinfo.asp?username=" & Uri.EscapeDataString(Mod_File.Sum_username) & "&password=" & s_userpassword & "&computerid_New=" & Mod_File.MyComputerID
        WebBrowser1.Navigate(url)

    End Sub
End Class
