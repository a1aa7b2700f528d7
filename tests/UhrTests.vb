''' <summary>
''' Drives the Uhr window and its UhrEinstellen dialog on the UI thread. Each test starts a fresh
''' editor in its own data folder, opens the clock with the editor's button, then changes
''' module-level settings or dialog controls. Warten pumps messages so the clock redraws before the
''' effect is checked. Pixel tests sample the drawn bitmap at polar positions around UhrMPx/UhrMPy.
''' Dialog tests reopen the settings through a cleared default instance, and every test closes the
''' clock at its end.
''' </summary>
Public Class UhrTests

    ''' <summary>
    ''' UhrIstAn is reset so the button click shows the clock instead of toggling it off. The
    ''' default instance is read after the click, and the 1.2 s wait pumps messages so the clock has
    ''' drawn before callers inspect it.
    ''' </summary>
    Private Shared Function UhrZeigen() As Uhr
        NeuerDatenordner()
        Dim Editor As EditorFenster = EditorStarten()
        UhrIstAn = False
        Editor.btn_uhr.PerformClick()
        Dim DieUhr As Uhr = Global.miraTra.My.MyProject.Forms.Uhr
        Warten(1200)
        Return DieUhr
    End Function

    ' Farbe des Bildpunkts im Abstand vom Mittelpunkt unter dem Winkel (Grad, 0 = 12 Uhr, im Uhrzeigersinn)
    Private Shared Function Punkt(ByVal Bild As Bitmap, ByVal Winkel As Double, ByVal Abstand As Double) As Color
        ' Angles run clockwise from 12 o'clock, so x adds the sine and y subtracts the cosine,
        ' because screen y grows downward. For example, 90° at distance 50 samples (UhrMPx+50,
        ' UhrMPy). GetPixel throws if the point falls outside the bitmap.
        Dim x As Integer = CInt(UhrMPx + Math.Sin(Winkel * Math.PI / 180) * Abstand)
        Dim y As Integer = CInt(UhrMPy - Math.Cos(Winkel * Math.PI / 180) * Abstand)
        Return Bild.GetPixel(x, y)
    End Function

    <Fact>
    Public Sub Uhr_zeigt_die_aktuelle_Zeit_in_den_eingestellten_Farben()
        AufUi(Sub()
                  Dim DieUhr = UhrZeigen()
                  ' Radius 100, blue and red hands, with SekZeigerAn, ZBAn, ZBRandAn, StdStricheAn
                  ' and MinPkteAn off, so the sampled points can only come from the two coloured
                  ' hands.
                  UhrRadius = 100
                  Farbe_StdZ = Color.Blue
                  Farbe_MinZ = Color.Red
                  SekZeigerAn = False
                  ZBAn = False
                  ZBRandAn = False
                  StdStricheAn = False
                  MinPkteAn = False
                  ' Waiting past one clock tick makes the next picture use the new radius, colours
                  ' and flags.
                  Warten(1100)
                  Assert.True(DieUhr.Visible)
                  Dim Bild As Bitmap = CType(DieUhr.PictureBox1.Image, Bitmap)
                  Dim Jetzt As DateTime = DateTime.Now
                  ' Minute angle is 6° per minute plus 1° per full 10 s; hour angle is 30° per
                  ' hour (mod 12) plus 1° per full 2 min. At 3:20:45 this gives 124° and 100°.
                  Dim MinutenWinkel As Double = Jetzt.Minute * 6 + Jetzt.Second \ 10
                  Dim StundenWinkel As Double = (Jetzt.Hour Mod 12) * 30 + Jetzt.Minute \ 2
                  ' Samples at 0.7 × mLang along the minute angle and 0.6 × hLang along the hour
                  ' angle, inside each hand rather than at its end.
                  Assert.Equal(Color.Red.ToArgb(), Punkt(Bild, MinutenWinkel, mLang * 0.7).ToArgb())
                  ' The hour hand is checked only when it is more than 15° from the minute hand,
                  ' since closer hands may cover each other. For example, 124° and 100° differ by
                  ' 24°, so it is checked.
                  If Math.Abs(MinutenWinkel - StundenWinkel) > 15 Then
                      Assert.Equal(Color.Blue.ToArgb(), Punkt(Bild, StundenWinkel, hLang * 0.6).ToArgb())
                  End If
                  ' With the other drawing switched off, the point opposite the minute hand must
                  ' be fully transparent (alpha 0).
                  Assert.Equal(0, Punkt(Bild, MinutenWinkel + 180, mLang * 0.7).A)
                  ' Jeder Takt ersetzt das Bild und gibt das alte frei
                  Warten(1100)
                  ' After the next tick the old Bitmap has been disposed, and reading Width on a
                  ' disposed GDI+ image throws ArgumentException.
                  Assert.Throws(Of ArgumentException)(Function() Bild.Width)
                  DieUhr.Close()
              End Sub)
    End Sub

    ''' <summary>
    ''' Clearing the default instance first makes the button create a new dialog, so each call sees
    ''' settings loaded afresh rather than an earlier form.
    ''' </summary>
    Private Shared Function Einstellen() As UhrEinstellen
        Dim Editor As EditorFenster = Global.miraTra.My.MyProject.Forms.EditorFenster
        Global.miraTra.My.MyProject.Forms.UhrEinstellen = Nothing
        Editor.btn_uhrjustieren.PerformClick()
        Return Global.miraTra.My.MyProject.Forms.UhrEinstellen
    End Function

    <Fact>
    Public Sub Uhreinstellungen_Groesse_Farbe_und_Presets_erreichen_die_Uhr()
        AufUi(Sub()
                  Dim DieUhr = UhrZeigen()
                  Dim Dialog = Einstellen()
                  Assert.Equal(10D, Dialog.nud_UhrGroesse.Minimum)
                  ' The size range runs from 10 up to the height of the clock's screen area.
                  Assert.Equal(CDec(UhrSchirmHoehe), Dialog.nud_UhrGroesse.Maximum)
                  Dialog.nud_UhrGroesse.Value = 80
                  Dialog.pb_FarbeMinZ.BackColor = Color.Green
                  Warten(1100)
                  Assert.Equal(80.0, UhrRadius)
                  ' Expected width for radius 80: 2·80 + 3·80/50·2 + 2 = 160 + 9.6 + 2 = 171.6.
                  ' Precision 0 rounds it to 172 before comparing with the integer width.
                  Assert.Equal(80 * 2 + 3 * 80 / 50 * 2 + 2, DieUhr.PictureBox1.Width, 0)
                  Assert.Equal(Color.Green, Farbe_MinZ)
                  Dialog.cmb_UhrPresets.Text = "Groß und grün"
                  Dialog.btn_Merken.PerformClick()
                  ' Merken stores the current size and colours under the typed name, giving one
                  ' preset.
                  Assert.Equal(1, UhrPresetAnzahl)
                  Dialog.nud_UhrGroesse.Value = 40
                  Dialog.pb_FarbeMinZ.BackColor = Color.Yellow
                  ' Going through -1 makes selecting index 0 raise a change even if 0 was already
                  ' selected. The preset is then applied and overwrites the 40 and yellow just
                  ' set.
                  Dialog.cmb_UhrPresets.SelectedIndex = -1
                  Dialog.cmb_UhrPresets.SelectedIndex = 0
                  Assert.Equal(80.0, UhrRadius)
                  Assert.Equal(Color.Green, Farbe_MinZ)
                  Assert.Equal(80D, Dialog.nud_UhrGroesse.Value)
                  ' Setting Text selects the matching entry, so Entfernen removes that preset and
                  ' the list ends empty.
                  Dialog.cmb_UhrPresets.Text = "Groß und grün"
                  Dialog.btn_Entfernen.PerformClick()
                  Assert.Equal(0, UhrPresetAnzahl)
                  Assert.Equal(0, Dialog.cmb_UhrPresets.Items.Count)
                  Dialog.btn_ok.PerformClick()
                  DieUhr.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub Entfernen_vor_dem_gewaehlten_Preset_laesst_die_Einstellungen_wieder_oeffnen()
        AufUi(Sub()
                  Dim DieUhr = UhrZeigen()
                  Dim Dialog = Einstellen()
                  ' NameTippen clears the selection without a change event, as typing does, so
                  ' each Merken stores a new preset under the typed name.
                  For Each Name In {"Klein", "Groß"}
                      NameTippen(Dialog.cmb_UhrPresets, Name)
                      Dialog.btn_Merken.PerformClick()
                  Next
                  ' The second preset is selected, then the first one's name is typed and removed,
                  ' so the removed entry lies before the selected one. Reopening must still select
                  ' a valid entry: "Groß", now at index 0.
                  Dialog.cmb_UhrPresets.SelectedIndex = 1
                  NameTippen(Dialog.cmb_UhrPresets, "Klein")
                  Dialog.btn_Entfernen.PerformClick()
                  Dialog.btn_ok.PerformClick()
                  Dialog = Einstellen()
                  Assert.Equal(0, Dialog.cmb_UhrPresets.SelectedIndex)
                  Assert.Equal("Groß", Dialog.cmb_UhrPresets.Text)
                  Dialog.btn_ok.PerformClick()
                  DieUhr.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub Positionsknopf_setzt_die_Uhr_wie_sein_Tag_sagt()
        AufUi(Sub()
                  Dim DieUhr = UhrZeigen()
                  Dim Dialog = Einstellen()
                  Dim Knoepfe = Dialog.bx_Position.Controls.OfType(Of Button)().ToList()
                  ' Tag numbers the position buttons. The asserts show 8 as flush bottom-right of
                  ' the UhrSchirm rectangle, 3 as one pixel left of the right edge, and 0 as the
                  ' top-left corner.
                  Knoepfe.First(Function(k) CInt(k.Tag) = 8).PerformClick()
                  Assert.Equal(UhrSchirmLinks + UhrSchirmBreite - DieUhr.Width, DieUhr.Left)
                  Assert.Equal(UhrSchirmOben + UhrSchirmHoehe - DieUhr.Height, DieUhr.Top)
                  Knoepfe.First(Function(k) CInt(k.Tag) = 3).PerformClick()
                  Assert.Equal(UhrSchirmLinks + UhrSchirmBreite - DieUhr.Width - 1, DieUhr.Left)
                  Knoepfe.First(Function(k) CInt(k.Tag) = 0).PerformClick()
                  Assert.Equal(New Point(UhrSchirmLinks, UhrSchirmOben), DieUhr.Location)
                  ' Größe ändern in einer Ecke des zweiten Bildschirms (rechts neben dem ersten): die Uhr bleibt dort
                  Knoepfe.First(Function(k) CInt(k.Tag) = 2).PerformClick()
                  ' Moving UhrSchirmLinks/Oben after pressing button 2 (top-right) simulates a
                  ' screen to the right. A size change must then re-place the clock against that
                  ' rectangle's right edge at top 100. Button 0 returns it to top-left before
                  ' closing.
                  UhrSchirmLinks = UhrSchirmBreite
                  UhrSchirmOben = 100
                  Dialog.nud_UhrGroesse.Value = Dialog.nud_UhrGroesse.Value + 1
                  Assert.Equal(New Point(UhrSchirmLinks + UhrSchirmBreite - DieUhr.Width, 100), DieUhr.Location)
                  Knoepfe.First(Function(k) CInt(k.Tag) = 0).PerformClick()
                  Dialog.btn_ok.PerformClick()
                  DieUhr.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub Verbundene_Farben_folgen_nur_bei_geschlossenem_Schloss()
        AufUi(Sub()
                  Dim DieUhr = UhrZeigen()
                  Dim Dialog = Einstellen()
                  ' While the locks are closed, a new pb_FarbeStdZ colour also reaches
                  ' pb_FarbeSekZ, pb_FarbeMinStr and the shared Farbe_SekZ.
                  Dialog.pb_FarbeStdZ.BackColor = Color.Red
                  Assert.Equal(Color.Red, Dialog.pb_FarbeSekZ.BackColor)
                  Assert.Equal(Color.Red, Dialog.pb_FarbeMinStr.BackColor)
                  Assert.Equal(Color.Red, Farbe_SekZ)
                  ' After clicking both lock buttons, a new hour colour reaches only pb_FarbeStdZ
                  ' and Farbe_StdZ, and the formerly linked boxes keep red.
                  Dialog.btn_Schloss_ZeigerUndStriche.PerformClick()
                  Dialog.btn_Schloss_Zeiger.PerformClick()
                  Dialog.pb_FarbeStdZ.BackColor = Color.Blue
                  Assert.Equal(Color.Red, Dialog.pb_FarbeSekZ.BackColor)
                  Assert.Equal(Color.Red, Dialog.pb_FarbeMinStr.BackColor)
                  Assert.Equal(Color.Blue, Farbe_StdZ)
                  Dialog.btn_ok.PerformClick()
                  DieUhr.Close()
              End Sub)
    End Sub

End Class
