' Loads the editor's saved settings into the form's fields and controls. Values come from the INI
' file at loc_miraTra_ini, or from literals when that file is absent. On first run, the shipped
' preset, text, sound and INI files are copied into the preset folder. Then the nine preset texts
' fill PreSetTxT and the preset button tooltips, and the last editor text is loaded. A second
' routine fills the UhrPreset array from numbered INI sections. Both read loc_miraTra_ini and
' loc_miraTra_iniPreSetPath, so these paths must be set before either routine is called.
Imports gTrackBar
Imports System.ComponentModel

Partial Public Class EditorFenster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every setting into class fields, then fills the preset folder if needed, then loads
    ''' the presets and the editor text, always in that order.
    ''' </summary>
    Private Sub VariablenLaden()
        Dim FileName As String
        Dim loc_Rtf As String
        Dim Quell, Ziel As String
        Dim Txt As String
        Dim Wert As Integer

        ' Any runtime error jumps to the handler at the end, which resumes at the statement after
        ' the one that failed, so a single bad value or failed copy does not stop the remaining
        ' steps.
        On Error GoTo VarLade_Exit

        ' The editor text is kept in the preset folder, not next to the INI file.
        loc_Rtf = loc_miraTra_iniPreSetPath & "\miraTra.rtf"

        ' Without an INI file, every field is set from literals in the Else branch and
        ' ErstesMalNachInstallation becomes True, which triggers the copying below.
        If System.IO.File.Exists(loc_miraTra_ini) = True Then
            ErstesMalNachInstallation = INI_Lesen("miraTra", "ErstesMalNachInstallation", True, loc_miraTra_ini)
            ToolTips.Active = INI_Lesen("miraTra", "ToolTipsAn", True, loc_miraTra_ini)

            ' -- Zurück zu PPT --
            ZurueckZuPPT = INI_Lesen("miraTra", "ZurueckZuPPT", True, loc_miraTra_ini)
            ' The field's current value is passed in here, so whatever it holds before this call
            ' takes part in the read.
            ZurueckZuPPTZeit = INI_Lesen("miraTra", "ZurueckZuPPTZeit", ZurueckZuPPTZeit, loc_miraTra_ini)

            ' -----------------------------------
            iW1AutoAus = INI_Lesen("miraTra", "iW1AutoAus", True, loc_miraTra_ini)
            iW1AutoAusZeit = INI_Lesen("miraTra", "iW1AutoAusZeit", iW1AutoAusZeit, loc_miraTra_ini)
            ' -----------------------------------
            ini_SchrittSchrift = INI_Lesen("miraTra", "SchrittSchrift", "2", loc_miraTra_ini)
            ini_SchrittEinzug = INI_Lesen("miraTra", "SchrittEinzug", "20", loc_miraTra_ini)
            ini_Transparenz = INI_Lesen("miraTra", "Transparenz", "100", loc_miraTra_ini)
            ini_userBgFarbe = INI_Lesen("miraTra", "userBgFarbe", "-16777216", loc_miraTra_ini)
            ini_userTxtFarbe = INI_Lesen("miraTra", "userTxtFarbe", "-16777216", loc_miraTra_ini)
            ' The Else branch sets neither the two colour buttons nor the editor background, so
            ' those keep their designer values when no INI file exists.
            ini_iW1Bg = INI_Lesen("miraTra", "iW1Bg", "-64", loc_miraTra_ini)

            gTBar_eZettelTransparenz.Value = ini_Transparenz
            ' Colours are stored in the INI file as a single packed ARGB integer, which
            ' FromArgb(Integer) unpacks into alpha, red, green and blue.
            btn_bgcol10.BackColor = Color.FromArgb(ini_userBgFarbe)
            btn_txtcol10.BackColor = Color.FromArgb(ini_userTxtFarbe)
            RichEditText.BackColor = Color.FromArgb(ini_iW1Bg)
            ' -------------------------------------------------

            UhrRadius = INI_Lesen("Uhr", "UhrRadius", "50", loc_miraTra_ini)
            ' The clock colours use the same packed ARGB form as the editor colours above.
            Farbe_StdZ = Color.FromArgb(INI_Lesen("Uhr", "Farbe_StdZ", "-1", loc_miraTra_ini))
            Farbe_MinZ = Color.FromArgb(INI_Lesen("Uhr", "Farbe_MinZ", "-1", loc_miraTra_ini))
            Farbe_SekZ = Color.FromArgb(INI_Lesen("Uhr", "Farbe_SekZ", "-1", loc_miraTra_ini))
            Farbe_StdStr = Color.FromArgb(INI_Lesen("Uhr", "Farbe_StdStr", "-1", loc_miraTra_ini))
            Farbe_MinStr = Color.FromArgb(INI_Lesen("Uhr", "Farbe_MinStr", "-1", loc_miraTra_ini))
            ZBAn = INI_Lesen("Uhr", "ZBAn", False, loc_miraTra_ini)
            Farbe_ZB = Color.FromArgb(INI_Lesen("Uhr", "Farbe_ZB", "-1", loc_miraTra_ini))
            ZBRandAn = INI_Lesen("Uhr", "ZBRandAn", False, loc_miraTra_ini)
            Farbe_ZBRand = Color.FromArgb(INI_Lesen("Uhr", "Farbe_ZBRand", "0", loc_miraTra_ini))
            MinPkteAn = INI_Lesen("Uhr", "MinPkteAn", False, loc_miraTra_ini)
            StdStricheAn = INI_Lesen("Uhr", "StdStricheAn", True, loc_miraTra_ini)
            SekZeigerAn = INI_Lesen("Uhr", "SekZeigerAn", True, loc_miraTra_ini)
            UhrPosOben = INI_Lesen("Uhr", "UhrPosOben", "0", loc_miraTra_ini)
            UhrPosLinks = INI_Lesen("Uhr", "UhrPosLinks", "0", loc_miraTra_ini)
            LetzterPosBtn = INI_Lesen("Uhr", "LetzterPosBtn", "0", loc_miraTra_ini)
            UhrAufSchirm2 = INI_Lesen("Uhr", "UhrAufSchirm2", True, loc_miraTra_ini)
            UhrIstAn = INI_Lesen("Uhr", "UhrIstAn", False, loc_miraTra_ini)

            ' Some literals passed in this section differ from the Else branch: CntDwn_Zeit 120
            ' against 180, CntDwnAufSchirm2 False against True, CntDwn_LetzterPosBtn 0 against 1.
            CntDwn_Typ = INI_Lesen("CntDwn", "CntDwn_Typ", True, loc_miraTra_ini)
            CntDwn_UpDown = INI_Lesen("CntDwn", "CntDwn_UpDown", True, loc_miraTra_ini)
            CntDwn_Hg = Color.FromArgb(INI_Lesen("CntDwn", "CntDwn_Hg", "-547328", loc_miraTra_ini))
            CntDwn_Vg = Color.FromArgb(INI_Lesen("CntDwn", "CntDwn_Vg", "-10060483", loc_miraTra_ini))
            CntDwn_Rahmen = Color.FromArgb(INI_Lesen("CntDwn", "CntDwn_Rahmen", "-8355712", loc_miraTra_ini))
            CntDwn_Modus = INI_Lesen("CntDwn", "CntDwn_Modus", "Aus", loc_miraTra_ini)
            CntDwnAufSchirm2 = INI_Lesen("CntDwn", "CntDwnAufSchirm2", False, loc_miraTra_ini)
            CntDwn_RahmenAn = INI_Lesen("CntDwn", "CntDwn_RahmenAn", False, loc_miraTra_ini)
            CntDwn_Stark = INI_Lesen("CntDwn", "CntDwn_Stark", "1", loc_miraTra_ini) 'Stärke des Zeitstrichrahmens
            CntDwn_Radius = INI_Lesen("CntDwn", "CntDwn_Radius", "100", loc_miraTra_ini) 'Radius des Zeitstrichrahmens - Breite des umgebenden Rechtecks
            CntDwn_Hoehe = INI_Lesen("CntDwn", "CntDwn_Hoehe", "20", loc_miraTra_ini)    'Höhe des Zeitstrichrahmens - Höhe des umgebenden Rechtecks
            CntDwn_Breite = INI_Lesen("CntDwn", "CntDwn_Breite", "100", loc_miraTra_ini) 'Breite des Zeitstrichs
            CntDwn_Zeit = INI_Lesen("CntDwn", "CntDwn_Zeit", "120", loc_miraTra_ini)  'Startzeit
            CntDwn_PosOben = INI_Lesen("CntDwn", "CntDwn_PosOben", "0", loc_miraTra_ini)
            CntDwn_PosLinks = INI_Lesen("CntDwn", "CntDwn_PosLinks", "0", loc_miraTra_ini)
            CntDwn_LetzterPosBtn = INI_Lesen("CntDwn", "CntDwn_LetzterPosBtn", "0", loc_miraTra_ini)
            CntDwn_TonAmEnde = INI_Lesen("CntDwn", "CntDwn_TonAmEnde", True, loc_miraTra_ini)
            CntDwn_ZeitAnzAn = INI_Lesen("CntDwn", "CntDwn_ZeitAnzAn", True, loc_miraTra_ini)
            ' The signal path points to the preset folder, where dingdong.mp3 is copied during the
            ' first run.
            CntDwn_SignalDateiPfad = INI_Lesen("CntDwn", "CntDwn_SignalDateiPfad", loc_miraTra_iniPreSetPath, loc_miraTra_ini)
            CntDwn_SignalDatei = INI_Lesen("CntDwn", "CntDwn_SignalDatei", "dingdong.mp3", loc_miraTra_ini)
            CntDwnPresetAnzahl = INI_Lesen("CntDwn", "CntDwnPresetAnzahl", "0", loc_miraTra_ini)
            CntDwnPresetAkt = INI_Lesen("CntDwn", "CntDwnPresetAkt", "0", loc_miraTra_ini)
            CntDwn_FarbeZeit = Color.FromArgb(INI_Lesen("CntDwn", "CntDwn_FarbeZeit", "-1", loc_miraTra_ini))
            CntDwn_Opacity = INI_Lesen("CntDwn", "CntDwn_Opacity", "100", loc_miraTra_ini)  'Opacity

            UpDatesPruefen = INI_Lesen("UpDates", "UpDatesPruefen", True, loc_miraTra_ini)
        Else
            ' Set to True so the copy block below fills the preset folder.
            ErstesMalNachInstallation = True 'Hier erhält der Editor bei Bedarf die INI-Elemente
            ToolTips.Active = True

            ini_SchrittSchrift = 2
            ini_SchrittEinzug = 20
            gTBar_eZettelTransparenz.Value = 100
            ' -- Zurück zu PPT --
            ZurueckZuPPT = True
            ZurueckZuPPTZeit = 10
            ' -----------------------------------
            iW1AutoAus = True
            iW1AutoAusZeit = 0

            UhrRadius = 50
            Farbe_StdZ = Color.White
            Farbe_MinZ = Color.White
            Farbe_SekZ = Color.White
            Farbe_StdStr = Color.White
            Farbe_MinStr = Color.White
            ZBAn = False
            Farbe_ZB = Color.White
            ZBRandAn = False
            Farbe_ZBRand = Color.Black
            MinPkteAn = False
            StdStricheAn = True
            SekZeigerAn = True
            UhrPosOben = 0
            UhrPosLinks = 0
            LetzterPosBtn = 0
            UhrAufSchirm2 = True
            UhrIstAn = False

            CntDwn_Typ = True
            CntDwn_UpDown = True
            ' FromArgb with three components sets alpha to 255, so these colours are fully opaque.
            CntDwn_Hg = Color.FromArgb(247, 166, 0)  'Hintergrundfarbe des Zeitstrichs
            CntDwn_Vg = Color.FromArgb(128, 128, 128)    'Vordergrundfarbe des Zeitstrichs
            CntDwn_Rahmen = Color.FromArgb(247, 166, 0)  'Farbe des Zeitstrichrahmens
            CntDwn_Modus = "Aus"
            CntDwnAufSchirm2 = True
            CntDwn_RahmenAn = False
            CntDwn_Stark = 1 'Stärke des Zeitstrichrahmens
            CntDwn_Radius = 100 'Radius des Zeitstrichrahmens - Breite des umgebenden Rechtecks
            CntDwn_Hoehe = 20   'Höhe des Zeitstrichrahmens - Höhe des umgebenden Rechtecks
            CntDwn_Breite = 100 'Breite des Zeitstrichs
            CntDwn_Zeit = 180  'Startzeit
            CntDwn_PosOben = 0
            CntDwn_PosLinks = 0
            CntDwn_LetzterPosBtn = 1
            CntDwn_TonAmEnde = True
            CntDwn_ZeitAnzAn = True
            CntDwn_SignalDateiPfad = loc_miraTra_iniPreSetPath
            CntDwn_SignalDatei = "dingdong.mp3"
            CntDwnPresetAnzahl = 0
            CntDwnPresetAkt = 0
            CntDwn_FarbeZeit = Color.White
            CntDwn_Opacity = 100  'Opacity

            UpDatesPruefen = True
        End If

        If ErstesMalNachInstallation = True Then
            ' CreateDirectory does nothing if the folder already exists, so this step is safe to
            ' repeat.
            My.Computer.FileSystem.CreateDirectory(loc_miraTra_iniPreSetPath)
            ' werte erstmalig in die PreSets schreiben
            For Wert = 1 To 9
                ' Trim turns the integer into text without the leading space that Str would add.
                ' For example, Wert = 1 gives "PreSet1.rtf".
                Quell = System.Windows.Forms.Application.StartupPath & "\PreSet" & Trim(Wert) & ".rtf"
                Ziel = loc_miraTra_iniPreSetPath & "\PreSet" & Trim(Wert) & ".rtf"

                ' CopyFile without the overwrite argument throws if the target already exists. The
                ' handler then resumes with the next copy, so files already in the folder are
                ' kept.
                My.Computer.FileSystem.CopyFile(Quell, Ziel)
            Next Wert

            Quell = System.Windows.Forms.Application.StartupPath & "\miraTra.rtf"
            Ziel = loc_miraTra_iniPreSetPath & "\miraTra.rtf"
            My.Computer.FileSystem.CopyFile(Quell, Ziel)

            Quell = System.Windows.Forms.Application.StartupPath & "\dingdong.mp3"
            Ziel = loc_miraTra_iniPreSetPath & "\dingdong.mp3"
            My.Computer.FileSystem.CopyFile(Quell, Ziel)

            Quell = System.Windows.Forms.Application.StartupPath & "\miraTra.ini"
            Ziel = loc_miraTra_iniPreSetPath & "\miraTra.ini"
            My.Computer.FileSystem.CopyFile(Quell, Ziel)

            ' Only the field is reset here; nothing in this method writes it back to the INI file.
            ErstesMalNachInstallation = False
        End If

        ' The array index runs from 0 to 8 while the file numbers run from 1 to 9. For example,
        ' Wert = 0 reads PreSet1.rtf into PreSetTxT(0) and sets the tooltip of btn_PreSet(0).
        For Wert = 0 To 8

            FileName = loc_miraTra_iniPreSetPath & "\PreSet" & Trim(Wert + 1) & ".rtf"

            If System.IO.File.Exists(FileName) = True Then
                ' The editor box is used to read each preset, so its content is replaced nine
                ' times here. The last text must be loaded after this loop; if miraTra.rtf is
                ' missing, the editor keeps the text of the last preset file that was found.
                RichEditText.LoadFile(FileName)
                ' The full RTF markup is stored, so formatting survives when a preset is restored.
                PreSetTxT(Wert) = RichEditText.Rtf

                ' Text made only of whitespace counts as empty and shows the "{leer}" tooltip.
                If RichEditText.Text.Trim() = "" Then
                    PreSetToolTips.SetToolTip(btn_PreSet(Wert), "{leer}")
                Else
                    ' The tooltip shows the plain text without RTF codes.
                    Txt = RichEditText.Text
                    PreSetToolTips.SetToolTip(btn_PreSet(Wert), Txt)
                End If
            End If

        Next Wert

        ' Loaded last so the editor ends up showing miraTra.rtf rather than the ninth preset.
        If System.IO.File.Exists(loc_Rtf) = True Then
            RichEditText.LoadFile(loc_Rtf)
        End If

