''' <summary>
''' Exercises the eZettelFenster window shown from the editor. Each test starts a fresh data folder
''' and editor, puts text into RichEditText and presses btn_zeigen. It then drives buttons, sliders,
''' Alt shortcuts and mouse events, checking the window's visibility, colour, opacity, zoom, size,
''' position and timed hiding. Input goes through protected handlers called by reflection or through
''' the real cursor position. Warten pumps messages wherever timers or repainting must run first.
''' </summary>
Public Class ZettelTests

    ''' <summary>
    ''' iW1An is reset before pressing btn_zeigen so the press shows the window rather than hiding
    ''' it.
    ''' </summary>
    Private Shared Function ZettelZeigen(ByVal Text As String) As EditorFenster
        NeuerDatenordner()
        Dim Editor As EditorFenster = EditorStarten()
        iW1An = False
        Editor.RichEditText.Text = Text
        Editor.btn_zeigen.PerformClick()
        Return Editor
    End Function

    <Fact>
    Public Sub Zettel_zeigt_den_Editortext_und_blendet_wieder_aus()
        AufUi(Sub()
                  Dim Editor = ZettelZeigen("Folie 3: Zahlen")
                  ' After btn_bgcol4 is chosen and btn_akt is pressed, the window must show the
                  ' editor text with that button's colour as background.
                  Editor.btn_bgcol4.Focus()
                  Editor.btn_bgcol4.PerformClick()
                  Editor.btn_akt.PerformClick()
                  Dim Zettel As eZettelFenster = Global.miraTra.My.MyProject.Forms.eZettelFenster
                  Assert.True(Zettel.Visible)
                  Assert.Equal("Folie 3: Zahlen", Zettel.RichInfo.Text.Trim())
                  Assert.Equal(Editor.btn_bgcol4.BackColor.ToArgb(), Zettel.RichInfo.BackColor.ToArgb())
                  Assert.True(Editor.btn_akt.Enabled)
                  ' A second btn_zeigen press hides the window and disables btn_akt.
                  Editor.btn_zeigen.PerformClick()
                  Assert.False(Zettel.Visible)
                  Assert.False(Editor.btn_akt.Enabled)
              End Sub)
    End Sub

    <Fact>
    Public Sub Deckkraft_folgt_dem_Regler_in_Prozent()
        AufUi(Sub()
                  Dim Editor = ZettelZeigen("Text")
                  ' The slider value is a percentage: 40 gives Opacity 0.4, compared to two
                  ' decimals.
                  Editor.gTBar_eZettelTransparenz.Value = 40
                  Assert.Equal(0.4, Global.miraTra.My.MyProject.Forms.eZettelFenster.Opacity, 2)
              End Sub)
    End Sub

    <Fact>
    Public Sub Zoomregler_behaelt_Mitte_und_Seitenverhaeltnis_und_1zu1_setzt_zurueck()
        AufUi(Sub()
                  Dim Editor = ZettelZeigen("Text")
                  Dim Zettel As eZettelFenster = Global.miraTra.My.MyProject.Forms.eZettelFenster
                  ' Centre, RichInfo aspect ratio and window diagonal are recorded before zooming
                  ' so they can be compared afterwards.
                  Dim Mitte As New Point(Zettel.Left + Zettel.Width \ 2, Zettel.Top + Zettel.Height \ 2)
                  Dim Verhaeltnis As Double = Zettel.RichInfo.Width / Zettel.RichInfo.Height
                  Dim Diagonale As Double = Math.Sqrt(Zettel.Width ^ 2 + Zettel.Height ^ 2)
                  ' Klick auf drei Viertel des Reglers: Zoom über 1
                  Klick(Editor.gTBar_Zom, MouseButtons.Left, Editor.gTBar_Zom.Width * 3 \ 4, 5)
                  ' A click at three quarters of the slider width must raise the value above 100
                  ' and grow the diagonal by more than half. The centre must stay within ±2 px,
                  ' allowing for integer halving, and the aspect ratio must stay equal to one
                  ' decimal.
                  Assert.True(Editor.gTBar_Zom.Value > 100)
                  Assert.True(Math.Sqrt(Zettel.Width ^ 2 + Zettel.Height ^ 2) > Diagonale * 1.5)
                  Assert.InRange(Zettel.Left + Zettel.Width \ 2, Mitte.X - 2, Mitte.X + 2)
                  Assert.InRange(Zettel.Top + Zettel.Height \ 2, Mitte.Y - 2, Mitte.Y + 2)
                  Assert.Equal(Verhaeltnis, Zettel.RichInfo.Width / Zettel.RichInfo.Height, 1)
                  ' Reset sets the slider to 100, sizes the window to PaddingBox with up to one
                  ' pixel lost to rounding, and sets RichInfo's zoom back to 1.
                  Editor.btn_ZoomReset.PerformClick()
                  Assert.Equal(100, Editor.gTBar_Zom.Value)
                  Assert.InRange(Zettel.Width, Editor.PaddingBox.Width - 1, Editor.PaddingBox.Width)
                  Assert.InRange(Zettel.Height, Editor.PaddingBox.Height - 1, Editor.PaddingBox.Height)
                  Assert.Equal(1.0F, Zettel.RichInfo.ZoomFactor, 2)
              End Sub)
    End Sub

    <Fact>
    Public Sub Alt_Pfeil_schiebt_um_5_und_Alt_Umschalt_Pfeil_um_1_nur_bei_sichtbarem_Zettel()
        AufUi(Sub()
                  Dim Editor = ZettelZeigen("Text")
                  Dim Zettel As eZettelFenster = Global.miraTra.My.MyProject.Forms.eZettelFenster
                  Dim Ort As Point = Zettel.Location
                  ' The keys go through PreProcessMessage of the editor's text box, so the
                  ' shortcuts work while it has the input. +5,+5 followed by −1,−1 gives a net
                  ' +4,+4.
                  AltTaste(Editor.RichEditText, Keys.Alt Or Keys.Right)
                  AltTaste(Editor.RichEditText, Keys.Alt Or Keys.Down)
                  Assert.Equal(New Point(Ort.X + 5, Ort.Y + 5), Zettel.Location)
                  AltTaste(Editor.RichEditText, Keys.Alt Or Keys.Shift Or Keys.Left)
                  AltTaste(Editor.RichEditText, Keys.Alt Or Keys.Shift Or Keys.Up)
                  Assert.Equal(New Point(Ort.X + 4, Ort.Y + 4), Zettel.Location)
                  ' Once the window is hidden, Alt+Right must leave its location unchanged.
                  Editor.btn_zeigen.PerformClick()
                  AltTaste(Editor.RichEditText, Keys.Alt Or Keys.Right)
                  Assert.Equal(New Point(Ort.X + 4, Ort.Y + 4), Zettel.Location)
              End Sub)
    End Sub

    ' Zahl dunkler Bildpunkte (Schrift), die auf dem Bildschirm an der Stelle des Steuerelements zu sehen sind
    Private Shared Function DunklePunkte(ByVal Ziel As Control) As Integer
        ' Counts what is actually on screen at the control's place, so the result depends on the
        ' control being visible and uncovered. Pixels with brightness below 0.3 count as dark, and
        ' the result starts at 0.
        Using Bild As New Bitmap(Ziel.Width, Ziel.Height)
            Using Grafik As Graphics = Graphics.FromImage(Bild)
                Grafik.CopyFromScreen(Ziel.PointToScreen(Point.Empty), Point.Empty, Ziel.Size)
            End Using
            For x = 0 To Bild.Width - 1
                For y = 0 To Bild.Height - 1
                    If Bild.GetPixel(x, y).GetBrightness() < 0.3 Then DunklePunkte += 1
                Next
            Next
        End Using
    End Function

    <Fact>
    Public Sub Rand_an_und_aus_laesst_den_Text_in_Editor_und_Zettel_sichtbar()
        AufUi(Sub()
                  Dim Editor = ZettelZeigen("Text mit Rand")
                  Dim Zettel As eZettelFenster = Global.miraTra.My.MyProject.Forms.eZettelFenster
                  For Mal = 1 To 2
                      ' btn_rand is pressed twice, toggling the border on and then off. After each
                      ' press the 300 ms wait lets both windows repaint before the screen is read.
                      Editor.btn_rand.PerformClick()
                      Warten(300)
                      Assert.True(DunklePunkte(Editor.RichEditText) > 0)
                      Assert.True(DunklePunkte(Zettel.RichInfo) > 0)
                  Next
              End Sub)
    End Sub

    <Fact>
    Public Sub Ecke_ziehen_gleich_nach_dem_Zeigen_gibt_die_gezogene_Groesse()
        AufUi(Sub()
                  ScrollRefZoom = 0 ' wie nach dem Start: der Zoomregler wurde noch nie gedrückt
                  Dim Editor = ZettelZeigen("Text")
                  Dim Zettel As eZettelFenster = Global.miraTra.My.MyProject.Forms.eZettelFenster
                  Dim Art As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                  Dim Bewegen = GetType(Control).GetMethod("OnMouseMove", Art)
                  Dim Druecken = GetType(Control).GetMethod("OnMouseDown", Art)
                  Dim Links As New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0)
                  Dim Ecke As New Point(Zettel.Right - 5, Zettel.Bottom - 5)
                  Dim Groesse As Size = Zettel.Size
                  ' In der Mitte des oberen Rands gedrückt und in die Ecke gezogen: der Zettel bleibt, wie er ist
                  Cursor.Position = New Point(Zettel.Left + Zettel.Width \ 2, Zettel.Top + 2)
                  ' A move without buttons before each press lets the window see where the cursor
                  ' is. The zero coordinates in the events mean the drag relies on
                  ' Cursor.Position.
                  Bewegen.Invoke(Zettel, {New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)})
                  Druecken.Invoke(Zettel, {Links})
                  For Each Ort In {Ecke, New Point(Ecke.X + 60, Ecke.Y + 40)}
                      Cursor.Position = Ort
                      Bewegen.Invoke(Zettel, {Links})
                  Next
                  GetType(Control).GetMethod("OnMouseUp", Art).Invoke(Zettel, {Links})
                  Assert.Equal(Groesse, Zettel.Size)
                  ' Pressing at the corner and dragging 60 px right must make the width follow the
                  ' cursor to within 2 px, although ScrollRefZoom is 0.
                  Cursor.Position = Ecke
                  Bewegen.Invoke(Zettel, {New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)})
                  Druecken.Invoke(Zettel, {Links})
                  Cursor.Position = New Point(Zettel.Right + 60, Zettel.Bottom + 40)
                  Dim Breite As Integer = Cursor.Position.X - Zettel.Left
                  Bewegen.Invoke(Zettel, {Links})
                  Assert.InRange(Zettel.Width, Breite - 2, Breite + 2)
              End Sub)
    End Sub

    ' hh:mm einer Uhrzeit, die um Minuten von jetzt abweicht
    Private Shared Function Uhrzeit(ByVal Minuten As Integer) As String
        Return DateTime.Now.AddMinutes(Minuten).ToString("HH:mm")
    End Function

    <Fact>
    Public Sub Zettel_blendet_sich_nach_der_Uhrzeit_im_Text_aus_und_vorher_nicht()
        AufUi(Sub()
                  iW1AutoAus = True
                  iW1AutoAusZeit = 0
                  Dim Jetzt As DateTime = DateTime.Now
                  ' The end time is 3 minutes ahead, or fewer so it stays before midnight. At
                  ' 23:58 the offset is Min(3, 1439−1438) = 1, giving 23:59.
                  Dim Editor = ZettelZeigen("Ende um " & Uhrzeit(Math.Min(3, 1439 - Jetzt.Hour * 60 - Jetzt.Minute)) & " Uhr")
                  Dim Zettel As eZettelFenster = Global.miraTra.My.MyProject.Forms.eZettelFenster
                  Assert.True(Zettel.tmr_miraTraAutoAus.Enabled)
                  ' A 50 ms interval lets several ticks run within each 300 ms wait; it is set
                  ' back to 10000 at the end because the default instance outlives the test.
                  Zettel.tmr_miraTraAutoAus.Interval = 50
                  Warten(300)
                  Assert.True(Zettel.Visible)
                  ' Die Uhrzeit aus dem Text genommen: der laufende Zeitgeber blendet nicht aus (und stürzt nicht ab)
                  Editor.RichEditText.Text = "Ende offen"
                  Editor.btn_akt.PerformClick()
                  Warten(300)
                  Assert.True(Zettel.Visible)
                  ' vor 59 Minuten: die Stunde ist kleiner, die Minute meist größer als jetzt (nicht über Mitternacht zurück)
                  Editor.RichEditText.Text = "Ende um " & Uhrzeit(If(Jetzt.Hour > 0, -59, -Jetzt.Minute)) & " Uhr"
                  Editor.btn_akt.PerformClick()
                  Warten(300)
                  ' A time that has passed hides the window, stops its timer and disables btn_akt.
                  Assert.False(Zettel.Visible)
                  Assert.False(Zettel.tmr_miraTraAutoAus.Enabled)
                  Assert.False(Editor.btn_akt.Enabled)
                  Zettel.tmr_miraTraAutoAus.Interval = 10000
              End Sub)
    End Sub

End Class
