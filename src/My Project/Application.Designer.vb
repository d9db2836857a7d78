Namespace My

    ''' <summary>
    ''' The Visual Basic application framework: FrmWelcome is the main form, and the program ends when
    ''' it closes (FrmMain_FormClosing closes it).
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Mod_File.LoadConfig()
            Me.MainForm = Global.TelneTo.FrmWelcome
        End Sub
    End Class
End Namespace
