Public Class FrmAccess
    Inherits Form
    Friend FilePath As New TextBox, username As New TextBox, password As New TextBox
    Friend CheckBox1 As New CheckBox
End Class
