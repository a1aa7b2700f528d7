' Drives the editor form's toolbar. On Load it fills the font list, builds the tooltips and nine
' preset buttons, loads settings, removes leftover update files and restores the clock and
' countdown controls. The click handlers share a help mode: while the form cursor is Cursors.Help,
' a click resets the cursor, shows the help topic registered in hp_iW1Hilfe for that control and
' skips the normal action. Formatting handlers act on RichEditText's selection and keep it
' selected, and KnoepfeAnpassen shows the selection's styles and alignment as orange button
' highlights. Other handlers show or hide eZettelFenster, keep its border matching this form's,
' and move the mouse back onto the lock button when the form is activated.
Partial Public Class EditorFenster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CS_DROPSHADOW is OR'ed into the window class style, which gives the form a drop shadow. The
    ''' value is read when the window handle is created, so changing it later has no effect on a
    ''' form that is already shown.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Syncs the toolbar with the current selection. The font-style buttons are enabled and each
    ''' one is cleared and then highlighted in orange (255,204,96) only when its style is set. The
    ''' alignment buttons are handled the same way, and that part runs even when the selection mixes
    ''' fonts.
    ''' </summary>
    Public Sub KnoepfeAnpassen()
        Dim aktschrift As Font = RichEditText.SelectionFont
        ' Bei mehreren Schriften in der Auswahl (Nothing) bleiben die Schriftknöpfe, wie SelectionChanged sie setzt
        If aktschrift Is Nothing Then GoTo Ausrichtung
        ' die Buttons wieder einschalten
        btn_SchriftGroesser.Enabled = True
        btn_SchriftKleiner.Enabled = True
        combo_SchriftGroesse.Enabled = True

        btn_fett.Enabled = True
        btn_kursiv.Enabled = True
        btn_unterstrichen.Enabled = True
        btn_durchgestrichen.Enabled = True

        ' alle Markierungen löschen
        btn_fett.BackColor = Color.Transparent
        ' nur wenn ein Schnitt fett ist, Hintergrund markieren
        If (aktschrift.Bold = True) Then btn_fett.BackColor = Color.FromArgb(255, 204, 96)
        ' alle Markierungen löschen
        btn_kursiv.BackColor = Color.Transparent
        ' nur wenn ein Schnitt kursiv ist, Hintergrund markieren
        If (aktschrift.Italic = True) Then btn_kursiv.BackColor = Color.FromArgb(255, 204, 96)
        ' alle Markierungen löschen
        btn_unterstrichen.BackColor = Color.Transparent
        ' nur wenn ein Schnitt unterstrichen ist, Hintergrund markieren
        If (aktschrift.Underline = True) Then btn_unterstrichen.BackColor = Color.FromArgb(255, 204, 96)
        ' alle Markierungen löschen
        btn_durchgestrichen.BackColor = Color.Transparent
        ' nur wenn ein Schnitt durchgestrichen ist, Hintergrund markieren
        If (aktschrift.Strikeout = True) Then btn_durchgestrichen.BackColor = Color.FromArgb(255, 204, 96)

' Reached both from the mixed-font jump and by falling through. Each alignment button is cleared
' first, so at most the one matching SelectionAlignment stays orange.
Ausrichtung:
        On Error GoTo OhneAusrichtung ' Mono wirft bei SelectionAlignment in umbrochenen Folgezeilen
        btn_links.BackColor = Color.Transparent
        If (RichEditText.SelectionAlignment = HorizontalAlignment.Left) Then btn_links.BackColor = Color.FromArgb(255, 204, 96)
        btn_zentriert.BackColor = Color.Transparent
        If (RichEditText.SelectionAlignment = HorizontalAlignment.Center) Then btn_zentriert.BackColor = Color.FromArgb(255, 204, 96)
        btn_rechts.BackColor = Color.Transparent
        If (RichEditText.SelectionAlignment = HorizontalAlignment.Right) Then btn_rechts.BackColor = Color.FromArgb(255, 204, 96)
        Exit Sub
