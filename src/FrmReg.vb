Public Class FrmReg
    Inherits Form
End Class
