Public Class Welcome
    Inherits Form
    Friend WithEvents B_Login As New Button
End Class
