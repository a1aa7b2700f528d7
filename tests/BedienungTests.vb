Imports System.IO

''' <summary>
''' Every test runs its body through AufUi, first calls NeuerDatenordner, and (except the
''' input-filter test) takes the editor from EditorStarten. It then drives the forms with
''' PerformClick and by setting module-wide values such as Passwort, UhrIstAn and
''' ini_SchrittSchrift, and asserts on those same values afterwards, so each test sets up the values
''' it relies on.
''' </summary>
Public Class BedienungTests

    <Fact>
    Public Sub Sperren_fragt_erst_ein_Passwort_ab_und_nur_das_richtige_hebt_die_Sperre_auf()
        AufUi(Sub()
                  NeuerDatenordner()
                  Dim Editor As EditorFenster = EditorStarten()
                  ' The password is cleared so that this first click on Sperren goes through
                  ' PWAbfrage, whose handler below stores "Geheim7".
                  Passwort = ""
                  Dim NachFalsch As Boolean
                  Dim Abfrage = BeiDialog(Of PWAbfrage)(Sub(f)
                                                            f.tb_pwinput.Text = "Geheim7"
                                                            f.btn_PWok.PerformClick()
                                                        End Sub)
                  ' Lock keeps itself open on a wrong entry: its OK handler only clears and
                  ' refocuses the box, and its FormClosing cancels user closes while
                  ' SperreAufgehoben is False.
                  Dim Sperre = BeiDialog(Of Lock)(Sub(f)
                                                      f.tb_pwLock.Text = "falsch"
                                                      f.btn_LockOk.PerformClick()
                                                      ' This is read between the two clicks, so it
                                                      ' captures the state after the wrong password.
                                                      ' Visible must still be True at that point, because
                                                      ' the wrong-password branch never calls Close.
                                                      NachFalsch = f.Visible
                                                      f.tb_pwLock.Text = "Geheim7"
                                                      f.btn_LockOk.PerformClick()
                                                  End Sub)
                  Editor.btn_sperren.PerformClick()
                  Abfrage.Stop()
                  Sperre.Stop()
                  Assert.Equal("Geheim7", Passwort)
                  Assert.True(NachFalsch)
                  ' btn_LockOk_Click sets SperreAufgehoben to True and restores
                  ' EditorFenster.TopMost before closing, so after the right password at least one
                  ' of these two holds.
                  Assert.True(SperreAufgehoben Or Editor.Visible)
                  ' This checks that no Lock instance stays on screen, since the right password
                  ' lets Close pass Lock_FormClosing.
                  Assert.False(Application.OpenForms.OfType(Of Lock)().Any(Function(f) f.Visible))
                  ' Beim zweiten Mal geht es gleich zum Sperrbildschirm
                  Dim Gesehen As Type = Nothing
                  Dim Abfrage2 = BeiDialog(Of PWAbfrage)(Sub(f)
                                                             Gesehen = GetType(PWAbfrage)
                                                             f.btn_cancel.PerformClick()
                                                         End Sub)
                  Dim Sperre2 = BeiDialog(Of Lock)(Sub(f)
                                                       Gesehen = GetType(Lock)
                                                       f.tb_pwLock.Text = "Geheim7"
                                                       f.btn_LockOk.PerformClick()
                                                   End Sub)
                  Editor.btn_sperren.PerformClick()
                  Abfrage2.Stop()
                  Sperre2.Stop()
                  Assert.Equal(GetType(Lock), Gesehen)
              End Sub)
    End Sub

    <Fact>
    Public Sub Passwortabfrage_laesst_nur_Buchstaben_und_Ziffern_durch_und_leere_Eingabe_bewirkt_nichts()
        AufUi(Sub()
                  NeuerDatenordner()
                  EditorStarten()
                  Passwort = ""
                  Dim Abfrage As PWAbfrage = Global.miraTra.My.MyProject.Forms.PWAbfrage
                  Abfrage.Show()
                  ' These follow KeyPress rules: Handled False lets the character into the box,
                  ' and Handled True swallows it. So "a" and "5" pass, while "." and a space are
                  ' blocked.
                  Assert.False(Tippen(Abfrage.tb_pwinput, Keys.A, "a"c).Handled)
                  Assert.False(Tippen(Abfrage.tb_pwinput, Keys.D5, "5"c).Handled)
                  Assert.True(Tippen(Abfrage.tb_pwinput, Keys.OemPeriod, "."c).Handled)
                  Assert.True(Tippen(Abfrage.tb_pwinput, Keys.Space, " "c).Handled)
                  ' Input made only of blanks must leave Passwort empty and keep the dialog open.
                  ' It is set through Text, so it bypasses the key filter checked above.
                  Abfrage.tb_pwinput.Text = "   "
                  Abfrage.btn_PWok.PerformClick()
                  Assert.Equal("", Passwort)
                  Assert.True(Abfrage.Visible)
                  Abfrage.btn_cancel.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Public Sub Optionen_wirken_erst_mit_Ok()
        AufUi(Sub()
                  NeuerDatenordner()
                  Dim Editor As EditorFenster = EditorStarten()
                  ini_SchrittSchrift = 2
                  ' Setting a My.Forms default instance to Nothing disposes it, and the next read
                  ' creates a fresh form. The dialog therefore starts from ini_SchrittSchrift = 2
                  ' and not from an earlier test's state.
                  Global.miraTra.My.MyProject.Forms.OptionenFenster = Nothing
                  Dim Optionen As OptionenFenster = Global.miraTra.My.MyProject.Forms.OptionenFenster
                  Optionen.Show()
                  Optionen.WertSchrift.Value = 7
                  Optionen.chk_tooltips.Checked = False
                  Optionen.btn_ok.PerformClick()
                  Assert.Equal(7, ini_SchrittSchrift)
                  Assert.False(Editor.ToolTips.Active)
                  Editor.RichEditText.Text = "Wort"
                  Editor.RichEditText.Select(0, 4)
                  ' Worked number: the selected text starts at 10 pt, and one click on
                  ' btn_SchriftGroesser with the step of 7 set through Ok gives 17 pt. Checking
                  ' only the first character is enough because the whole word was enlarged.
                  Editor.RichEditText.SelectionFont = New Font("DejaVu Sans", 10)
                  Editor.btn_SchriftGroesser.PerformClick()
                  Editor.RichEditText.Select(0, 1)
                  Assert.Equal(17.0F, Editor.RichEditText.SelectionFont.Size)
                  Optionen = Global.miraTra.My.MyProject.Forms.OptionenFenster
                  Optionen.Show()
                  ' The reopened dialog must show the stored step of 7. The following change to 9
                  ' is closed without Ok, so ini_SchrittSchrift has to stay 7.
                  Assert.Equal(7D, Optionen.WertSchrift.Value)
                  Optionen.WertSchrift.Value = 9
                  Optionen.Close()
                  Assert.Equal(7, ini_SchrittSchrift)
              End Sub)
    End Sub

    <Fact>
    Public Sub Info_zeigt_die_Version_der_Assembly()
        AufUi(Sub()
                  NeuerDatenordner()
                  Dim Editor As EditorFenster = EditorStarten()
                  Dim Version As Version = GetType(EditorFenster).Assembly.GetName().Version
                  Dim Gesehen As String = Nothing
                  Dim Schliessen = BeiDialog(Of Info)(Sub(f)
                                                          Gesehen = f.lbl_Version.Text
                                                          f.btn_InfoOk.PerformClick()
                                                      End Sub)
                  ' A fresh Info form is forced so that its version label is filled again for this
                  ' run.
                  Global.miraTra.My.MyProject.Forms.Info = Nothing
                  Editor.btn_info.PerformClick()
                  Schliessen.Stop()
                  Assert.Equal("Version " & Version.Major & "." & Version.Minor, Gesehen)
              End Sub)
    End Sub

    <Fact>
    Public Sub Infobereich_verbirgt_den_Editor_und_holt_ihn_zurueck()
        AufUi(Sub()
                  NeuerDatenordner()
                  Dim Editor As EditorFenster = EditorStarten()
                  ' The clock is switched off first, because the test then expects the
                  ' clock-adjust menu item to be disabled while the editor sits in the tray.
                  UhrIstAn = False
                  Editor.btn_Notify.PerformClick()
                  Assert.True(NotifyStatus)
                  Assert.False(Editor.Visible)
                  Assert.True(Editor.NotifyIcon1.Visible)
                  Assert.False(Editor.UhrAnpassenToolStripMenuItem.Enabled)
                  Editor.UhrAnToolStripMenuItem.PerformClick()
                  Assert.True(UhrIstAn)
                  Assert.True(Global.miraTra.My.MyProject.Forms.Uhr.Visible)
                  Editor.UhrAnToolStripMenuItem.PerformClick()
                  Assert.False(UhrIstAn)
                  ' With iW1An False, the first click on this item must show eZettelFenster and
                  ' the second must hide it again.
                  iW1An = False
                  Editor.miraTraAnzeigenToolStripMenuItem.PerformClick()
                  Assert.True(Global.miraTra.My.MyProject.Forms.eZettelFenster.Visible)
                  Editor.miraTraAnzeigenToolStripMenuItem.PerformClick()
                  Assert.False(Global.miraTra.My.MyProject.Forms.eZettelFenster.Visible)
                  Editor.ÖffnenToolStripMenuItem.PerformClick()
                  Assert.False(NotifyStatus)
                  Assert.True(Editor.Visible)
                  Assert.Equal(FormWindowState.Normal, Editor.WindowState)
                  Assert.False(Editor.NotifyIcon1.Visible)
                  ' Restoring from the tray must also re-arm the timer that returns to the
                  ' presentation.
                  Assert.True(Editor.tmr_BackToPPT.Enabled)
              End Sub)
    End Sub

    <Fact>
    Public Sub Zurueck_zur_Praesentation_nach_der_Leerlaufzeit_nicht_bei_Aktivitaet_und_nicht_wenn_aus()
        AufUi(Sub()
                  NeuerDatenordner()
                  Dim Editor As EditorFenster = EditorStarten()
                  Editor.tmr_BackToPPT.Interval = 50
                  ZurueckZuPPT = True
                  ZurueckZuPPTZeit = 4
                  Editor.tmr_BackToPPT.Enabled = True
                  ' Eight edits 60 ms apart cover about half a second, which is several 50 ms
                  ' ticks. Because the timer is still enabled afterwards, text changes must keep
                  ' it from switching back.
                  For i = 1 To 8
                      Editor.RichEditText.Text = "Tippen " & i
                      Warten(60)
                  Next
                  Assert.True(Editor.tmr_BackToPPT.Enabled)
                  ' PowerPoint ist das Gastprogramm: ein Prozess namens POWERPNT steht dafür
                  Dim Ordner As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
                  Directory.CreateDirectory(Ordner)
                  ' A copy of /bin/sleep named POWERPNT, started with "60", gives a process by
                  ' that name that lives for a minute. The Finally block kills it either way.
                  File.Copy("/bin/sleep", Path.Combine(Ordner, "POWERPNT"))
                  Dim Ppt As Process = Process.Start(Path.Combine(Ordner, "POWERPNT"), "60")
                  Try
                      Dim Gesehen As String = TonBefehle(Sub() Warten(500))
                      Assert.False(Editor.tmr_BackToPPT.Enabled)
                      ' This expected text comes from the User32 stub, which writes each call to
                      ' standard error. Its FindWindow always returns IntPtr.Zero, so
                      ' SetForegroundWindow is then reported with 0.
                      Assert.Contains("FindWindow: " & Ppt.MainWindowTitle & vbLf & "SetForegroundWindow: 0", Gesehen)
                      Assert.True(Editor.Visible)
                  Finally
                      Ppt.Kill()
                  End Try
                  ' With ZurueckZuPPT off, half a second of idle time must leave the timer
                  ' running. The 1000 ms interval set at the end replaces the 50 ms used here, so
                  ' the shortened interval does not carry over.
                  ZurueckZuPPT = False
                  Editor.tmr_BackToPPT.Enabled = True
                  Warten(500)
                  Assert.True(Editor.tmr_BackToPPT.Enabled)
                  Editor.tmr_BackToPPT.Interval = 1000
              End Sub)
    End Sub

    <Fact>
    Public Sub Hilfemodus_zeigt_die_Hilfe_statt_den_Knopf_auszufuehren()
        AufUi(Sub()
                  NeuerDatenordner()
                  Dim Editor As EditorFenster = EditorStarten()
                  UhrIstAn = False
                  Editor.btn_help.PerformClick()
                  ' In help mode the first click on a button only shows help and resets the
                  ' cursor, so the clock stays off. The second click really toggles it on, and the
                  ' third turns it off again.
                  Assert.Same(Cursors.Help, Editor.Cursor)
                  Editor.btn_uhr.PerformClick()
                  Assert.False(UhrIstAn)
                  Assert.Same(Cursors.Default, Editor.Cursor)
                  Editor.btn_uhr.PerformClick()
                  Assert.True(UhrIstAn)
                  Editor.btn_uhr.PerformClick()
                  ' Über einen Preset-Knopf gefahren und geklickt: Hilfe statt Vorgabetext
                  Editor.RichEditText.Text = "Eigener Text"
                  ' The preset button is the one whose context menu is ContextMenuPresets and
                  ' whose caption is "1".
                  Dim Knopf1 As Button = Editor.Controls.OfType(Of Button)().First(Function(b) b.ContextMenuStrip Is Editor.ContextMenuPresets And b.Text = "1")
                  Editor.btn_help.PerformClick()
                  ' Control.OnMouseMove is protected, so it is called through reflection. This
                  ' simulates hovering at (2, 2) over the preset button before the click, in line
                  ' with the comment above.
                  GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Knopf1, {New MouseEventArgs(MouseButtons.None, 0, 2, 2, 0)})
                  Knopf1.PerformClick()
                  Assert.Equal("Eigener Text", Editor.RichEditText.Text)
                  Assert.Same(Cursors.Default, Editor.Cursor)
                  ' Der Deckkraftregler springt im Hilfemodus zurück, der nächste Zug wirkt wieder
                  Editor.btn_help.PerformClick()
                  ' In the gTrackBar stub, setting Value raises ValueChanged only when the clamped
                  ' value differs. Going from 100 to 40 therefore reaches the editor's handler,
                  ' which in help mode puts it back to 100. The next move to 60 applies, giving an
                  ' opacity of 0.6 checked to two decimal places.
                  Editor.gTBar_eZettelTransparenz.Value = 40
                  Assert.Equal(100, Editor.gTBar_eZettelTransparenz.Value)
                  Editor.gTBar_eZettelTransparenz.Value = 60
                  Assert.Equal(0.6, Global.miraTra.My.MyProject.Forms.eZettelFenster.Opacity, 2)
              End Sub)
    End Sub

    <Fact>
    Public Sub Anzeigeknoepfe_starten_die_Windows_Werkzeuge()
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Ordner)
        ' TMPDIR points at a fresh folder, and the test expects the tool log there. The Finally
        ' block clears the variable again, even when an assertion fails.
        Environment.SetEnvironmentVariable("TMPDIR", Ordner)
        Try
            AufUi(Sub()
                      NeuerDatenordner()
                      Dim Editor As EditorFenster = EditorStarten()
                      Editor.btn_ScreenRes.PerformClick()
                      Editor.btn_DisplaySwitch.PerformClick()
                  End Sub)
            Dim Protokoll As String = Path.Combine(Ordner, "miraTra-werkzeuge.log")
            Dim Ende As DateTime = DateTime.Now.AddSeconds(10)
            ' AndAlso binds tighter than OrElse. The loop therefore ends once the log exists with
            ' at least two lines, or after 10 seconds, polling every 50 ms. If the file never
            ' appears, ReadAllText below throws and the test fails.
            Do Until File.Exists(Protokoll) AndAlso File.ReadAllLines(Protokoll).Length >= 2 OrElse DateTime.Now > Ende
                Threading.Thread.Sleep(50)
            Loop
            Dim Zeilen As String = File.ReadAllText(Protokoll)
            Assert.Contains("rundll32.exe shell32.dll,Control_RunDLL desk.cpl,,3", Zeilen)
            Assert.Contains("displayswitch.exe", Zeilen)
        Finally
            Environment.SetEnvironmentVariable("TMPDIR", Nothing)
        End Try
    End Sub

End Class
