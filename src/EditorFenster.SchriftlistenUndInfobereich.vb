' Event handlers of the editor window for its toolbar, the font and font-size lists, the tray icon
' and the clock, plus a loader for countdown presets from the INI file. Most button handlers first
' check whether the form cursor is Cursors.Help, which btn_help_Click sets. If so, they show the
' control's help topic and leave help mode instead of acting. An inactivity count in
' EditorZeitgeber is raised by tmr_BackToPPT and reset by mouse, move and text events; once it
' passes ZurueckZuPPTZeit, the PowerPoint window is brought to the front. That timer is stopped
' while the editor is locked or in the tray, and Wiederherstellen starts it again. The font-size
' combo passes its intent through ModusSchriftGroessenAEnderung, set by its key and selection
' handlers, to TextChanged, which applies a size only for finished input.
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing


Partial Public Class EditorFenster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the countdown presets from the INI file at loc_miraTra_ini into CntDwn_Preset. It
    ''' reads a count and the current index from section "CntDwnPresets", then one section per
    ''' preset named "CntDwnPreset" plus its index, e.g. "CntDwnPreset0" for the first. Each key
    ''' falls back to the given default when missing; a stored value that CInt or CBool cannot
    ''' convert raises an exception that this method does not catch.
    ''' </summary>
    Private Sub CountDownEinstellungenInitialisieren()
        Dim A As Integer
        CntDwnPresetAnzahl = CInt(INI_Lesen("CntDwnPresets", "CntDwnPresetAnzahl", "0", loc_miraTra_ini))
        CntDwnPresetAkt = CInt(INI_Lesen("CntDwnPresets", "CntDwnPresetAkt", "0", loc_miraTra_ini))
        If CntDwnPresetAnzahl > 0 Then
            ' ReDim takes the upper bound, so a count of 3 gives elements 0 to 3; the loop fills 0
            ' to 2 and element 3 keeps default field values. With a count of 0 the array is left
            ' as it was.
            ReDim CntDwn_Preset(CntDwnPresetAnzahl)
            For A = 0 To CntDwnPresetAnzahl - 1
                CntDwn_Preset(A).Name = INI_Lesen("CntDwnPreset" & A, "Name", "unbekannt", loc_miraTra_ini)
                CntDwn_Preset(A).Typ = CBool(INI_Lesen("CntDwnPreset" & A, "Typ", CStr(True), loc_miraTra_ini))
                CntDwn_Preset(A).TypUpDown = CBool(INI_Lesen("CntDwnPreset" & A, "TypUpDown", CStr(True), loc_miraTra_ini))
                CntDwn_Preset(A).Links = CInt(INI_Lesen("CntDwnPreset" & A, "Links", "0", loc_miraTra_ini))
                CntDwn_Preset(A).Oben = CInt(INI_Lesen("CntDwnPreset" & A, "Oben", "0", loc_miraTra_ini))
                CntDwn_Preset(A).Radius = CInt(INI_Lesen("CntDwnPreset" & A, "Radius", "50", loc_miraTra_ini))
                CntDwn_Preset(A).Breite = CInt(INI_Lesen("CntDwnPreset" & A, "Breite", "50", loc_miraTra_ini))
                CntDwn_Preset(A).Hoehe = CInt(INI_Lesen("CntDwnPreset" & A, "Hoehe", "10", loc_miraTra_ini))
                ' The default is spelled "true" here and CStr(True) elsewhere, but CBool reads
                ' both as True.
                CntDwn_Preset(A).AufSchirm2 = CBool(INI_Lesen("CntDwnPreset" & A, "AufSchirm2", "true", loc_miraTra_ini))
                ' FromArgb takes the stored integer as packed ARGB; the default -1 has every bit
                ' set, which is opaque white.
                CntDwn_Preset(A).VorderGrund = System.Drawing.Color.FromArgb(CInt(INI_Lesen("CntDwnPreset" & A, "VorderGrund", "-1", loc_miraTra_ini)))
                CntDwn_Preset(A).HinterGrund = System.Drawing.Color.FromArgb(CInt(INI_Lesen("CntDwnPreset" & A, "HinterGrund", "-1", loc_miraTra_ini)))
                CntDwn_Preset(A).Rahmen = System.Drawing.Color.FromArgb(CInt(INI_Lesen("CntDwnPreset" & A, "Rahmen", "-1", loc_miraTra_ini)))
                CntDwn_Preset(A).RahmenSichtbar = CBool(INI_Lesen("CntDwnPreset" & A, "RahmenSichtbar", CStr(True), loc_miraTra_ini))
                CntDwn_Preset(A).RahmenBreite = CInt(INI_Lesen("CntDwnPreset" & A, "RahmenBreite", "1", loc_miraTra_ini))
                CntDwn_Preset(A).LastPressedPosBtn = CInt(INI_Lesen("CntDwnPreset" & A, "LastPressedPosBtn", "0", loc_miraTra_ini))
                CntDwn_Preset(A).ZeitAnzeigen = CBool(INI_Lesen("CntDwnPreset" & A, "ZeitAnzeigen", CStr(True), loc_miraTra_ini))
                CntDwn_Preset(A).TonAmEnde = CBool(INI_Lesen("CntDwnPreset" & A, "TonAmEnde", CStr(True), loc_miraTra_ini))
                ' Path and file name of the signal are stored separately; the path defaults to the
                ' program folder and the name to "dingdong.mp3".
                CntDwn_Preset(A).SignalDateiPfad = INI_Lesen("CntDwnPreset" & A, "SignalDateiPfad", Application.StartupPath, loc_miraTra_ini)
                CntDwn_Preset(A).SignalDatei = INI_Lesen("CntDwnPreset" & A, "SignalDatei", "dingdong.mp3", loc_miraTra_ini)
                CntDwn_Preset(A).Opacity = CInt(INI_Lesen("CntDwnPreset" & A, "Opacity", "100", loc_miraTra_ini))
                CntDwn_Preset(A).FarbeZeit = System.Drawing.Color.FromArgb(CInt(INI_Lesen("CntDwnPreset" & A, "FarbeZeit", "-1", loc_miraTra_ini)))
            Next
        End If
    End Sub

    Private Sub btn_min_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
        Handles btn_min.Click
        Dim HilfeText As String
        ' While help mode is active, a click shows the help topic that hp_iW1Hilfe holds for the
        ' clicked control instead of acting. The cursor is then reset, so only one click is
        ' answered this way.
        If Me.Cursor Is Cursors.Help Then
            HilfeText = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        RichEditText.Focus()
        Me.WindowState = FormWindowState.Minimized
        Exit Sub
    End Sub

    ''' <summary>
    ''' In help mode the click shows help, returns focus to the editor and clears the selection in
    ''' the combo's text field; outside help mode a click does nothing.
    ''' </summary>
    Private Sub combo_SchriftGroesse_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
        Handles combo_SchriftGroesse.Click

        Dim HilfeText As String
        If Me.Cursor Is Cursors.Help Then
            HilfeText = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Me.Cursor = Cursors.Default
            RichEditText.Focus()
            Me.combo_SchriftGroesse.SelectionLength = 0
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Every key first sets the mode to "Tippend", in which TextChanged ignores partial text, e.g.
    ''' the "1" while "14" is typed. Only Enter switches to "Getippt" and calls TextChanged
    ''' directly, which then applies the typed size.
    ''' </summary>
    Private Sub combo_SchriftGroesse_KeyDown(ByVal sender As System.Object, _
                                             ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles combo_SchriftGroesse.KeyDown
        ModusSchriftGroessenAEnderung = "Tippend"
        If e.KeyCode = Keys.Enter Then
            ModusSchriftGroessenAEnderung = "Getippt"
            combo_SchriftGroesse_TextChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' KeyDown fires before KeyPress for the same key, so only the KeyPress of Enter sees
    ''' "Getippt". Marking it handled keeps the Enter character from being processed further by the
    ''' combo, and focus returns to the editor.
    ''' </summary>
    Private Sub combo_SchriftGroesse_KeyPress(ByVal sender As System.Object, _
                                              ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles combo_SchriftGroesse.KeyPress
        If ModusSchriftGroessenAEnderung = "Getippt" Then
            e.Handled = True
            RichEditText.Focus()
        End If
    End Sub

    Private Sub combo_SchriftGroesse_Leave(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
        Handles combo_SchriftGroesse.Leave
    End Sub

    Private Sub combo_SchriftGroesse_LostFocus(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
        Handles combo_SchriftGroesse.LostFocus
    End Sub

    Private Sub combo_SchriftGroesse_SelectedValueChanged(ByVal sender As System.Object, _
                                                          ByVal e As System.EventArgs) _
        Handles combo_SchriftGroesse.SelectedValueChanged
    End Sub

    ''' <summary>
    ''' Choosing a list entry applies its size at once through the "Vorwahl" branch of TextChanged.
    ''' </summary>
    Private Sub combo_SchriftGroesse_SelectionChangeCommitted(ByVal sender As System.Object, _
                                                              ByVal e As System.EventArgs) _
        Handles combo_SchriftGroesse.SelectionChangeCommitted
        ModusSchriftGroessenAEnderung = "Vorwahl"
        combo_SchriftGroesse_TextChanged(sender, e) ' Mono meldet TextChanged schon vor SelectionChangeCommitted
    End Sub


    ''' <summary>
    ''' Sets a new font size on the editor selection, keeping its family and style. Whether anything
    ''' happens depends on ModusSchriftGroessenAEnderung, which the handlers above set: only
    ''' "Vorwahl", "Getippt" and "Knopf" change the selection.
    ''' </summary>
    Private Sub combo_SchriftGroesse_TextChanged(ByVal sender As Object, _
                                                 ByVal e As System.EventArgs) _
        Handles combo_SchriftGroesse.TextChanged

        Dim NeueGroesse As Single
        Dim LokaleSchriftart As System.Drawing.Font
        ' Keine Größe (Buchstaben, 0) oder mehrere Schriften in der Auswahl (Nothing): die Auswahl bleibt, wie sie ist
        On Error Resume Next
        ' While NurAnzeigeSgAEndern is True the handler does nothing, so setting the combo text at
        ' that time does not resize the selection.
        If NurAnzeigeSgAEndern Then
        Else
            LokaleSchriftart = Me.RichEditText.SelectionFont
            Select Case ModusSchriftGroessenAEnderung
                Case "Vorwahl"
                    ' The selected item is converted to Single, e.g. an entry 12 gives a 12-point
                    ' font in the current family and style.
                    NeueGroesse = CType(Me.combo_SchriftGroesse.SelectedItem, Single)
                    RichEditText.SelectionFont = New Font(LokaleSchriftart.FontFamily, _
                                                           NeueGroesse, _
                                                           LokaleSchriftart.Style)

                    Me.RichEditText.Focus()

                Case "Tippend"
                Case "Getippt"
                    ' Focus is not moved here; the KeyPress handler does that for the Enter key
                    ' that led to this branch.
                    NeueGroesse = CType(Me.combo_SchriftGroesse.Text, Single)
                    RichEditText.SelectionFont = New Font(LokaleSchriftart.FontFamily, _
                                                           NeueGroesse, _
                                                           LokaleSchriftart.Style)
                ' "Knopf" applies the combo text like "Getippt" but moves focus to the editor
                ' itself.
                Case "Knopf"
                    NeueGroesse = CType(Me.combo_SchriftGroesse.Text, Single)
                    RichEditText.SelectionFont = New Font(LokaleSchriftart.FontFamily, _
                                                           NeueGroesse, _
                                                           LokaleSchriftart.Style)

                    Me.RichEditText.Focus()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Toggles bullet formatting for the selection. The on/off state is read from the button's back
    ''' color, not from the selection. Transparent counts as off, so a click turns bullets on and
    ''' colors the button; any other color counts as on, so the click turns bullets off and makes
    ''' the button transparent.
    ''' </summary>
    Private Sub btn_bulleton_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
        Handles btn_bulleton.Click
        Const JA = True
        Const NEIN = False
        Dim StatusAnfang As Boolean
        RichEditText.Focus()
        If Me.Cursor Is Cursors.Help Then
            Dim HilfeText As String
            HilfeText = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' StatusAnfang is True when the button is currently transparent, i.e. when bullets are
        ' shown as off.
        StatusAnfang = (Me.btn_bulleton.BackColor = Color.Transparent)
        Select Case StatusAnfang
            Case NEIN
                RichEditText.SelectionBullet = NEIN
                Me.btn_bulleton.BackColor = Color.Transparent
            Case JA
                RichEditText.SelectionBullet = JA
                Me.btn_bulleton.BackColor = System.Drawing.Color.FromArgb(255, 204, 96)
        End Select
    End Sub

#Region "ComboSchriften"
    ''' <summary>
    ''' Same help-mode check as the size combo, including clearing the selection in its text field;
    ''' outside help mode nothing happens.
    ''' </summary>
    Private Sub combo_Schriften_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
        Handles combo_Schriften.Click
        Dim HilfeText As String
        If Me.Cursor Is Cursors.Help Then
            HilfeText = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            RichEditText.Focus()
            Me.combo_Schriften.SelectionLength = 0
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
    End Sub

    Private Sub combo_Schriften_SelectionChangeCommitted(ByVal sender As System.Object, _
                                                         ByVal e As System.EventArgs) _
        Handles combo_Schriften.SelectionChangeCommitted
    End Sub


    Private Sub combo_Schriften_SelectedValueChanged(ByVal sender As Object, _
                                                     ByVal e As System.EventArgs) _
        Handles combo_Schriften.SelectedValueChanged
    End Sub

    ''' <summary>
    ''' Changes only the family of the selected text. Size and style come from the current
    ''' SelectionFont, so bold 14-point text given another family stays bold 14-point.
    ''' </summary>
    Private Sub combo_Schriften_SelectedIndexChanged(ByVal sender As Object, _
                                                     ByVal e As System.EventArgs) _
            Handles combo_Schriften.SelectedIndexChanged

        Dim NameSchriftfamilienname As String
        Dim AktuelleSchriftart As System.Drawing.Font
        NameSchriftfamilienname = Me.combo_Schriften.SelectedItem.ToString
        If RichEditText.SelectionFont Is Nothing Then Exit Sub ' mehrere Schriften in der Auswahl
        AktuelleSchriftart = RichEditText.SelectionFont
        ' The Font constructor throws if the family lacks the current style; then italic is tried.
        ' If that also fails, the exception is not caught here.
        Try
            RichEditText.SelectionFont = New Font(NameSchriftfamilienname, AktuelleSchriftart.Size, AktuelleSchriftart.Style)
        Catch
            RichEditText.SelectionFont = New Font(NameSchriftfamilienname, AktuelleSchriftart.Size, FontStyle.Italic)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Toggles whether the editor stays above other windows; the button's back color is then set
    ''' from the new TopMost value, one color for each state.
    ''' </summary>
    Private Sub btn_Vordergrund_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
        Handles btn_Vordergrund.Click

        Const JA = True
        Const NEIN = False
        Dim StatusAnfang As Boolean
        RichEditText.Focus()
        If Me.Cursor Is Cursors.Help Then
            Dim HilfeText As String
            HilfeText = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.TopMost = Not (Me.TopMost)
        StatusAnfang = Me.TopMost
        Select Case StatusAnfang
            Case NEIN
                Me.btn_Vordergrund.BackColor = Color.FromArgb(102, 125, 61)
            Case JA
                Me.btn_Vordergrund.BackColor = Color.FromArgb(190, 208, 160)
        End Select

    End Sub



    ''' <summary>
    ''' Shared by the three zoom buttons, told apart by their Tag: "up" multiplies Zoom_Ed by 1.1,
    ''' "down" divides by 1.1, "1" resets it to 1.0. Zoom_Ed keeps its value between clicks, so
    ''' steps compound: three ups from 1.0 give 1.1, 1.21 and 1.331.
    ''' </summary>
    Private Sub btn_zoom_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
        Handles btn_zoomup.Click, btn_zoomdown.Click, btn_zoom1.Click

        Dim Quelle As Button
        Dim Modus As String
        Quelle = TryCast(sender, Button)
        Modus = CStr(Quelle.Tag)
        Select Case Modus
            Case "up"
                Zoom_Ed = Zoom_Ed * 1.1
            Case "down"
                Zoom_Ed = Zoom_Ed / 1.1
            Case "1"
                Zoom_Ed = 1.0
        End Select
        ' The result is clamped to 0.4..8.0 before it is applied. For example, 7.5 up gives 8.25,
        ' stored as 8.0, and 0.42 down gives about 0.382, stored as 0.4. A Tag that matches no
        ' case leaves the value unchanged apart from this clamp.
        If Zoom_Ed > 8.0 Then Zoom_Ed = 8.0
        If Zoom_Ed < 0.4 Then Zoom_Ed = 0.4
        Me.RichEditText.ZoomFactor = CType(Zoom_Ed, Single)
    End Sub

    ''' <summary>
    ''' Saves the editor content into the preset whose button opened the context menu.
    ''' ContextMenuPresets.SourceControl is that button, and its Tag holds the zero-based preset
    ''' index used for PreSetTxT and btn_PreSet.
    ''' </summary>
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
        Handles SpeichernToolStripMenuItem.Click
        Dim Aktuell As Integer
        Dim LocDatei As String
        Aktuell = CType(ContextMenuPresets.SourceControl.Tag, Integer)
        PreSetTxT(Aktuell) = Me.RichEditText.Rtf
        ' Text that is empty or only whitespace shows as "{leer}" in the tooltip; otherwise the
        ' tooltip shows the plain text without formatting.
        If Me.RichEditText.Text.Trim() = "" Then
            PreSetToolTips.SetToolTip(btn_PreSet(Aktuell), "{leer}")
        Else
            PreSetToolTips.SetToolTip(btn_PreSet(Aktuell), Me.RichEditText.Text)
        End If
        ' File names count from 1: the preset with Tag 0 is written to "PreSet1.rtf" in
        ' loc_miraTra_iniPreSetPath.
        LocDatei = loc_miraTra_iniPreSetPath & "\PreSet" & Trim$(CStr(Aktuell + 1)) & ".rtf"
        Me.RichEditText.SaveFile(LocDatei, RichTextBoxStreamType.RichText)
        Me.RichEditText.Focus()

    End Sub

    Private Sub btn_sperren_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
        Handles btn_sperren.Click
        Dim HilfeText As String
        RichEditText.Focus()
        If Me.Cursor Is Cursors.Help Then
            HilfeText = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The return-to-PowerPoint timer is stopped so it cannot switch windows while the dialog
        ' is open. TopMost is cleared, with its old value kept in EditorIstTopMost, so the editor
        ' cannot cover the modal dialog.
        tmr_BackToPPT.Enabled = False
        EditorIstTopMost = Me.TopMost
        Me.TopMost = False
        ' With a password already set, Lock is shown; with none, PWAbfrage is shown instead.
        If Passwort <> "" Then
            Lock.ShowDialog()
        Else
            PWAbfrage.ShowDialog()
            PWAbfrage.BringToFront()
        End If


    End Sub

#Region "Timer"


    ''' <summary>
    ''' Counts inactivity in EditorZeitgeber, one step per tick, while ZurueckZuPPT is on; the
    ''' mouse, move and text handlers below reset it to 0. Once it exceeds ZurueckZuPPTZeit, the
    ''' timer stops and the PowerPoint window is brought forward. With a value of 5, for example,
    ''' that happens on the sixth idle tick.
    ''' </summary>
    Private Sub tmr_BackToPPT_Tick(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
        Handles tmr_BackToPPT.Tick

        If ZurueckZuPPT = True Then
            EditorZeitgeber = EditorZeitgeber + 1
            If EditorZeitgeber > ZurueckZuPPTZeit Then
                ' Stopping before switching means the switch happens once, not again on every
                ' later tick.
                tmr_BackToPPT.Enabled = False
                ZurPraesentationSchalten()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Brings a running PowerPoint window to the foreground by taking its main window title and
    ''' passing it to the Win32 FindWindow and SetForegroundWindow functions. If no matching process
    ''' is found, nothing happens.
    ''' </summary>
    Private Sub ZurPraesentationSchalten()
        Dim ProzessNr As Integer
        Dim LetzteProzessNr As Integer
        Dim ProzessName As String
        Dim FensterHandle As System.IntPtr
        Dim Liste As Process()
        Dim PPTFensterTitel As String
        PPTFensterTitel = ""
        Liste = Process.GetProcessesByName("POWERPNT") ' nur diese: Mono wirft bei ProcessName eines inzwischen beendeten Prozesses
        LetzteProzessNr = Liste.Length - 1
        For ProzessNr = 0 To LetzteProzessNr
            ProzessName = Liste(ProzessNr).ProcessName
            ' With several matching processes, the last one in the list wins; one with an empty
            ' window title leaves PPTFensterTitel empty and nothing is switched.
            Select Case ProzessName
                Case "POWERPNT"
                    PPTFensterTitel = Liste(ProzessNr).MainWindowTitle
            End Select
        Next
        If PPTFensterTitel <> "" Then
            ' With a null class name, FindWindow matches on the window title alone.
            FensterHandle = FindWindow(Nothing, PPTFensterTitel)   ' Liefert den Handle des Fensters in DLL, Benötigt für SetforegroundWindow()
            SetForegroundWindow(FensterHandle)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Mouse movement over the form's own surface resets the inactivity count. Unless PadGrAEndAkt
    ''' is set, it also puts the cursor back to Default, which ends help mode.
    ''' </summary>
    Private Sub EditorFenster_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles MyBase.MouseMove

        EditorZeitgeber = 0
        If PadGrAEndAkt Then
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' Moving the window counts as activity for the return-to-PowerPoint timer.
    ''' </summary>
    Private Sub EditorFenster_Move(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Move
        EditorZeitgeber = 0
    End Sub

    ''' <summary>
    ''' Hovering over any of these toolbar buttons or track bars counts as activity; child controls
    ''' receive their own mouse events rather than the form, so each one is wired here.
    ''' </summary>
    Private Sub MausBewegtSich(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_akt.MouseMove, _
        btn_SchriftGroesser.MouseMove, _
        btn_SchriftKleiner.MouseMove, _
        btn_links.MouseMove, _
        btn_zentriert.MouseMove, _
        btn_rechts.MouseMove, _
        btn_rand.MouseMove, _
        btn_EinzugMehr.MouseMove, _
        btn_EinzugWeniger.MouseMove, _
        btn_fett.MouseMove, _
        btn_kursiv.MouseMove, _
        btn_durchgestrichen.MouseMove, _
        btn_hilfe.MouseMove, _
        btn_optionen.MouseMove, _
        btn_info.MouseMove, _
        btn_ende.MouseMove, _
        btn_formatweg.MouseMove, _
        btn_zu.MouseMove, _
        btn_min.MouseMove, _
        btn_bulleton.MouseMove, _
        btn_sperren.MouseMove, _
        btn_uhr.MouseMove, _
        btn_uhrjustieren.MouseMove, _
        gTBar_eZettelTransparenz.MouseMove, _
        gTBar_Zom.MouseMove

        EditorZeitgeber = 0
    End Sub

    ''' <summary>
    ''' Typing or any other text change counts as activity.
    ''' </summary>
    Private Sub RichEditText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RichEditText.TextChanged
        EditorZeitgeber = 0
    End Sub


    Private Sub MausBewegtSich(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub


#Region "Uhr"
    ''' <summary>
    ''' Toggles the clock window. UhrIstAn, the button image and the adjust button are kept in step,
    ''' and the adjust button is enabled only while the clock is on.
    ''' </summary>
    Private Sub btn_uhr_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
        Handles btn_uhr.Click
        Dim HilfeText As String
        RichEditText.Focus()
        If Me.Cursor Is Cursors.Help Then
            HilfeText = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If UhrIstAn Then
            Uhr.Close()
            UhrIstAn = False
            Me.btn_uhr.Image = My.Resources.ico_uhr
            btn_uhrjustieren.Enabled = False
        Else
            UhrIstAn = True
            Me.btn_uhr.Image = My.Resources.ico_uhran
            btn_uhrjustieren.Enabled = True
            Uhr.Show()
            ' Show activates the clock window, so focus is taken back to the editor.
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the clock settings. LaedtUhrEinstellungen is True only while Show runs; a form's Load
    ''' event runs inside its first Show, so code in that event sees True and later events see
    ''' False.
    ''' </summary>
    Private Sub btn_uhrjustieren_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
        Handles btn_uhrjustieren.Click
        Dim HilfeText As String
        RichEditText.Focus()
        If Me.Cursor Is Cursors.Help Then
            HilfeText = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        LaedtUhrEinstellungen = True
        UhrEinstellen.Show()
        LaedtUhrEinstellungen = False

    End Sub
#End Region

    Private Sub notifyIcon1_DoubleClick(ByVal Sender As Object, ByVal e As EventArgs) _
            Handles NotifyIcon1.DoubleClick
        Wiederherstellen()
    End Sub

    ''' <summary>
    ''' Brings the editor back from the tray, undoing btn_Notify_Click. The tray icon is hidden and
    ''' the return timer restarted with its counter at 0, so the count starts fresh rather than
    ''' switching on the next tick. Show comes before WindowState is set to Normal, as the form was
    ''' both hidden and minimized.
    ''' </summary>
    Private Sub Wiederherstellen()
        NotifyStatus = False
        Me.Show()
        NotifyIcon1.Visible = False
        tmr_BackToPPT.Enabled = True
        EditorZeitgeber = 0
        Me.WindowState = FormWindowState.Normal
        Me.BringToFront()
        Me.Focus()
        RichEditText.Focus()
    End Sub

    ''' <summary>
    ''' Tray-menu version of the lock: it stops the return timer and shows Lock or PWAbfrage like
    ''' btn_sperren, but leaves TopMost as it is.
    ''' </summary>
    Private Sub ComputerSperrenToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs) _
          Handles ComputerSperrenToolStripMenuItem.Click
        tmr_BackToPPT.Enabled = False
        If Passwort <> "" Then
            Lock.ShowDialog()
        Else
            PWAbfrage.ShowDialog()
        End If


    End Sub

    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) _
        Handles ÖffnenToolStripMenuItem.Click
        Wiederherstellen()

    End Sub

    ''' <summary>
    ''' Toggles the clock from the tray menu. Besides UhrIstAn, the button image and the adjust
    ''' button, it also sets the menu check mark. It enables the two dependent menu items only while
    ''' the clock is on.
    ''' </summary>
    Private Sub UhrAnToolStripMenuItem_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
        Handles UhrAnToolStripMenuItem.Click
        Const Ein = True
        Const Aus = False
        Select Case UhrIstAn
            Case Aus
                UhrAnToolStripMenuItem.Checked = True
                UhrAnpassenToolStripMenuItem.Enabled = True
                SekundenzeigerToolStripMenuItem.Enabled = True
                UhrIstAn = True
                Me.btn_uhr.Image = My.Resources.ico_uhran
                btn_uhrjustieren.Enabled = True
                Uhr.Show()

            Case Ein
                UhrAnToolStripMenuItem.Checked = False
                UhrAnpassenToolStripMenuItem.Enabled = False
                SekundenzeigerToolStripMenuItem.Enabled = False
                UhrIstAn = False
                Me.btn_uhr.Image = My.Resources.ico_uhr
                btn_uhrjustieren.Enabled = False
                Uhr.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Sends the editor to the tray. The window is minimized and hidden, and the tray icon is
    ''' shown. The return timer is stopped, so PowerPoint is not brought forward while the editor is
    ''' away.
    ''' </summary>
    Private Sub btn_Notify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Notify.Click
        Dim HilfeText As String
        If Me.Cursor Is Cursors.Help Then
            HilfeText = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        NotifyStatus = True
        Me.WindowState = FormWindowState.Minimized
        Me.Hide() ' statt ShowInTaskbar = False: Mono baut dafür das Fenster neu und zeichnet es danach falsch
        NotifyIcon1.Visible = True
        tmr_BackToPPT.Enabled = False

        ' The tray menu is brought in line with UhrIstAn and SekZeigerAn here, since both can have
        ' changed through the toolbar while the menu was not shown.
        If UhrIstAn Then
            UhrAnToolStripMenuItem.Checked = True
            UhrAnpassenToolStripMenuItem.Enabled = True
            SekundenzeigerToolStripMenuItem.Enabled = True
        Else
            UhrAnToolStripMenuItem.Checked = False
            UhrAnpassenToolStripMenuItem.Enabled = False
            SekundenzeigerToolStripMenuItem.Enabled = False
        End If
        If SekZeigerAn Then
            SekundenzeigerToolStripMenuItem.Checked = True
        Else
            SekundenzeigerToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
        Handles BeendenToolStripMenuItem.Click
        miraTraBeenden()
    End Sub

    Private Sub UhrAnpassenToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) _
        Handles UhrAnpassenToolStripMenuItem.Click

        LaedtUhrEinstellungen = True
        UhrEinstellen.Show()
    End Sub

    ''' <summary>
    ''' Flips SekZeigerAn and its check mark together, so the menu entry matches the flag.
    ''' </summary>
    Private Sub SekundenzeigerToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                      ByVal e As System.EventArgs) _
        Handles SekundenzeigerToolStripMenuItem.Click
        If SekZeigerAn Then
            SekundenzeigerToolStripMenuItem.Checked = False
            SekZeigerAn = False
        Else
            SekundenzeigerToolStripMenuItem.Checked = True
            SekZeigerAn = True
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides eZettelFenster from the tray menu, keyed on iW1An. On btn_zeigen, image 0 of
    ''' ButtonImageList marks the shown state and image 1 the hidden state. btn_akt and pb_PoseZ are
    ''' enabled only while the window is shown.
    ''' </summary>
    Private Sub miraTraAnzeigenToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                        ByVal e As System.EventArgs) _
        Handles miraTraAnzeigenToolStripMenuItem.Click
        Const Ein = True
        Const Aus = False
        Select Case iW1An
            Case Aus
                btn_zeigen.Image = Me.ButtonImageList.Images(0)
                eZettelFenster.Show()
                btn_akt.Enabled = True
                pb_PoseZ.Enabled = True
                iW1An = True
                ' On the first show, tracked by iW1WarNochNieAn, the window is placed at screen
                ' position 0,0; later shows keep its last position.
                If iW1WarNochNieAn Then
                    eZettelFenster.Location = New Point(0, 0)
                    iW1WarNochNieAn = False
                End If
                miraTraAnzeigenToolStripMenuItem.Checked = True
                ' The info display is refreshed only when the window is shown, not when it is
                ' hidden.
                InfoAnzeigeAktualisieren()

            Case Ein
                btn_zeigen.Image = Me.ButtonImageList.Images(1)
                eZettelFenster.Hide()
                btn_akt.Enabled = False
                pb_PoseZ.Enabled = False
                miraTraAnzeigenToolStripMenuItem.Checked = False
                iW1An = False
        End Select
    End Sub

    ''' <summary>
    ''' Enters help mode by switching the form cursor to Cursors.Help, so the next click on a
    ''' control whose handler checks for it shows that control's topic. Clicking this button again
    ''' while in help mode shows the help for the button itself.
    ''' </summary>
    Private Sub btn_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_help.Click

        Dim HilfeText As String
        RichEditText.Focus()
        If Me.Cursor Is Cursors.Help Then
            HilfeText = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.Help
        Exit Sub
    End Sub

    ''' <summary>
    ''' The title, navigation and footer areas count as activity too.
    ''' </summary>
    Private Sub des_Navi_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles des_Titel.MouseMove, des_Navi.MouseMove, des_Fuss.MouseMove
        EditorZeitgeber = 0
    End Sub

    ''' <summary>
    ''' A click on an empty area, the title or the form itself leaves help mode without showing help
    ''' and gives focus back to the editor.
    ''' </summary>
    Private Sub KlickInsLeere(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Titel.Click, des_Navi.Click, des_Fuss.Click, des_Titel.Click, Me.Click
        Me.Cursor = Cursors.Default
        RichEditText.Focus()

    End Sub

    ''' <summary>
    ''' Draws a dashed rectangle at Li, Ob with width Br and height Ho onto a fresh bitmap the size
    ''' of PaddingBox, and shows it there. The previous bitmap in GAER is disposed first, so
    ''' repeated calls do not leave old bitmaps behind.
    ''' </summary>
    Private Sub RahmenMalen(ByVal Li As Integer, ByVal Ob As Integer, ByVal Br As Integer, ByVal Ho As Integer)
        If GAER IsNot Nothing Then GAER.Dispose()
        GAER = New Bitmap(PaddingBox.Width, PaddingBox.Height)
        g_GAER = Graphics.FromImage(GAER)
        ' The dash style is set on the shared Stift field, so that pen stays dashed for any other
        ' drawing that uses it.
        Stift.DashStyle = Drawing2D.DashStyle.Dash
        ' GDI+ draws the outline one pixel past the given size. With Li 0 and Br equal to the
        ' bitmap width, the right edge falls outside the bitmap; Br of width minus 1 keeps it
        ' inside.
        g_GAER.DrawRectangle(Stift, Li, Ob, Br, Ho)
        g_GAER.Dispose()
        PaddingBox.Image = GAER
    End Sub

#Region "Variablen"
#End Region

#Region "Konstanten"
#End Region

#Region "Funktionen"
#End Region


End Class
