Public Class PWAbfrage

    Private Const CS_DROPSHADOW As Integer = &H20000

    ' Alle Eingaben abfangen, aber Zahlen, Buchstaben, Backspace (8) und Ü (160) trotzdem reinlassen
    Private Abfangen As Boolean
    ' Wurde Enter gedrückt? (Dann Befehl einleiten)
    Private EnterGedrueckt As Boolean

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' The class style is read only when the window is created, so it is set here.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    ' Wenn Taste gedrückt, Zahlen/Buchstaben/... reinlassen oder weiteren Befehl einleiten (Enter), alles andere sperrn
    Private Sub tb_pwinput_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tb_pwinput.KeyDown
        Select Case e.KeyCode
            ' Letter codes 65 to 90 match with or without Shift; numeric keypad digits fall to
            ' Case Else and are blocked.
            Case 48 To 57, 65 To 90, 160, 8 ' Zahlentasten = $30-$39, Buchstabentasten = $41-$5A, Ü = $A0, Backspace = $08
                Abfangen = False
            Case 13 ' Enter = $0D
                Abfangen = True
                EnterGedrueckt = True
            Case Else
                Abfangen = True
        End Select
    End Sub


    ' Wenn Taste gedrückt, aber Zahlen/Buchstaben/... reinlassen oder weiteren Befehl einleiten (Enter), alles andere sperrn
    Private Sub tb_pwinput_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_pwinput.KeyPress

        ' KeyDown always runs before KeyPress, so the flag it sets decides whether this character
        ' is swallowed; Enter is swallowed too, then confirms.
        If Abfangen = True Then 'Standartmäßig alles abfangen 
            e.Handled = True
            If EnterGedrueckt = True Then 'Wenn Enter gedrückt, dann sub durchführen
                EnterGedrueckt = False
                btn_PWok_Click(sender, e)
            End If
        End If
    End Sub

    ' Wenn Okay gedrückt, prüfen, wenn in Ordnung, weitermachen, Sperre aktivieren
    Private Sub btn_PWok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PWok.Click
        ' A blank or spaces-only entry does nothing, but the password is kept untrimmed.
        If (Trim$(tb_pwinput.Text) <> "") Then
            Passwort = tb_pwinput.Text
            ' Hidden first so only the lock screen shows; Close runs once ShowDialog returns.
            Me.Hide()
            Lock.ShowDialog()
            Me.Close()
        End If

    End Sub


    ' Beim Start Position setzen, Passwortfeld leeren, Fokus dramachen
    Private Sub PWAbfrage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If NotifyStatus = False Then ' Wenn Programm aus Editor but, dann müssen wir die Position auf dem Bildschirm errechnen
            ' The halves are Double and rounded on assignment, e.g. 100 + 500/2 - 123/2 = 288.5
            ' becomes 288.
            Me.Top = EditorFenster.Top + EditorFenster.Height / 2 - Me.Height / 2
            Me.Left = EditorFenster.Left + EditorFenster.Width / 2 - Me.Width / 2
        End If
        tb_pwinput.Text = ""
        EnterGedrueckt = False
        tb_pwinput.Focus()
    End Sub

    ' Abbrechen gedrückt, beenden
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Hintergrundknopf gedrückt")
    End Sub


End Class
