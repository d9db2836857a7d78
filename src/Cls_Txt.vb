''' <summary>
''' Plain text files in the system's default encoding.
''' </summary>
Public Class Cls_Txt
    Public Function ReadText(ByVal FilePath As String) As String
        Return IO.File.ReadAllText(FilePath.Replace("\"c, IO.Path.DirectorySeparatorChar), System.Text.Encoding.Default)
    End Function

    ''' <summary>
    ''' Mode 1 appends Text as a new line; any other mode replaces the file with Text.
    ''' </summary>
    Public Sub WriteText(ByVal FilePath As String, ByVal Mode As Integer, ByVal Text As String)
        FilePath = FilePath.Replace("\"c, IO.Path.DirectorySeparatorChar)
        If Mode = 1 Then
            IO.File.AppendAllText(FilePath, Text & vbCrLf, System.Text.Encoding.Default)
        Else
            IO.File.WriteAllText(FilePath, Text, System.Text.Encoding.Default)
        End If
    End Sub
End Class
