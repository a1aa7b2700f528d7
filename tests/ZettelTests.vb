Public Class ZettelTests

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
                  Editor.btn_bgcol4.Focus()
                  Editor.btn_bgcol4.PerformClick()
                  Editor.btn_akt.PerformClick()
                  Dim Zettel As eZettelFenster = Global.miraTra.My.MyProject.Forms.eZettelFenster
                  Assert.True(Zettel.Visible)
                  Assert.Equal("Folie 3: Zahlen", Zettel.RichInfo.Text.Trim())
                  Assert.Equal(Editor.btn_bgcol4.BackColor.ToArgb(), Zettel.RichInfo.BackColor.ToArgb())
                  Assert.True(Editor.btn_akt.Enabled)
                  Editor.btn_zeigen.PerformClick()
                  Assert.False(Zettel.Visible)
                  Assert.False(Editor.btn_akt.Enabled)
              End Sub)
    End Sub

    <Fact>
    Public Sub Deckkraft_folgt_dem_Regler_in_Prozent()
        AufUi(Sub()
                  Dim Editor = ZettelZeigen("Text")
                  Editor.gTBar_eZettelTransparenz.Value = 40
                  Assert.Equal(0.4, Global.miraTra.My.MyProject.Forms.eZettelFenster.Opacity, 2)
              End Sub)
    End Sub

    <Fact>
    Public Sub Zoomregler_behaelt_Mitte_und_Seitenverhaeltnis_und_1zu1_setzt_zurueck()
        AufUi(Sub()
                  Dim Editor = ZettelZeigen("Text")
                  Dim Zettel As eZettelFenster = Global.miraTra.My.MyProject.Forms.eZettelFenster
                  Dim Mitte As New Point(Zettel.Left + Zettel.Width \ 2, Zettel.Top + Zettel.Height \ 2)
                  Dim Verhaeltnis As Double = Zettel.RichInfo.Width / Zettel.RichInfo.Height
                  Dim Diagonale As Double = Math.Sqrt(Zettel.Width ^ 2 + Zettel.Height ^ 2)
                  ' Klick auf drei Viertel des Reglers: Zoom über 1
                  Klick(Editor.gTBar_Zom, MouseButtons.Left, Editor.gTBar_Zom.Width * 3 \ 4, 5)
                  Assert.True(Editor.gTBar_Zom.Value > 100)
                  Assert.True(Math.Sqrt(Zettel.Width ^ 2 + Zettel.Height ^ 2) > Diagonale * 1.5)
                  Assert.InRange(Zettel.Left + Zettel.Width \ 2, Mitte.X - 2, Mitte.X + 2)
                  Assert.InRange(Zettel.Top + Zettel.Height \ 2, Mitte.Y - 2, Mitte.Y + 2)
                  Assert.Equal(Verhaeltnis, Zettel.RichInfo.Width / Zettel.RichInfo.Height, 1)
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
                  Taste(Editor.RichEditText, Keys.Alt Or Keys.Right)
                  Taste(Editor.RichEditText, Keys.Alt Or Keys.Down)
                  Assert.Equal(New Point(Ort.X + 5, Ort.Y + 5), Zettel.Location)
                  Taste(Editor.RichEditText, Keys.Alt Or Keys.Shift Or Keys.Left)
                  Taste(Editor.RichEditText, Keys.Alt Or Keys.Shift Or Keys.Up)
                  Assert.Equal(New Point(Ort.X + 4, Ort.Y + 4), Zettel.Location)
                  Editor.btn_zeigen.PerformClick()
                  Taste(Editor.RichEditText, Keys.Alt Or Keys.Right)
                  Assert.Equal(New Point(Ort.X + 4, Ort.Y + 4), Zettel.Location)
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
                  Dim Editor = ZettelZeigen("Ende um " & Uhrzeit(Math.Min(3, 1439 - Jetzt.Hour * 60 - Jetzt.Minute)) & " Uhr")
                  Dim Zettel As eZettelFenster = Global.miraTra.My.MyProject.Forms.eZettelFenster
                  Assert.True(Zettel.tmr_miraTraAutoAus.Enabled)
                  Zettel.tmr_miraTraAutoAus.Interval = 50
                  Warten(300)
                  Assert.True(Zettel.Visible)
                  ' vor 59 Minuten: die Stunde ist kleiner, die Minute meist größer als jetzt (nicht über Mitternacht zurück)
                  Editor.RichEditText.Text = "Ende um " & Uhrzeit(If(Jetzt.Hour > 0, -59, -Jetzt.Minute)) & " Uhr"
                  Editor.btn_akt.PerformClick()
                  Warten(300)
                  Assert.False(Zettel.Visible)
                  Assert.False(Zettel.tmr_miraTraAutoAus.Enabled)
                  Assert.False(Editor.btn_akt.Enabled)
                  Zettel.tmr_miraTraAutoAus.Interval = 10000
              End Sub)
    End Sub

End Class
