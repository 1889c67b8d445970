Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' Application framework settings. The model picker is the main form: it stays hidden while
    ''' frmMain is open, and frmMain ends the program with End (Esci, toolbar exit, close box).
    ''' </summary>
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
            Me.MainForm = Global.BelveTo.frmSelezionaModello
        End Sub
    End Class

End Namespace
