''' <summary>
''' Class that declares no members of its own.
''' </summary>
Public Class ProcessBar

End Class