' btn_links is not reset here. It keeps the state set before the error, which is transparent if
' the first alignment read failed.
OhneAusrichtung:
        btn_zentriert.BackColor = Color.Transparent
        btn_rechts.BackColor = Color.Transparent
    End Sub
    ''' <summary>
    ''' Called once from Load before the presets and settings are loaded. Chr(13) inside a tip
    ''' starts a new line in the tooltip.
    ''' </summary>
    Private Sub ToolTipsInitialisieren()
        ' This flag is set here during Load, before VariablenLaden runs.
        iW1WarNochNieAn = True
        ' The delays are in milliseconds: tips appear after half a second and disappear after five
        ' seconds.
        ToolTips.AutomaticDelay = 500
        ToolTips.AutoPopDelay = 5000
        ToolTips.InitialDelay = 500
        ToolTips.ReshowDelay = 100
        ToolTips.ShowAlways = False

        ToolTips.SetToolTip(RichEditText, "Das ist der Editor" & Chr(13) & _
            "  - Rechtsklick: Fenster verkleinern" & Chr(13) & _
            "  - Mittlere Maustaste: verschieben" & Chr(13) & _
            "  - Escape/Rechtsklick: wiederherstellen")
        ToolTips.SetToolTip(btn_zeigen, "iPelveza·I ein-/ausblenden")
        ToolTips.SetToolTip(btn_akt, "iPelveza·I aktualisieren")
        ToolTips.SetToolTip(btn_rand, "iPelveza·I-Rand ein/aus")
        ToolTips.SetToolTip(btn_fett, "markierten Text fett formatieren")
        ToolTips.SetToolTip(btn_kursiv, "markierten Text kursiv formatieren")
        ToolTips.SetToolTip(btn_unterstrichen, "markierten Text unterstrichen formatieren")
        ToolTips.SetToolTip(btn_durchgestrichen, "markierten Text durchgestrichen formatieren")
        ToolTips.SetToolTip(btn_SchriftGroesser, "markierten Text vergrößern")
        ToolTips.SetToolTip(btn_SchriftKleiner, "markierten Text verkleinern")
        ToolTips.SetToolTip(combo_SchriftGroesse, "Schriftgröße für markierten Text festlegen")
        ToolTips.SetToolTip(btn_links, "markierte Zeile linksbündig")
        ToolTips.SetToolTip(btn_zentriert, "markierte Zeile zentriert")
        ToolTips.SetToolTip(btn_rechts, "markierte Zeile rechtsbündig")
        ToolTips.SetToolTip(btn_EinzugMehr, "Einzug vergrößern")
        ToolTips.SetToolTip(btn_EinzugWeniger, "Einzug verkleinern")
        ToolTips.SetToolTip(btn_formatweg, "gesamte Textformatierung zurücksetzen")
        ToolTips.SetToolTip(gTBar_eZettelTransparenz, "Tranzparenz des eZettels einstellen")
        ToolTips.SetToolTip(btn_bgcol1, "Hintergrundfarbe festlegen")
        ToolTips.SetToolTip(btn_txtcol1, "Textfarbe festlegen")
        ToolTips.SetToolTip(btn_bgcol2, "Hintergrundfarbe festlegen")
        ToolTips.SetToolTip(btn_txtcol2, "Textfarbe festlegen")
        ToolTips.SetToolTip(btn_bgcol3, "Hintergrundfarbe festlegen")
        ToolTips.SetToolTip(btn_txtcol3, "Textfarbe festlegen")
        ToolTips.SetToolTip(btn_bgcol4, "Hintergrundfarbe festlegen")
        ToolTips.SetToolTip(btn_txtcol4, "Textfarbe festlegen")
        ToolTips.SetToolTip(btn_bgcol5, "Hintergrundfarbe festlegen")
        ToolTips.SetToolTip(btn_txtcol5, "Textfarbe festlegen")
        ToolTips.SetToolTip(btn_bgcol6, "Hintergrundfarbe festlegen")
        ToolTips.SetToolTip(btn_txtcol6, "Textfarbe festlegen")
        ToolTips.SetToolTip(btn_bgcol7, "Hintergrundfarbe festlegen")
        ToolTips.SetToolTip(btn_txtcol7, "Textfarbe festlegen")
        ToolTips.SetToolTip(btn_bgcol8, "Hintergrundfarbe festlegen")
        ToolTips.SetToolTip(btn_txtcol8, "Textfarbe festlegen")
        ToolTips.SetToolTip(btn_bgcol9, "Hintergrundfarbe festlegen")
        ToolTips.SetToolTip(btn_txtcol9, "Textfarbe festlegen")
        ToolTips.SetToolTip(btn_bgcol10, "Hintergrundfarbe festlegen" & Chr(13) & _
            "--> Rechtsklick, um Farbe zu ändern")
        ToolTips.SetToolTip(btn_txtcol10, "Textfarbe festlegen" & Chr(13) & _
            "--> Rechtsklick, um Farbe zu ändern")
        ToolTips.SetToolTip(btn_min, "iPelveza·I minimieren")
        ToolTips.SetToolTip(btn_zu, "iPelveza·I schließen")
        ToolTips.SetToolTip(btn_help, "dynamische Hilfe für" & Chr(13) & "einzelne Steuerelemente")
        ToolTips.SetToolTip(btn_bulleton, "markierte Zeile mit Bulletpunkt formatieren")
        ToolTips.SetToolTip(btn_Vordergrund, "iPelveza·I immer im Vordergrund")
        ToolTips.SetToolTip(btn_Notify, "iPelveza·I in Taskleiste neben Uhr verkleinern")
        ToolTips.SetToolTip(btn_DisplaySwitch, "DisplaySwitch aufrufen")
        ToolTips.SetToolTip(btn_ScreenRes, "Bildschirmauflösung [Systemsteuerung] aufrufen")
        ToolTips.SetToolTip(btn_sperren, "Computer mit Passwort sperren" & Chr(13) & _
            "(Präsentation geht weiter)")
        ToolTips.SetToolTip(btn_uhr, "Uhr anzeigen")
        ToolTips.SetToolTip(btn_uhrjustieren, "Uhr anpassen")
        ToolTips.SetToolTip(pb_PoseZ, "Uhr mit der Maus verschieben" & vbCr & _
            "Sie können auch <ALT>+Pfeiltasten [grob]" & vbCr & _
            "und <SHIFT>+<ALT>+Pfeiltasten [fein] nutzen.")
        ' Only the tenth colour pair gets context menus, which matches the "Rechtsklick" hint in
        ' its two tooltips.
        btn_bgcol10.ContextMenuStrip = ContextMenuBg
        btn_txtcol10.ContextMenuStrip = ContextMenuTxt
    End Sub
    ''' <summary>
    ''' Builds nine preset buttons at runtime, numbered 1 to 9, stacked in a column at x = 6. Each
    ''' one is wired to the shared click and mouse-move handlers and registered for help mode.
    ''' </summary>
    Private Sub PreSetsInitialisieren()
        ' ReDim with upper bound 8 gives indices 0 through 8, which is nine buttons.
        ReDim btn_PreSet(8)
        For i As Int16 = 0 To 8
            btn_PreSet(i) = New Button
            With btn_PreSet(i)
                .Left = 6
                .BackColor = Color.Transparent
                .FlatStyle = FlatStyle.Flat
                .FlatAppearance.BorderColor = Color.FromArgb(247, 166, 0)
                .FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 204, 64)
                .FlatAppearance.MouseOverBackColor = Color.FromArgb(254, 240, 160)
                .Text = CStr(i + 1)
                .Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
                .TextAlign = ContentAlignment.MiddleCenter
                ' The zero-based index is stored in Tag, and the click handler uses it to pick the
                ' matching entry in PreSetTxT.
                .Tag = i
                .Width = 20
                .Height = 22
                ' The buttons are 22 pixels high but only 21 apart, so their flat borders overlap
                ' by one pixel. For example, i = 8 gives Top = 62 + 168 = 230.
                .Top = 62 + i * 21
                .ContextMenuStrip = ContextMenuPresets
                .Visible = True
                AddHandler btn_PreSet(i).Click, AddressOf btn_PreSet_Click
                AddHandler btn_PreSet(i).MouseMove, AddressOf btn_PreSet_MouseMove
            End With
            hp_iW1Hilfe.SetHelpString(btn_PreSet(i), "html/Editor.html#Textvorlagen")
        Next i
        ' The last button has no neighbour below it, so it gets one extra pixel to show its bottom
        ' border in full.
        btn_PreSet(8).Height = 23
        ' All nine buttons are added in one call after the loop, once their properties and
        ' handlers are set.
        Me.Controls.AddRange(btn_PreSet)
    End Sub
    ''' <summary>
    ''' Runs for the preset buttons through AddHandler and also for clicks on the bare form. Any
    ''' runtime error jumps to L0 and ends the handler without a message.
    ''' </summary>
    Private Sub btn_PreSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        'Der As Operator versucht, ein Casting zu machen.
        'Falls das Casting scheitert, ist das Ergebnis Nothing und es gibt keine Exception, wie sonst beim Casting.
        'Prüfen Sie also, ob der Rückgabewert gleich Nothing ist
        'und vergleichen dann mit der entsprechenden Eigenschaft, falls er es nicht ist.
        On Error GoTo L0
        ' TryCast gives Nothing when the form itself is the sender. The Tag access below then
        ' raises an error, which goes to L0, so a form click loads nothing.
        Dim b As Button = TryCast(sender, Button)
        RichEditText.Focus()
        If (Me.Cursor = Cursors.Help) Then
            Me.Cursor = Cursors.Default
            Dim HilfeText As String = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Exit Sub
        End If
        ' Tag holds the index 0 to 8 set in PreSetsInitialisieren. For example, button "3" carries
        ' Tag 2 and loads PreSetTxT(2).
        Dim AktNr As Int16 = CType(b.Tag, Int16)
        ' Assigning Rtf replaces the whole editor content and its formatting, not just the
        ' selection.
        RichEditText.Rtf = CStr(PreSetTxT(AktNr))
