''' <summary>
''' A form whose Load handler is empty, so loading it runs no code.
''' </summary>
Public Class FrmUserRegWeb
    Private Sub FrmUserRegWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
