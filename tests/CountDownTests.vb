''' <summary>
''' Exercises the countdown through the editor's text box, buttons and options dialog, and reads
''' back the shared CntDwn_ globals that the countdown code works on. Each test runs on the UI
''' thread via AufUi and begins with Starten, so it gets a fresh data folder and editor with the
''' countdown window hidden. Tests that show the window click btn_cntdwnshow again at the end to
''' hide it. Before the options dialog is opened, its My.Forms entry is set to Nothing so that a new
''' dialog instance is built. Sound output is checked only as the command text that TonBefehle
''' returns for the code run inside it.
''' </summary>
Public Class CountDownTests

    ''' <summary>
    ''' btn_cntdwnshow toggles the window, so it is clicked only when a window from an earlier test
    ''' is still visible; clicking it in the other case would show the window instead of hiding it.
    ''' </summary>
    Private Shared Function Starten() As EditorFenster
        NeuerDatenordner()
        Dim Editor As EditorFenster = EditorStarten()
        If Global.miraTra.My.MyProject.Forms.CountDown.Visible Then Editor.btn_cntdwnshow.PerformClick()
        Return Editor
    End Function

    ''' <summary>
    ''' Enter is sent through the Taste helper after the text is set, because the asserts expect the
    ''' normalised text and CntDwn_Zeit after that key.
    ''' </summary>
    Private Shared Sub ZeitEingeben(ByVal Editor As EditorFenster, ByVal Zeit As String)
        Editor.txt_cntdwnTime.Text = Zeit
        Taste(Editor.txt_cntdwnTime, Keys.Enter)
    End Sub

    <Fact>
    Public Sub Countdown_laeuft_ab_und_gibt_am_Ende_das_Signal()
        AufUi(Sub()
                  Dim Editor = Starten()
                  ' The end signal is switched on before the run so that running out produces the
                  ' open and play commands that are asserted below.
                  CntDwn_TonAmEnde = True
                  ' "00:02" is 0 minutes and 2 seconds, so CntDwn_Zeit becomes 2.
                  ZeitEingeben(Editor, "00:02")
                  Assert.Equal(2, CntDwn_Zeit)
                  Editor.btn_cntdwnshow.PerformClick()
                  Assert.True(Global.miraTra.My.MyProject.Forms.CountDown.Visible)
                  Dim Befehle As String = TonBefehle(Sub()
                                                         Editor.btn_cntdwnplaypause.PerformClick()
                                                         Warten(700)
                                                         Assert.Equal("Play", CntDwn_Modus)
                                                         ' After 700 ms of a 2 s run, the remainder should be
                                                         ' about 1.3 s; the range 0.5 to 1.95 allows for
                                                         ' timer jitter.
                                                         Assert.InRange(CntDwn_RestZeit, 0.5, 1.95)
                                                         ' 700 + 2500 ms is well past the 2 s, so by now the
                                                         ' countdown must have reached zero.
                                                         Warten(2500)
                                                     End Sub)
                  Assert.Equal("Runout", CntDwn_Modus)
                  ' The signal path is CntDwn_SignalDateiPfad plus "\dingdong.mp3", opened under
                  ' the alias MyAlias.
                  Assert.Contains("open " & CntDwn_SignalDateiPfad & "\dingdong.mp3 type MPEGVideo alias MyAlias", Befehle)
                  Assert.Contains("play MyAlias from 0", Befehle)
                  Editor.btn_cntdwnshow.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Public Sub Zeiteingabe_traegt_Sekunden_ueber_59_in_Minuten_und_verweigert_andere_Tasten()
        AufUi(Sub()
                  Dim Editor = Starten()
                  ' Four digits without a colon are read as minutes and seconds: "0130" gives 1
                  ' min 30 s.
                  ZeitEingeben(Editor, "0130")
                  Assert.Equal("01:30", Editor.txt_cntdwnTime.Text)
                  ' Seconds over 59 carry into the minutes: "1:75" is 1 min + 75 s = 2 min 15 s,
                  ' which is 135 s in total.
                  ZeitEingeben(Editor, "1:75")
                  Assert.Equal("02:15", Editor.txt_cntdwnTime.Text)
                  Assert.Equal(135, CntDwn_Zeit)
                  ' "0199" is 1 min + 99 s = 2 min 39 s.
                  ZeitEingeben(Editor, "0199")
                  Assert.Equal("02:39", Editor.txt_cntdwnTime.Text)
                  ' Ein leeres Feld oder nur Doppelpunkt und Sekunden gelten als 0 Minuten (Enter, Verlassen des Felds)
                  ZeitEingeben(Editor, "")
                  Assert.Equal("00:00", Editor.txt_cntdwnTime.Text)
                  ' Moving focus from the box to RichEditText triggers the leave path, which
                  ' normalises ":45" to 0 min 45 s.
                  Editor.txt_cntdwnTime.Focus()
                  Editor.txt_cntdwnTime.Text = ":45"
                  Editor.RichEditText.Focus()
                  Assert.Equal("00:45", Editor.txt_cntdwnTime.Text)
                  Assert.Equal(45, CntDwn_Zeit)
                  ' Taste returns the key event arguments: letters and Space are suppressed, while
                  ' digits and Backspace go through.
                  Assert.True(Taste(Editor.txt_cntdwnTime, Keys.A).SuppressKeyPress)
                  Assert.True(Taste(Editor.txt_cntdwnTime, Keys.Space).SuppressKeyPress)
                  Assert.False(Taste(Editor.txt_cntdwnTime, Keys.D7).SuppressKeyPress)
                  Assert.False(Taste(Editor.txt_cntdwnTime, Keys.Back).SuppressKeyPress)
              End Sub)
    End Sub

    <Fact>
    Public Sub Pause_haelt_die_Restzeit_und_Stop_setzt_sie_zurueck()
        AufUi(Sub()
                  Dim Editor = Starten()
                  ' This run starts from 30 s, which is also the value that Stop must restore.
                  ZeitEingeben(Editor, "00:30")
                  Editor.btn_cntdwnshow.PerformClick()
                  Editor.btn_cntdwnplaypause.PerformClick()
                  Warten(600)
                  ' The second click on the same button pauses after about 600 ms of running.
                  Editor.btn_cntdwnplaypause.PerformClick()
                  Assert.Equal("Pause", CntDwn_Modus)
                  Dim Rest As Double = CntDwn_RestZeit
                  Assert.True(Rest < 30)
                  Warten(400)
                  ' Exact equality after another 400 ms shows that the remainder does not change
                  ' while paused.
                  Assert.Equal(Rest, CntDwn_RestZeit)
                  Editor.btn_cntdwnstop.PerformClick()
                  Assert.Equal("Stop", CntDwn_Modus)
                  ' Stop sets the remainder back to the full CntDwn_Zeit of 30 s.
                  Assert.Equal(30.0, CntDwn_RestZeit)
                  Editor.btn_cntdwnshow.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Public Sub Kein_Signal_ohne_Ton_oder_ohne_Lauf_und_119_6_Sekunden_zeigen_02_00()
        AufUi(Sub()
                  Dim Editor = Starten()
                  Dim Anzeige As CountDown = Global.miraTra.My.MyProject.Forms.CountDown
                  Editor.btn_cntdwnshow.PerformClick()
                  ' The state is set directly and no run is started, so CntDwn_Anzeigen alone
                  ' decides what is shown.
                  CntDwn_Zeit = 120
                  CntDwn_ZeitAnzAn = True
                  CntDwn_Modus = "Pause"
                  CntDwn_RestZeit = 119.6
                  Anzeige.CntDwn_Anzeigen()
                  ' 119.6 s shows as 02:00 (120 s), not 01:59.
                  Assert.Equal("02:00", Anzeige.lbl_Zeit.Text)
                  ' First case: the tone is on but the mode is Pause. Second case: the mode is
                  ' Play but the tone is off. Neither may open a sound file, yet the second case
                  ' still switches the mode to Runout.
                  Dim Befehle As String = TonBefehle(Sub()
                                                         CntDwn_TonAmEnde = True
                                                         CntDwn_RestZeit = 0
                                                         Anzeige.CntDwn_Anzeigen()
                                                         CntDwn_TonAmEnde = False
                                                         CntDwn_Modus = "Play"
                                                         CntDwn_RestZeit = 0
                                                         Anzeige.CntDwn_Anzeigen()
                                                     End Sub)
                  Assert.DoesNotContain("open", Befehle)
                  Assert.Equal("Runout", CntDwn_Modus)
                  Editor.btn_cntdwnshow.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Public Sub Countdown_Einstellungen_Balken_Breite_und_Preset_erreichen_den_Countdown()
        AufUi(Sub()
                  Dim Editor = Starten()
                  ' No presets and the bar type give the dialog a known starting state.
                  CntDwnPresetAnzahl = 0
                  CntDwn_Typ = False
                  Editor.btn_cntdwnshow.PerformClick()
                  Dim Anzeige As CountDown = Global.miraTra.My.MyProject.Forms.CountDown
                  ' Schon das erste Bild des Balkens hat die Größe des Fensters
                  Assert.Equal(Anzeige.Size, Anzeige.pb_cntdwn.Image.Size)
                  ' Clearing the default instance makes the next access create a fresh dialog, so
                  ' no state carries over from earlier tests.
                  Global.miraTra.My.MyProject.Forms.CntDwnOptionen = Nothing
                  Editor.btn_cntdwnopt.PerformClick()
                  Dim Dialog As CntDwnOptionen = Global.miraTra.My.MyProject.Forms.CntDwnOptionen
                  Dialog.btn_balken.PerformClick()
                  Assert.False(CntDwn_Typ)
                  Dialog.nud_CntDwnBreit.Value = 320
                  Dialog.nud_CntDwnHoch.Value = 40
                  ' A 320 × 40 bar gives a window of 322 × 42, two pixels more in each dimension,
                  ' and the image follows that size.
                  Assert.Equal(322, Anzeige.Width)
                  Assert.Equal(42, Anzeige.Height)
                  Assert.Equal(Anzeige.Size, Anzeige.pb_cntdwn.Image.Size)
                  ' Jedes neue Bild gibt das alte frei
                  Dim Vorher As Image = Anzeige.pb_cntdwn.Image
                  Anzeige.CntDwn_Anzeigen()
                  ' Reading Width from a disposed System.Drawing image throws ArgumentException,
                  ' which is how this checks that the old image was freed.
                  Assert.Throws(Of ArgumentException)(Function() Vorher.Width)
                  ' These values, frame width 5 and frame on, are stored in the preset "Breiter
                  ' Balken" together with the bar type.
                  UhrAufSchirm2 = True
                  CntDwnAufSchirm2 = False
                  Dialog.nud_RahmenStark.Value = 5
                  Dialog.chk_Rahmen.Checked = True
                  Dialog.cmb_CntDwnPresets.Text = "Breiter Balken"
                  Dialog.btn_Merken.PerformClick()
                  ' The changes after saving (clock type, size 60, frame 2, frame off) give the
                  ' preset something to overwrite when it is loaded.
                  Dialog.btn_uhr.PerformClick()
                  Dialog.nud_CntDwnGroesse.Value = 60
                  Dialog.nud_RahmenStark.Value = 2
                  Dialog.chk_Rahmen.Checked = False
                  Assert.True(CntDwn_Typ)
                  ' Clock size 60 gives a window 122 wide.
                  Assert.Equal(122, Anzeige.Width)
                  Assert.Equal(Anzeige.Size, Anzeige.pb_cntdwn.Image.Size)
                  CntDwnAufSchirm2 = True
                  ' Setting -1 first makes selecting index 0 a real change even if it was selected
                  ' already, so the preset is applied again.
                  Dialog.cmb_CntDwnPresets.SelectedIndex = -1
                  Dialog.cmb_CntDwnPresets.SelectedIndex = 0
                  ' Loading the preset restores the bar type, CntDwnAufSchirm2 False, width 320
                  ' (window 322) and frame width 5, both in the global and in the numeric control.
                  Assert.False(CntDwn_Typ)
                  Assert.False(CntDwnAufSchirm2)
                  Assert.Equal(320, CntDwn_Breite)
                  Assert.Equal(322, Anzeige.Width)
                  Assert.Equal(5, CntDwn_Stark)
                  Assert.Equal(5D, Dialog.nud_RahmenStark.Value)
                  Dialog.cmb_CntDwnPresets.Text = "Breiter Balken"
                  ' The preset is found by its typed name, and removing it leaves no presets.
                  Dialog.btn_Entfernen.PerformClick()
                  Assert.Equal(0, CntDwnPresetAnzahl)
                  Dialog.btn_ok.PerformClick()
                  Editor.btn_cntdwnshow.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Public Sub Groessen_in_einer_Ecke_des_zweiten_Bildschirms_bleiben_in_der_Ecke()
        AufUi(Sub()
                  Dim Editor = Starten()
                  Editor.btn_cntdwnshow.PerformClick()
                  Global.miraTra.My.MyProject.Forms.CntDwnOptionen = Nothing
                  Editor.btn_cntdwnopt.PerformClick()
                  Dim Dialog As CntDwnOptionen = Global.miraTra.My.MyProject.Forms.CntDwnOptionen
                  Dim Anzeige As CountDown = Global.miraTra.My.MyProject.Forms.CountDown
                  Dim Knoepfe = Dialog.bx_Position.Controls.OfType(Of Button)().ToList()
                  ' Der zweite Bildschirm liegt rechts neben dem ersten und etwas tiefer
                  Dim Ecke = Sub(Tag As Integer)
                                 Knoepfe.First(Function(k) CInt(k.Tag) = Tag).PerformClick()
                                 CntDwnSchirmLinks = CntDwnSchirmBreite
                                 CntDwnSchirmOben = 50
                             End Sub
                  Ecke(2)
                  Dialog.nud_CntDwnGroesse.Value = 60
                  ' After Tag 2, size 60 keeps the window's right edge on the screen's right edge
                  ' at top 50: left + width − 122.
                  Assert.Equal(New Point(CntDwnSchirmLinks + CntDwnSchirmBreite - 122, 50), Anzeige.Location)
                  Assert.Equal(122, Anzeige.Width)
                  Dialog.btn_balken.PerformClick()
                  Ecke(8)
                  Dialog.nud_CntDwnBreit.Value = 280
                  Assert.Equal(CntDwnSchirmLinks + CntDwnSchirmBreite, Anzeige.Right)
                  Dialog.nud_CntDwnHoch.Value = 60
                  ' After Tag 8, a 280 × 60 bar gives a window of 282 × 62 that sits in the bottom
                  ' right: x = left + width − 282, y = 50 + height − 62.
                  Assert.Equal(New Rectangle(CntDwnSchirmLinks + CntDwnSchirmBreite - 282, 50 + CntDwnSchirmHoehe - 62, 282, 62), Anzeige.Bounds)
                  Dialog.btn_ok.PerformClick()
                  Editor.btn_cntdwnshow.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Public Sub Entfernen_des_letzten_Presets_laesst_die_Einstellungen_wieder_oeffnen()
        AufUi(Sub()
                  Dim Editor = Starten()
                  Global.miraTra.My.MyProject.Forms.CntDwnOptionen = Nothing
                  Editor.btn_cntdwnopt.PerformClick()
                  Dim Dialog As CntDwnOptionen = Global.miraTra.My.MyProject.Forms.CntDwnOptionen
                  ' NameTippen types each name into the preset box before Merken, so two presets
                  ' exist.
                  For Each Name In {"Kreis", "Balken"}
                      NameTippen(Dialog.cmb_CntDwnPresets, Name)
                      Dialog.btn_Merken.PerformClick()
                  Next
                  NameTippen(Dialog.cmb_CntDwnPresets, "Balken")
                  ' Removing "Balken" leaves only "Kreis".
                  Dialog.btn_Entfernen.PerformClick()
                  Dialog.btn_ok.PerformClick()
                  Global.miraTra.My.MyProject.Forms.CntDwnOptionen = Nothing
                  Editor.btn_cntdwnopt.PerformClick()
                  Dialog = Global.miraTra.My.MyProject.Forms.CntDwnOptionen
                  ' A reopened dialog lists the one remaining preset, with nothing selected.
                  Assert.Equal(-1, Dialog.cmb_CntDwnPresets.SelectedIndex)
                  Assert.Equal(1, Dialog.cmb_CntDwnPresets.Items.Count)
                  Dialog.btn_ok.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Public Sub Tonzeile_schickt_Oeffnen_Abspielen_und_Anhalten_an_den_Stellvertreter()
        AufUi(Sub()
                  Dim Editor = Starten()
                  ' Starten filled this folder, which provides dingdong.mp3. A copy under a new
                  ' name shows that the open command uses CntDwn_SignalDatei.
                  Dim Ordner As String = loc_miraTra_iniPreSetPath
                  IO.File.Copy(IO.Path.Combine(Ordner, "dingdong.mp3"), IO.Path.Combine(Ordner, "gong.mp3"))
                  CntDwn_SignalDateiPfad = Ordner
                  CntDwn_SignalDatei = "gong.mp3"
                  ' The volume 500 must show up in the setaudio command.
                  Editor.gTBar_Volume.Value = 500
                  Dim Befehle As String = TonBefehle(Sub()
                                                         Editor.btn_play.PerformClick()
                                                         Editor.btn_stop.PerformClick()
                                                     End Sub)
                  ' Play then Stop produce, in turn, the open, play and volume commands, followed
                  ' by stop and close.
                  Assert.Contains("open " & Ordner & "\gong.mp3 type MPEGVideo alias MyAlias", Befehle)
                  Assert.Contains("play MyAlias from 0", Befehle)
                  Assert.Contains("setaudio MyAlias volume to 500", Befehle)
                  Assert.Contains("stop MyAlias", Befehle)
                  Assert.Contains("close MyAlias", Befehle)
              End Sub)
    End Sub

End Class