VarLade_Exit:
        ' Both cases resume at the statement after the failing one; error 57 is listed on its own
        ' but takes the same path.
        Select Case Err.Number
            Case 0, 57
                Resume Next
            Case Else
                Resume Next
        End Select
    End Sub

    ''' <summary>
    ''' Reads UhrPresetAnzahl clock presets from sections named UhrPreset0, UhrPreset1 and so on.
    ''' This routine has no error handler, so a failing read or conversion goes to the caller.
    ''' </summary>
    Private Sub UhrEinstellungenInitialisieren()

        UhrPresetAnzahl = INI_Lesen("UhrPresets", "UhrPresetAnzahl", "0", loc_miraTra_ini)
        UhrPresetAkt = INI_Lesen("UhrPresets", "UhrPresetAkt", "0", loc_miraTra_ini)

        ' A count of zero or less leaves UhrPreset as it was.
        If UhrPresetAnzahl > 0 Then
            ' ReDim takes the upper bound, so a count of 3 gives indices 0 to 3 while the loop
            ' fills only 0 to 2. The last element keeps its default values.
            ReDim UhrPreset(UhrPresetAnzahl)
            For i = 0 To UhrPresetAnzahl - 1
                UhrPreset(i).Name = INI_Lesen("UhrPreset" & i, "Name", "unbekannt", loc_miraTra_ini)
                UhrPreset(i).Links = INI_Lesen("UhrPreset" & i, "Links", "0", loc_miraTra_ini)
                UhrPreset(i).Oben = INI_Lesen("UhrPreset" & i, "Oben", "0", loc_miraTra_ini)
                UhrPreset(i).Groesse = INI_Lesen("UhrPreset" & i, "Groesse", "50", loc_miraTra_ini)
                ' CBool accepts "true" or "True" in any case. Text that is neither a Boolean nor a
                ' number raises an InvalidCastException.
                UhrPreset(i).AufSchirm2 = CBool(INI_Lesen("UhrPreset" & i, "AufSchirm2", "true", loc_miraTra_ini))
                UhrPreset(i).Stundenzeiger = Color.FromArgb(INI_Lesen("UhrPreset" & i, "Stundenzeiger", "-1", loc_miraTra_ini))
                UhrPreset(i).Minutenzeiger = Color.FromArgb(INI_Lesen("UhrPreset" & i, "Minutenzeiger", "-1", loc_miraTra_ini))
                UhrPreset(i).Sekundenzeiger = Color.FromArgb(INI_Lesen("UhrPreset" & i, "Sekundenzeiger", "-1", loc_miraTra_ini))
                UhrPreset(i).Stundenstriche = Color.FromArgb(INI_Lesen("UhrPreset" & i, "Stundenstriche", "-1", loc_miraTra_ini))
                UhrPreset(i).Minutenstriche = Color.FromArgb(INI_Lesen("UhrPreset" & i, "Minutenstriche", "-1", loc_miraTra_ini))
                UhrPreset(i).Zifferblatt = Color.FromArgb(INI_Lesen("UhrPreset" & i, "Zifferblatt", "-1", loc_miraTra_ini))
                UhrPreset(i).Rand = Color.FromArgb(INI_Lesen("UhrPreset" & i, "Rand", "0", loc_miraTra_ini))
                UhrPreset(i).SekZeigSichtbar = CBool(INI_Lesen("UhrPreset" & i, "SekZeigSichtbar", "True", loc_miraTra_ini))
                UhrPreset(i).StdStrichSichtbar = CBool(INI_Lesen("UhrPreset" & i, "StdStrichSichtbar", "True", loc_miraTra_ini))
                UhrPreset(i).MinStrichSichtbar = CBool(INI_Lesen("UhrPreset" & i, "MinStrichSichtbar", "False", loc_miraTra_ini))
                UhrPreset(i).ZifferblattSichtbar = CBool(INI_Lesen("UhrPreset" & i, "ZifferblattSichtbar", "False", loc_miraTra_ini))
                UhrPreset(i).RandSichtbar = CBool(INI_Lesen("UhrPreset" & i, "RandSichtbar", "False", loc_miraTra_ini))
                ' The stored button number is assigned without a CBool or Color conversion, unlike
                ' the fields above.
                UhrPreset(i).LastPressedPosBtn = INI_Lesen("UhrPreset" & i, "LastPressedPosBtn", "0", loc_miraTra_ini)
            Next i
        End If

    End Sub

End Class
