Public Class FrmAbout

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lab_Ver.Text = "软件版本: " & SoftVer
        ' Sum_RegVer is set by FrmWelcome; without a registration that checked out it is the shareware edition.
        Lab_RegVer.Text = "授权版本: " & IIf(Sum_RegTrue, Sum_RegVer, "共享版")
        Lab_ComputerID.Text = "机 器 码: " & MyComputerID
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
