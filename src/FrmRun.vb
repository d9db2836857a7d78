''' <summary>
''' Form whose Load handler is empty, so it does nothing itself.
''' </summary>
Public Class FrmRun

    Private Sub FrmRun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
