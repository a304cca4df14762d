Option Strict On
Option Explicit On


Namespace My

    ' The program's start: WelbeRa is the main form. Its Load fills the tables and opens Intro.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WelbeRa.net.WelbeRa
            ' Under Mono a form whose modal dialog ended by Hide (Intro does) stays disabled, and a
            ' disabled form ignores Close: the Me.Close() at the end of WelbeRa_Load does not take and
            ' the empty main form would stay open. Enable and close it once it shows.
            AddHandler Me.MainForm.Shown, Sub(sender As Object, e As Global.System.EventArgs)
                                              Me.MainForm.Enabled = True
                                              Me.MainForm.Close()
                                          End Sub
        End Sub
    End Class
End Namespace
