Imports System.Reflection
Imports TelneTo

<TestFixture>
Public Class StartTests
    <Test>
    Public Sub StartReachesMainWindowInSharewareModeWithConfigLoaded()
        ResetBoxes()
        Dim app As New TelneTo.My.MyApplication
        ' OnCreateMainForm is not public, so it is invoked through reflection on a fresh
        ' MyApplication. The asserts below then check the defaults it loaded: 30000 ms and 3.
        GetType(TelneTo.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.AreEqual(30000, Mod_File.HttpTimeout)
        Assert.AreEqual(3, Mod_File.TautologyNum)
        Dim splash As FrmWelcome = TelneTo.My.MyProject.Forms.FrmWelcome
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        splash.Show()
        ' Showing the splash must end with main visible and the splash hidden. The titles must
        ' mark the shareware edition, with no message shown.
        WaitFor(Function() main.Visible And Not splash.Visible)
        Assert.AreEqual("全能采集 [共享版]", main.Text)
        Assert.AreEqual("共享版用户", main.TxtBar.Text)
        Assert.IsFalse(Mod_File.Sum_RegTrue)
        Assert.IsEmpty(Shown)
    End Sub

    <Test>
    Public Sub SplashOffersTheUpdateOnlyWhenTheServerHasANewerVersion()
        ' This is a fixed temporary folder that StubServer serves on port 8398. Each round writes
        ' the server's UpdateList.xml into it.
        Dim www As String = IO.Path.Combine(IO.Path.GetTempPath(), "telneto-update")
        IO.Directory.CreateDirectory(www)
        Dim server As New Threading.Thread(Sub() StubServer.StubServer.Main({"8398", www})) With {.IsBackground = True}
        server.Start()
        Dim list As String = AppPath("UpdateList.xml"), saved As String = IO.File.ReadAllText(list)
        ' The local update list points at port 8310. It is redirected to 8398 for this test and
        ' restored in Finally.
        IO.File.WriteAllText(list, saved.Replace("127.0.0.1:8310", "127.0.0.1:8398"))
        Try
            ' Version 9.9.9 must produce exactly one update offer, which the Cancel answer
            ' declines. The program's own SoftVer must produce none.
            For Each version As String In {"9.9.9", Mod_File.SoftVer}
                IO.File.WriteAllText(IO.Path.Combine(www, "UpdateList.xml"), "<AutoUpdater><SoftVer>" & version & "</SoftVer></AutoUpdater>")
                ResetBoxes(DialogResult.Cancel)
                ' A new FrmWelcome is made for each round and disposed once it hides, so the
                ' second round starts a fresh check.
                Dim splash As New FrmWelcome
                splash.Show()
                WaitFor(Function() Not splash.Visible)
                splash.Dispose()
                If version = "9.9.9" Then
                    Assert.AreEqual(1, Shown.Count)
                    StringAssert.Contains("软件有更新版", Shown(0))
                Else
                    Assert.IsEmpty(Shown)
                End If
            Next
        Finally
            IO.File.WriteAllText(list, saved)
            IO.Directory.Delete(www, True)
        End Try
    End Sub
End Class
