Public Class FrmGet
    Inherits Form
    Public T_TaskName As String
    Public T_FilePathName As String
    Public Sub Tstart()
    End Sub
End Class
