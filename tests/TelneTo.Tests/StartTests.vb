Imports System.Reflection
Imports TelneTo

<TestFixture>
Public Class StartTests
    <Test>
    Public Sub StartReachesMainWindowInSharewareModeWithConfigLoaded()
        ResetBoxes()
        Dim app As New TelneTo.My.MyApplication
        GetType(TelneTo.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.AreEqual(30000, Mod_File.HttpTimeout)
        Assert.AreEqual(3, Mod_File.TautologyNum)
        Dim splash As FrmWelcome = TelneTo.My.MyProject.Forms.FrmWelcome
        Dim main As FrmMain = TelneTo.My.MyProject.Forms.FrmMain
        splash.Show()
        WaitFor(Function() main.Visible)
        Assert.AreEqual("全能采集 [共享版]", main.Text)
        Assert.AreEqual("共享版用户", main.TxtBar.Text)
        Assert.IsFalse(Mod_File.Sum_RegTrue)
        Assert.IsEmpty(Shown)
    End Sub
End Class
