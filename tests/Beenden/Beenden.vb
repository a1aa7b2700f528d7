' Testhilfe für J16: startet den Editor im Datenordner args(0), ändert Einstellungen wie ein Benutzer
' und beendet das Programm über „Beenden“ im Menü des Infobereichs (miraTraBeenden schreibt die Dateien
' und schließt den Prozess mit End).
Module Beenden
    <STAThread>
    Sub Main(ByVal args() As String)
        loc_miraTra_iniPreSetPath = args(0)
        loc_miraTra_ini = args(0) & "\miraTra.ini"
        Dim Editor As EditorFenster = Global.miraTra.My.MyProject.Forms.EditorFenster
        Editor.Show()
        Editor.tmr_UpdateCheck.Enabled = False
        Application.DoEvents()

        Editor.RichEditText.Text = "Gespeicherter Vortragstext"
        Editor.RichEditText.SelectAll()
        Editor.RichEditText.SelectionFont = New Font(Editor.RichEditText.SelectionFont, FontStyle.Bold)
        ini_SchrittSchrift = 6
        ini_SchrittEinzug = 33
        Editor.ToolTips.Active = False

        UhrRadius = 77
        Farbe_StdZ = Color.Red
        SekZeigerAn = False
        UhrPresetAnzahl = 1
        ReDim UhrPreset(1)
        UhrPreset(0).Name = "Ecke"
        UhrPreset(0).Groesse = 66
        UhrPreset(0).Stundenzeiger = Color.Blue

        CntDwn_Typ = False
        CntDwn_UpDown = False
        CntDwn_Zeit = 95
        CntDwn_Breite = 321
        CntDwn_Hoehe = 45
        CntDwnPresetAnzahl = 1
        ReDim CntDwn_Preset(1)
        CntDwn_Preset(0).Name = "Balken"
        CntDwn_Preset(0).Oben = 12
        CntDwn_Preset(0).Breite = 400
        CntDwn_Preset(0).Hoehe = 30

        Editor.btn_Notify.PerformClick()
        Application.DoEvents()
        Editor.BeendenToolStripMenuItem.PerformClick()
    End Sub
End Module
