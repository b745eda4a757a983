Option Strict On
Option Explicit On


Namespace My

    'NOTA: questo file viene generato automaticamente; non modificarlo direttamente. Per apportare modifiche
    ' o in caso di errori di compilazione, utilizzare le proprietà del progetto.

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BelmeTra.Form1
        End Sub
    End Class
End Namespace
