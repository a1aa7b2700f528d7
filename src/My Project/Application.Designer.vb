Option Strict Off
Option Explicit On

Namespace My

    'HINWEIS: Diese Datei wird automatisch generiert; ändern Sie sie nicht direkt. Änderungen
    ' nehmen Sie im Projekt-Designer vor (Eigenschaften > Anwendung).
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
            Me.MainForm = Global.miraTra.EditorFenster
        End Sub
    End Class
End Namespace
