' Stand-in for the maker's tool programs (RegExSetup.exe, GetPageCode.exe, TaskUpdate.exe,
' AutoUpdate.exe), which cannot be had. The build copies this one program beside TelneTo.exe under
' each of those names. When it starts it appends "<its file name> <its arguments>" to ToolStandIn.log
' in its own folder, then shows in a small window which program it stands for.
Imports System.IO

Module ToolStandIn
    Sub Main(ByVal args() As String)
        Dim exe As String = Reflection.Assembly.GetEntryAssembly().Location
        Dim name As String = Path.GetFileName(exe)
        File.AppendAllText(Path.Combine(Path.GetDirectoryName(exe), "ToolStandIn.log"), (name & " " & String.Join(" ", args)).TrimEnd() & Environment.NewLine)
        Dim f As New Form With {.Text = name, .Width = 360, .Height = 120, .StartPosition = FormStartPosition.CenterScreen}
        f.Controls.Add(New Label With {.Text = "替代程序：" & name & " " & String.Join(" ", args), .Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter})
        Application.Run(f)
    End Sub
End Module
