Public Class Lock

    ' Sperrbildschirm über dem ganzen Hauptbildschirm, die Präsentation läuft auf dem zweiten weiter
    Private Sub Lock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Bounds = Screen.PrimaryScreen.Bounds
        lbl_Gesperrt.Left = (Me.Width - lbl_Gesperrt.Width) \ 2
        lbl_Gesperrt.Top = Me.Height \ 2 - 60
        tb_pwLock.Left = (Me.Width - tb_pwLock.Width) \ 2
        tb_pwLock.Top = lbl_Gesperrt.Top + 50
        btn_LockOk.Left = (Me.Width - btn_LockOk.Width) \ 2
        btn_LockOk.Top = tb_pwLock.Top + 30
        tb_pwLock.Text = ""
        tb_pwLock.Focus()
        SperreAufgehoben = False
    End Sub

    ' Nur das richtige Passwort hebt die Sperre auf, sonst Feld leeren und gesperrt bleiben
    Private Sub btn_LockOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LockOk.Click
        If tb_pwLock.Text = Passwort Then
            EditorFenster.TopMost = EditorIstTopMost
            SperreAufgehoben = True
            Me.Close()
        Else
            tb_pwLock.Text = ""
            tb_pwLock.Focus()
        End If
    End Sub

    ' Kein anderer Weg hinaus als das richtige Passwort
    Private Sub Lock_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not SperreAufgehoben And e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

End Class