L0:
    End Sub
    ''' <summary>
    ''' Runs on mouse moves over a preset or the bare form. Over the bare form it resets
    ''' Cursors.Help, so help mode ends there; over a preset it stays for that preset's help.
    ''' </summary>
    Private Sub btn_PreSet_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If sender Is Me Then Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' When the lock button's state flags are set, the mouse is moved back to that button's centre.
    ''' The position is the form's screen Left/Top plus the button offset plus half its size.
    ''' </summary>
    Private Sub EditorFenster_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If SperreAufgehoben Then
            SperreAufgehoben = False
            ' The "/" operator yields a Double and CInt rounds half to even. For example, Left
            ' 100, button Left 40 and Width 25 give 152.5, which becomes 152.
            Dim x As Int32 = CInt(Me.Left + btn_sperren.Left + btn_sperren.Width / 2)
            Dim y As Int32 = CInt(Me.Top + btn_sperren.Top + btn_sperren.Height / 2)
            Dim CrsNeu As New Point(x, y)
            Cursor.Position = CrsNeu
        End If
        ' While NotifyStatus is set, activation stops here, before the idle counter reset and the
        ' timer start below.
        If NotifyStatus Then
            Exit Sub
        End If
        ' Each activation resets the counter to 0 and starts tmr_BackToPPT.
        EditorZeitgeber = 0
        tmr_BackToPPT.Enabled = True
        If BackFromLock Then
            BackFromLock = False
            Dim x As Int16 = CShort(Me.Left + btn_sperren.Left + btn_sperren.Width / 2)
            Dim y As Int16 = CShort(Me.Top + btn_sperren.Top + btn_sperren.Height / 2)
            Dim CrsNeu As New Point(x, y)
            Cursor.Position = CrsNeu
        End If
    End Sub
    ''' <summary>
    ''' Toggles eZettelFenster. Image 0 means shown and image 1 means hidden, and iW1An, btn_akt,
    ''' pb_PoseZ and the menu check are changed together so they always match.
    ''' </summary>
    Private Sub btn_zeigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_zeigen.Click
        If (Me.Cursor = Cursors.Help) Then
            Me.Cursor = Cursors.Default
            Dim HilfeText As String = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            RichEditText.Focus()
            Exit Sub
        End If
        ' The current state is copied first, so the If branches test the value from before the
        ' click.
        Dim AnAus As Boolean = iW1An
        If AnAus = False Then
            ' war aus, nun einschalten
            eZettelFenster.Show()
            btn_zeigen.Image = ButtonImageList.Images(0)
            btn_akt.Enabled = True
            pb_PoseZ.Enabled = True
            iW1An = True
            miraTraAnzeigenToolStripMenuItem.Checked = True
            ' The info display is refreshed only when turning on, after Show, so the window that
            ' becomes visible shows current content.
            InfoAnzeigeAktualisieren()
        ElseIf AnAus = True Then
            ' war an und somit der Button hier wie rausgedrückt, nun ausschalten
            btn_zeigen.Image = ButtonImageList.Images(1)
            eZettelFenster.Hide()
            btn_akt.Enabled = False
            pb_PoseZ.Enabled = False
            miraTraAnzeigenToolStripMenuItem.Checked = False
            iW1An = False
        End If
        RichEditText.Focus()
    End Sub
    ''' <summary>
    ''' Outside help mode this only refreshes the info display and then returns focus to the editor.
    ''' </summary>
    Private Sub btn_akt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_akt.Click
        If (Me.Cursor = Cursors.Help) Then
            Me.Cursor = Cursors.Default
            Dim HilfeText As String = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            RichEditText.Focus()
            Exit Sub
        End If
        InfoAnzeigeAktualisieren()
        RichEditText.Focus()
    End Sub
    ''' <summary>
    ''' The order matters. Defaults are set before the initialising calls, those calls load the
    ''' stored values, and the controls are then filled from those values.
    ''' </summary>
    Private Sub EditorFenster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The help file is set first, so every later help lookup through hp_iW1Hilfe uses it.
        hp_iW1Hilfe.HelpNamespace = miraTraHilfeDatei
        ' Every installed font family name is added to combo_Schriften in the order
        ' FontFamily.Families returns them.
        Dim AnzahlFonts As Int32 = FontFamily.Families.Length
        For i As Int32 = 0 To AnzahlFonts - 1
            Me.combo_Schriften.Items.Add(FontFamily.Families.ElementAt(i).Name)
        Next
        ' Cleared before the loading calls. The clock is shown further down only if one of those
        ' calls sets this flag to True.
        UhrIstAn = False

        ToolTipsInitialisieren()
        PreSetsInitialisieren()
        VariablenLaden()
        UhrEinstellungenInitialisieren()
        CountDownEinstellungenInitialisieren()
        SchirmErmitteln()

        Dim updateFrisch As Boolean = False
        ' The INI value is read as text. If the key is missing, the default "True" is used, so
        ' CBool gives True and the cleanup below runs.
        updateFrisch = CBool(INI_Lesen("UpDates", "UpDateFrisch", CStr(True), loc_miraTra_ini))
        ' die alten UpDateinformationen löschen
        If updateFrisch Then
            ' miraTra_Update_info.xml löschen
            If My.Computer.FileSystem.FileExists(loc_UpDate_info) Then
                ' A failed delete, for example because the file is locked, is ignored and loading
                ' continues.
                Try
                    My.Computer.FileSystem.DeleteFile(loc_UpDate_info)
                Catch ex As Exception
                End Try
            End If
            ' miraTra_updater.exe löschen
            If My.Computer.FileSystem.FileExists(loc_Updater_exe) Then
                Try
                    My.Computer.FileSystem.DeleteFile(loc_Updater_exe)
                Catch ex As Exception
                End Try
            End If
        End If

        ' When the clock is on, its button shows the "on" icon, adjusting is enabled and the clock
        ' window opens. Focus then goes back to this form.
        If (UhrIstAn = True) Then
            btn_uhr.Image = My.Resources.ico_uhran
            Me.btn_uhrjustieren.Enabled = True
            Uhr.Show()
            Me.Focus()
        End If

        ' CntDwn_Zeit is in seconds and is shown as mm:ss. For example, 125 gives Int(2.08) = 2
        ' and 125 Mod 60 = 5, so the text is "02:05".
        txt_cntdwnTime.Text = Format(Int(CntDwn_Zeit / 60), "00") & ":" & Format(CntDwn_Zeit Mod 60, "00")
        If CntDwn_ZeitAnzAn Then
            btn_CntDwn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzEin
        Else
            btn_CntDwn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzAus
        End If
        If CntDwn_TonAmEnde Then
            btn_TonAmEnde.Image = My.Resources.ico_CtDn_AmEndeTon
        Else
            btn_TonAmEnde.Image = My.Resources.ico_CtDn_AmEndeStill
        End If
        If CntDwn_ZeitAnzAn Then
            btn_CntDwn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzEin
        Else
            btn_CntDwn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzAus
        End If
        ' The path and file name are joined with a backslash. An empty path therefore shows as "\"
        ' followed by the file name.
        txt_mp3.Text = CntDwn_SignalDateiPfad & "\" & CntDwn_SignalDatei
        gTBar_Ed_CntDwnOpac.Value = CntDwn_Opacity
        Zoom_Ed = 1

        EditorZeitgeber = 0
        iW1An = False
        EditModus = True

        ' The size box starts with the font size at the editor's initial caret position.
        combo_SchriftGroesse.Text = CStr(RichEditText.SelectionFont.Size)

        ' The form's starting size and border style are saved in fields shared with the rest of
        ' the class.
        OrigBreit = Me.Width
        OrigHoch = Me.Height
        FormBoderStyleTyp = Me.FormBorderStyle

        ' The padding box's starting size is kept as its maximum extent.
        MaxPaddingBreite = PaddingBox.Width
        MaxPaddingHoehe = PaddingBox.Height

        MinLi = PaddingBox.Left
        MinOb = PaddingBox.Top
        ' MiX and MiY are the padding box's centre. For example, Left 10 and Width 301 give 160.5,
        ' which CInt rounds to 160.
        MiX = CInt(MinLi + PaddingBox.Width / 2)
        MiY = CInt(MinOb + PaddingBox.Height / 2)

        Zoom_eZettel = 1
        StZoom = 1
    End Sub

    ''' <summary>
    ''' Handles both size buttons, and the button's Name decides the direction, +1 or -1 times
    ''' ini_SchrittSchrift. Sizes are kept between 2 and 96, and the original selection is selected
    ''' again at the end.
    ''' </summary>
    Private Sub btn_SchriftGroesser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SchriftGroesser.Click, btn_SchriftKleiner.Click
        Dim b As Button = TryCast(sender, Button)
        ' die Zuweisung des Focus verhindert die Selektionsaufhebung
        RichEditText.Focus()
        If (Me.Cursor = Cursors.Help) Then
            Me.Cursor = Cursors.Default
            Dim HilfeText As String = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Exit Sub
        End If
        ModusSchriftGroessenAEnderung = "Knopf"
        On Error GoTo L0
        Dim AktSchrift As Font = RichEditText.SelectionFont
        Dim i As Int32 = 1
        ' Any button other than btn_SchriftKleiner enlarges the text.
        If b.Name = "btn_SchriftKleiner" Then i = -1
        NurAnzeigeSgAEndern = True
        Dim SelLng As Int32 = RichEditText.SelectionLength
        Dim VonDort As Int32 = RichEditText.SelectionStart
        ' For an empty selection BisDort is one less than VonDort, so the loop below does not run
        ' and nothing changes.
        Dim BisDort As Int32 = VonDort + SelLng - 1
        Dim SGr As Int32
        Dim Schritt As Int32 = 1
        RichEditText.Select(VonDort, SelLng) ' Mono meldet für eine mit Maus oder Tasten gewählte Auswahl sonst die Schrift eines Abschnitts, auch bei gemischten Stilen
        If RichEditText.SelectionFont IsNot Nothing And SelLng > 0 Then Schritt = SelLng ' eine Größe: auf einmal setzen, Monos Einzelschritte hinterlassen leere Abschnitte
        ' With mixed fonts Schritt stays 1 and each character is resized on its own, so every run
        ' keeps its own family and style.
        For j As Int32 = VonDort To BisDort Step Schritt
            RichEditText.Select(j, Schritt)
            AktSchrift = RichEditText.SelectionFont
            ' CInt rounds a fractional size half to even before the step is added. For example,
            ' 10.5 becomes 10, and shrinking by a step of 2 then gives 8.
            SGr = CInt(RichEditText.SelectionFont.Size)
            SGr = SGr + i * ini_SchrittSchrift
            ' The size is limited to 2 to 96. For example, 3 minus a step of 2 gives 1, which is
            ' raised to 2.
            If SGr < 2 Then SGr = 2
            If SGr > 96 Then SGr = 96
            RichEditText.SelectionFont = New System.Drawing.Font(AktSchrift.FontFamily, SGr, AktSchrift.Style)
        Next
        ' The selection is restored because the loop left only the last chunk selected.
        RichEditText.Select(VonDort, SelLng)
        Exit Sub
