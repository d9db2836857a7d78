Public Class FrmAbout
    Inherits Form
End Class
