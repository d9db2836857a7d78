Imports System.Reflection

''' <summary>
''' What the tests need to drive the forms: message boxes answered in turn, and waiting with the
''' message loop running.
''' </summary>
Module UiHelpers
    ''' <summary>The answers given to the next message boxes, in order; OK once they run out.</summary>
    Public Answers As New Queue(Of DialogResult)
    ''' <summary>The caption and text of every message box shown since the last ResetBoxes.</summary>
    Public Shown As New List(Of String)
    Private WithEvents Answerer As Timer

    Public Sub ResetBoxes(ParamArray answersInOrder() As DialogResult)
        Answers.Clear()
        Shown.Clear()
        For Each a As DialogResult In answersInOrder
            Answers.Enqueue(a)
        Next
        If Answerer Is Nothing Then
            Answerer = New Timer With {.Interval = 30}
            Answerer.Start()
        End If
    End Sub

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Shown.Add(f.Text & ": " & CStr(text.GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Runs the message loop until Condition holds; fails after Seconds.</summary>
    Public Sub WaitFor(Condition As Func(Of Boolean), Optional Seconds As Integer = 15)
        Dim limit As Date = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > limit Then Assert.Fail("timed out waiting")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>A port on 127.0.0.1 that nothing listens on now.</summary>
    Public Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    ''' <summary>A file or folder under the program's folder (this test folder).</summary>
    Public Function AppPath(ByVal relative As String) As String
        Return IO.Path.Combine(Application.StartupPath, relative.Replace("\"c, IO.Path.DirectorySeparatorChar))
    End Function
End Module
