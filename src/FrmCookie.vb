''' <summary>
''' Lets the user load a URL in the embedded browser and, after a load started by Button1, copies
''' the page's cookie string into Txtcookies. Button2 then hands that string to
''' FrmTaskAdd.SiteCookies and closes the form.
''' </summary>
Public Class FrmCookie
    Dim myCookieContainer As String
    Private Sub Url_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Url.DragEnter
        WebBrowser1.Navigate(Me.Url.Text)
    End Sub
    Private Sub Url_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Url.KeyPress
        If e.KeyChar = Chr(13) Then
            Strue = False
            WebBrowser1.Navigate(Me.Url.Text)
        End If
    End Sub
    ''' <summary>
    ''' Gates cookie capture: Button1 sets it, Enter-key navigation clears it, and drag-enter leaves
    ''' it unchanged, so only Button1-started loads fill Txtcookies.
    ''' </summary>
    Dim Strue As Boolean = False
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Strue = True
        WebBrowser1.Navigate(Me.Url.Text)
    End Sub
    Private Sub FrmCookie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        If Strue Then
            ' Skips completions that fire while the browser is still loading, such as per-frame
            ' events.
            If Me.WebBrowser1.IsBusy = False Then
                Txtcookies.Text = WebBrowser1.Document.Cookie
                Me.Button2.Enabled = True
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' An empty cookie string is never handed over; a warning is shown instead.
        If Txtcookies.Text = "" Then
            MessageBox.Show("还未有登录Cookies信息！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        FrmTaskAdd.SiteCookies.Text = Txtcookies.Text
        Close()
    End Sub
End Class
