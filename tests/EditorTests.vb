Imports System.IO

Public Class EditorTests

    ''' <summary>
    ''' Expected BackColor of a highlighted format button; buttons that are not highlighted are
    ''' Color.Transparent.
    ''' </summary>
    Private Shared ReadOnly Markiert As Color = Color.FromArgb(255, 204, 96)

    ''' <summary>
    ''' Each test gets a fresh data folder and editor, with all text in DejaVu Sans 12, so size
    ''' steps start from a known 12 pt.
    ''' </summary>
    Private Shared Function Starten(ByVal Text As String) As EditorFenster
        NeuerDatenordner()
        Dim Editor As EditorFenster = EditorStarten()
        Editor.RichEditText.Text = Text
        Editor.RichEditText.Select(0, Editor.RichEditText.TextLength)
        Editor.RichEditText.SelectionFont = New Font("DejaVu Sans", 12)
        Return Editor
    End Function

    <Fact>
    Public Sub Formatknoepfe_aendern_die_Auswahl()
        AufUi(Sub()
                  Dim Editor = Starten("Hallo Welt")
                  ' Only "Hallo" is formatted; checking index 4 ("o") covers the end of the
                  ' selection, and "Welt" at 6 must stay regular.
                  Editor.RichEditText.Select(0, 5)
                  Editor.btn_fett.PerformClick()
                  Editor.btn_zentriert.PerformClick()
                  Editor.btn_SchriftGroesser.PerformClick()
                  ' The colour button is given focus before the click, as a mouse click would; the
                  ' text colour applied is that button's BackColor.
                  Editor.btn_txtcol3.Focus()
                  Editor.btn_txtcol3.PerformClick()
                  Editor.RichEditText.Select(4, 1)
                  Assert.True(Editor.RichEditText.SelectionFont.Bold)
                  ' One step here takes 12 pt to 14 pt.
                  Assert.Equal(14.0F, Editor.RichEditText.SelectionFont.Size)
                  Assert.Equal(HorizontalAlignment.Center, Editor.RichEditText.SelectionAlignment)
                  Assert.Equal(Editor.btn_txtcol3.BackColor.ToArgb(), Editor.RichEditText.SelectionColor.ToArgb())
                  Assert.Equal(Markiert, Editor.btn_fett.BackColor)
                  Editor.RichEditText.Select(6, 4)
                  Assert.False(Editor.RichEditText.SelectionFont.Bold)
              End Sub)
    End Sub

    <Fact>
    Public Sub Groesser_und_kleiner_klemmen_bei_2_und_96_und_behalten_gemischte_Groessen()
        AufUi(Sub()
                  Dim Editor = Starten("abcd")
                  ' With a step of 10, the first two letters at 90 pt would reach 100, but they
                  ' are clamped to 96, while the other letters go from 12 to 22.
                  ini_SchrittSchrift = 10
                  Editor.RichEditText.Select(0, 2)
                  Editor.RichEditText.SelectionFont = New Font("DejaVu Sans", 90)
                  Editor.RichEditText.Select(0, Editor.RichEditText.TextLength)
                  Editor.btn_SchriftGroesser.PerformClick()
                  Editor.RichEditText.Select(0, 1)
                  Assert.Equal(96.0F, Editor.RichEditText.SelectionFont.Size)
                  Editor.RichEditText.Select(3, 1)
                  Assert.Equal(22.0F, Editor.RichEditText.SelectionFont.Size)
                  Editor.RichEditText.Select(0, Editor.RichEditText.TextLength)
                  Editor.btn_SchriftKleiner.PerformClick()
                  Editor.btn_SchriftKleiner.PerformClick()
                  Editor.btn_SchriftKleiner.PerformClick()
                  Editor.RichEditText.Select(0, 1)
                  ' Three steps down: 96 → 86 → 76 → 66, and 22 → 12 → 2 → clamped at 2. Each run
                  ' keeps its own size.
                  Assert.Equal(66.0F, Editor.RichEditText.SelectionFont.Size)
                  Editor.RichEditText.Select(3, 1)
                  Assert.Equal(2.0F, Editor.RichEditText.SelectionFont.Size)
                  ' Das letzte Wort eines umbrochenen Absatzes zweimal gewählt und vergrößert: jeder Buchstabe genau zwei Schritte
                  Editor.RichEditText.Text = String.Concat(Enumerable.Repeat("Ein langer Satz ", 8)) & "Wort"
                  ini_SchrittSchrift = 2
                  Dim Anfang As Integer = Editor.RichEditText.TextLength - 4
                  Assert.True(Editor.RichEditText.GetLineFromCharIndex(Anfang) > 0)
                  Editor.RichEditText.Select(Anfang, 4)
                  Dim Vorher As Single = Editor.RichEditText.SelectionFont.Size
                  For Mal = 1 To 2
                      ' The word is selected again before each click, and the button must still be
                      ' enabled for the second step.
                      Editor.RichEditText.Select(Anfang, 4)
                      Assert.True(Editor.btn_SchriftGroesser.Enabled)
                      Editor.btn_SchriftGroesser.PerformClick()
                  Next
                  For j = Anfang To Anfang + 3
                      Editor.RichEditText.Select(j, 1)
                      ' Step 2 clicked twice gives +4 on every letter of the word, not just on
                      ' some of them.
                      Assert.Equal(Vorher + 4, Editor.RichEditText.SelectionFont.Size)
                  Next
              End Sub)
    End Sub

    <Fact>
    Public Sub Stilknopf_schaltet_nur_seinen_Stil_und_Ausrichtung_markiert_nur_einen_Knopf()
        AufUi(Sub()
                  Dim Editor = Starten("Text")
                  Editor.RichEditText.Select(0, Editor.RichEditText.TextLength)
                  ' Starting with italic and underline shows that Bold adds only bold and Kursiv
                  ' removes only italic.
                  Editor.RichEditText.SelectionFont = New Font("DejaVu Sans", 12, FontStyle.Italic Or FontStyle.Underline)
                  Editor.btn_fett.PerformClick()
                  Assert.Equal(FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline, Editor.RichEditText.SelectionFont.Style)
                  Editor.btn_kursiv.PerformClick()
                  Assert.Equal(FontStyle.Bold Or FontStyle.Underline, Editor.RichEditText.SelectionFont.Style)
                  Editor.btn_rechts.PerformClick()
                  Assert.Equal(Markiert, Editor.btn_rechts.BackColor)
                  ' Right alignment highlights only btn_rechts; btn_kursiv is not highlighted
                  ' either once italic is off.
                  Assert.Equal(Color.Transparent, Editor.btn_links.BackColor)
                  Assert.Equal(Color.Transparent, Editor.btn_zentriert.BackColor)
                  Assert.Equal(Color.Transparent, Editor.btn_kursiv.BackColor)
              End Sub)
    End Sub

    <Fact>
    Public Sub Tastenkuerzel_formatieren_wie_die_Knoepfe()
        AufUi(Sub()
                  Dim Editor = Starten("Text")
                  Editor.RichEditText.Select(0, Editor.RichEditText.TextLength)
                  Editor.RichEditText.Focus()
                  ini_SchrittSchrift = 2
                  ' Together the three shortcuts must leave the text bold, centred and at 12 + 2 =
                  ' 14 pt.
                  For Each Tasten In {Keys.Control Or Keys.Shift Or Keys.F, Keys.Control Or Keys.Shift Or Keys.Z, Keys.Control Or Keys.Shift Or Keys.OemBackslash}
                      ' Unterdrückt, sonst führt Mono die Taste noch selbst aus (Strg+Umschalt+Z: Rückgängig leert den Text)
                      Assert.True(Taste(Editor.RichEditText, Tasten).SuppressKeyPress)
                  Next
                  Editor.RichEditText.Select(3, 1)
                  Assert.True(Editor.RichEditText.SelectionFont.Bold)
                  Assert.Equal(HorizontalAlignment.Center, Editor.RichEditText.SelectionAlignment)
                  Assert.Equal(14.0F, Editor.RichEditText.SelectionFont.Size)
              End Sub)
    End Sub

    <Fact>
    Public Sub Groessenliste_und_Schriftliste_setzen_die_Auswahl()
        AufUi(Sub()
                  Dim Editor = Starten("Text")
                  Editor.RichEditText.Select(0, 4)
                  Dim Liste As ComboBox = Editor.combo_SchriftGroesse
                  Liste.SelectedIndex = Liste.Items.IndexOf("36")
                  ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the
                  ' protected OnSelectionChangeCommitted is invoked through reflection.
                  GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Liste, {EventArgs.Empty})
                  Editor.RichEditText.Select(0, 4)
                  Assert.Equal(36.0F, Editor.RichEditText.SelectionFont.Size)
                  ' Picking a font name changes only the family; the style stays Regular.
                  Editor.combo_Schriften.SelectedItem = "DejaVu Serif"
                  Assert.Equal("DejaVu Serif", Editor.RichEditText.SelectionFont.Name)
                  Assert.Equal(FontStyle.Regular, Editor.RichEditText.SelectionFont.Style)
                  ' Buchstaben statt einer Größe getippt: die Auswahl bleibt
                  Liste.Text = "ab"
                  ' "ab" is not a size, so after Enter the 36 pt size must remain.
                  Taste(Liste, Keys.Enter)
                  Editor.RichEditText.Select(0, 4)
                  Assert.Equal(36.0F, Editor.RichEditText.SelectionFont.Size)
              End Sub)
    End Sub

    <Fact>
    Public Sub Auswahl_aus_mehreren_Schriften_vergroessern_ausrichten_und_Kuerzel_ohne_Absturz()
        AufUi(Sub()
                  Dim Editor = Starten("aaa bbb")
                  Editor.RichEditText.Select(4, 3)
                  ' "bbb" becomes bold, so the text has two runs with different styles.
                  Editor.RichEditText.SelectionFont = New Font("DejaVu Sans", 12, FontStyle.Bold)
                  ' Alles markiert wie mit Strg+A, dann größer: jeder Abschnitt behält seinen Stil
                  Editor.RichEditText.SelectAll()
                  ini_SchrittSchrift = 2
                  Editor.btn_SchriftGroesser.PerformClick()
                  Editor.RichEditText.Select(5, 1)
                  ' After enlarging the whole text, the bold run is 14 pt bold and the plain run
                  ' is 14 pt regular.
                  Assert.Equal(New Font("DejaVu Sans", 14, FontStyle.Bold), Editor.RichEditText.SelectionFont)
                  Editor.RichEditText.Select(1, 1)
                  Assert.Equal(New Font("DejaVu Sans", 14), Editor.RichEditText.SelectionFont)
                  ' Eine Auswahl über beide Stile hat keine gemeinsame Schrift (Nothing): Ausrichtung, Kürzel und Schriftliste ohne Fehler
                  Editor.RichEditText.Select(0, 7)
                  Assert.Null(Editor.RichEditText.SelectionFont)
                  Editor.btn_zentriert.PerformClick()
                  ' Centring works even though SelectionFont is Nothing for this selection.
                  Assert.Equal(Markiert, Editor.btn_zentriert.BackColor)
                  Assert.True(Taste(Editor.RichEditText, Keys.Control Or Keys.Shift Or Keys.F).SuppressKeyPress)
                  Editor.combo_Schriften.SelectedItem = "DejaVu Serif"
                  Editor.RichEditText.Select(5, 1)
                  ' Picking a font on a mixed selection leaves the bold run as it was.
                  Assert.Equal(New Font("DejaVu Sans", 14, FontStyle.Bold), Editor.RichEditText.SelectionFont)
              End Sub)
    End Sub

    <Fact>
    Public Sub Preset_Klick_ersetzt_Text_und_Speichern_schreibt_Datei_und_Tooltip()
        AufUi(Sub()
                  Dim Editor = Starten("Neuer Vorgabetext")
                  ' Preset button "3" is found by its caption and by sharing ContextMenuPresets.
                  Dim Knopf3 As Button = Editor.Controls.OfType(Of Button)().First(Function(b) b.ContextMenuStrip Is Editor.ContextMenuPresets And b.Text = "3")
                  ' Speichern in the opened context menu saves the editor text as PreSet3.rtf and
                  ' uses it as the button's tooltip.
                  RechtsklickMenue(Editor.ContextMenuPresets, Knopf3)
                  Editor.SpeichernToolStripMenuItem.PerformClick()
                  Editor.ContextMenuPresets.Close()
                  Assert.Equal("Neuer Vorgabetext", Editor.PreSetToolTips.GetToolTip(Knopf3))
                  Dim Datei As String = Path.Combine(loc_miraTra_iniPreSetPath, "PreSet3.rtf")
                  Assert.Contains("Neuer Vorgabetext", File.ReadAllText(Datei))
                  Dim Knopf1 As Button = Editor.Controls.OfType(Of Button)().First(Function(b) b.ContextMenuStrip Is Editor.ContextMenuPresets And b.Text = "1")
                  ' Clicking preset 1 replaces the editor text with that preset's text from the
                  ' fresh data folder.
                  Knopf1.PerformClick()
                  Assert.Equal("Guten Tag und herzlich willkommen!", Editor.RichEditText.Text.Trim())
                  ' Whitespace-only text saved as a preset gives the tooltip "{leer}".
                  Editor.RichEditText.Text = "   "
                  RechtsklickMenue(Editor.ContextMenuPresets, Knopf1)
                  Editor.SpeichernToolStripMenuItem.PerformClick()
                  Editor.ContextMenuPresets.Close()
                  Assert.Equal("{leer}", Editor.PreSetToolTips.GetToolTip(Knopf1))
              End Sub)
    End Sub

    <Fact>
    Public Sub Rechtsklick_verkleinert_und_Escape_stellt_wieder_her()
        AufUi(Sub()
                  Dim Editor = Starten("Text")
                  Dim Groesse As Size = Editor.Size
                  ' A right click shrinks the editor to the size of PaddingBox and hides btn_zu;
                  ' Escape restores the size stored before.
                  Klick(Editor.RichEditText, MouseButtons.Right, 5, 5)
                  Assert.Equal(Editor.PaddingBox.Size, Editor.Size)
                  Assert.False(Editor.btn_zu.Visible)
                  Taste(Editor.RichEditText, Keys.Escape)
                  Assert.Equal(Groesse, Editor.Size)
                  Assert.True(Editor.btn_zu.Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub Immer_im_Vordergrund_schaltet_TopMost_und_Knopffarbe()
        AufUi(Sub()
                  Dim Editor = Starten("Text")
                  ' Each click toggles TopMost, and the button colour shows the state: (190, 208,
                  ' 160) when on, (102, 125, 61) when off.
                  Editor.btn_Vordergrund.PerformClick()
                  Assert.True(Editor.TopMost)
                  Assert.Equal(Color.FromArgb(190, 208, 160), Editor.btn_Vordergrund.BackColor)
                  Editor.btn_Vordergrund.PerformClick()
                  Assert.False(Editor.TopMost)
                  Assert.Equal(Color.FromArgb(102, 125, 61), Editor.btn_Vordergrund.BackColor)
              End Sub)
    End Sub

End Class