L0:
        ' Error 91 (object variable not set) and every other error show the same message with the
        ' error number, source and description.
        Select Case Err.Number
            ' Current Line causing error, with or without 0 (zero) in front of number
            Case Is = 91, 0091
                Dim ErrMeldung As String = "Error # " & Str(Err.Number) & _
                  " was generated by " & Err.Source & vbCrLf & Err.Description
                sw_MsgBox(ErrMeldung, "Fehler", vbOKOnly, 1)
            Case Else
                Dim ErrMeldung As String = "Error # " & Str(Err.Number) & _
                  " was generated by " & Err.Source & vbCrLf & Err.Description
                sw_MsgBox(ErrMeldung, "Fehler", vbOKOnly, 1)
        End Select
    End Sub
    ''' <summary>
    ''' Has no Handles clause. It lowers the first font's size by ini_SchrittSchrift, with a floor
    ''' of 2, and only writes the result into the size box without changing the text itself. For
    ''' example, 9 with a step of 2 gives "7".
    ''' </summary>
    Private Sub btn_SchriftKleiner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' die Zuweisung des Focus verhindert die Selektionsaufhebung
        RichEditText.Focus()
        If (Me.Cursor = Cursors.Help) Then
            Me.Cursor = Cursors.Default
            Dim HilfeText As String = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Exit Sub
        End If
        ModusSchriftGroessenAEnderung = "Knopf"
        On Error GoTo L0
        Dim AktSchrift As Font = RichEditText.SelectionFont
        Dim SchriftGrösse As Int32 = CInt(AktSchrift.Size)
        SchriftGrösse = SchriftGrösse - ini_SchrittSchrift
        If SchriftGrösse < 2 Then SchriftGrösse = 2
        combo_SchriftGroesse.Text = CStr(SchriftGrösse)
        Exit Sub
L0:
        Select Case Err.Number
            ' Current Line causing error, with or without 0 (zero) in front of number
            Case Is = 91, 0091
                Dim ErrMeldung As String = "Error # " & Str(Err.Number) & _
                  " was generated by " & Err.Source & vbCrLf & Err.Description
                sw_MsgBox(ErrMeldung, "Fehler", vbOKOnly, 1)
            Case Else
                Dim ErrMeldung As String = "Error # " & Str(Err.Number) & _
                  " was generated by " & Err.Source & vbCrLf & Err.Description
                sw_MsgBox(ErrMeldung, "Fehler", vbOKOnly, 1)
        End Select
    End Sub
    Private Sub bar_Transparenz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Switches the border on both padding boxes together. The new style is decided by the eZettel
    ''' box's current style, so the two boxes stay the same.
    ''' </summary>
    Private Sub btn_rand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_rand.Click
        ' die Zuweisung des Focus verhindert die Selektionsaufhebung
        RichEditText.Focus()
        If (Me.Cursor = Cursors.Help) Then
            Me.Cursor = Cursors.Default
            Dim HilfeText As String = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Exit Sub
        End If
        If eZettelFenster.InfoPaddingBox.BorderStyle = BorderStyle.None Then
            eZettelFenster.InfoPaddingBox.BorderStyle = BorderStyle.FixedSingle
            PaddingBox.BorderStyle = BorderStyle.FixedSingle
            ' The orange highlight marks the border as on, in the same colour used for the style
            ' buttons.
            btn_rand.BackColor = Color.FromArgb(255, 204, 96)
        Else
            eZettelFenster.InfoPaddingBox.BorderStyle = BorderStyle.None
            PaddingBox.BorderStyle = BorderStyle.None
            btn_rand.BackColor = Color.Transparent
        End If
        For Each Textfeld As Control In {RichEditText, eZettelFenster.RichInfo} ' Mono legt den neu erzeugten Rahmenkasten über das Textfeld
            Textfeld.SendToBack() ' und ordnet die Fenster nur bei einem neuen Platz in der Liste neu
            Textfeld.BringToFront()
        Next
    End Sub
    ''' <summary>
    ''' Outside help mode a normal click does nothing here. In help mode the editor's cursor is also
    ''' set back to IBeam, because it was changed along with the form's cursor.
    ''' </summary>
    Private Sub RichEditText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichEditText.Click
        If (Me.Cursor = Cursors.Help) Then
            Me.Cursor = Cursors.Default
            RichEditText.Cursor = Cursors.IBeam
            Dim HilfeText As String = hp_iW1Hilfe.GetHelpString(CType(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeText)
            Exit Sub
        End If
    End Sub
End Class
