' Checks that quitting writes the settings and the lecture text to disk and that the next start
' restores them. A helper program runs under mono as a separate process on a new data folder;
' there it changes settings like a user would, then quits through the notify-area menu. The test
' then requires the ini and rtf files in that folder, and an editor started on the UI thread must
' show the values the helper set.
Imports System.IO
Imports System.Diagnostics

Public Class BeendenTests

    <Fact>
    Public Sub Ende_schreibt_alle_Einstellungen_und_der_naechste_Start_stellt_sie_wieder_her()
        Dim Ordner As String = NeuerDatenordner()
        ' The helper runs as its own process because quitting ends its process with End. Both the
        ' exe path and the folder are quoted, so paths containing spaces stay single arguments.
        Dim Hilfe As New ProcessStartInfo("mono", """" & Path.Combine(Application.StartupPath, "miraTra.Beenden.exe") & """ """ & Ordner & """") With {.UseShellExecute = False}
        Using Prozess As Process = Process.Start(Hilfe)
            ' A helper still running after 20 s is killed, so the test fails instead of blocking.
            Dim Beendet As Boolean = Prozess.WaitForExit(20000)
            If Not Beendet Then Prozess.Kill()
            Assert.True(Beendet)
        End Using
        Assert.True(File.Exists(Path.Combine(Ordner, "miraTra.ini")))
        Assert.True(File.Exists(Path.Combine(Ordner, "miraTra.rtf")))
        ' This test process never set these globals; NeuerDatenordner only pointed the paths at
        ' Ordner. So the checked values can only come from the files the helper wrote, read back
        ' when EditorStarten loads the editor.
        AufUi(Sub()
                  Dim Editor As EditorFenster = EditorStarten()
                  Assert.Contains("Gespeicherter Vortragstext", Editor.RichEditText.Text)
                  Editor.RichEditText.Select(0, 5)
                  Assert.True(Editor.RichEditText.SelectionFont.Bold)
                  Assert.Equal(6, ini_SchrittSchrift)
                  Assert.Equal(33, ini_SchrittEinzug)
                  Assert.False(Editor.ToolTips.Active)
                  Assert.Equal(77.0, UhrRadius)
                  Assert.Equal(Color.Red.ToArgb(), Farbe_StdZ.ToArgb())
                  Assert.False(SekZeigerAn)
                  Assert.Equal(1, UhrPresetAnzahl)
                  Assert.Equal("Ecke", UhrPreset(0).Name)
                  Assert.Equal(66.0, UhrPreset(0).Groesse)
                  Assert.Equal(Color.Blue.ToArgb(), UhrPreset(0).Stundenzeiger.ToArgb())
                  Assert.False(CntDwn_Typ)
                  Assert.False(CntDwn_UpDown)
                  Assert.Equal(95, CntDwn_Zeit)
                  Assert.Equal(321, CntDwn_Breite)
                  Assert.Equal(45, CntDwn_Hoehe)
                  Assert.Equal(1, CntDwnPresetAnzahl)
                  Assert.Equal("Balken", CntDwn_Preset(0).Name)
                  Assert.Equal(400, CntDwn_Preset(0).Breite)
                  Assert.Equal(30, CntDwn_Preset(0).Hoehe)
              End Sub)
    End Sub

End Class
