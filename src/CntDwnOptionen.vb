''' <summary>
''' Settings dialog for the countdown window (the CountDown form): it shows the current global
''' CntDwn_* settings in its controls, and every change is written back to those globals and shown
''' on CountDown right away, mostly through CountDown.CntDwn_Anzeigen. While Load fills the
''' controls, LaedtCntDwnEinstellungen is True, and the change handlers check it so they do not
''' write the half-loaded control values back. Position is kept as CntDwn_PosLinks/CntDwn_PosOben
''' relative to the chosen screen, and CntDwnSchirmLinks/CntDwnSchirmOben is added whenever
''' CountDown is actually moved. Presets live in the CntDwn_Preset array, whose order matches the
''' items of cmb_CntDwnPresets. The Save, Remove and selection handlers keep the two in step, and
''' selecting an item copies a preset back into the globals.
''' </summary>
Public Class CntDwnOptionen
    ''' <summary>
    ''' Window class style that is ORed into CreateParams so the borderless dialog gets a drop
    ''' shadow.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    Dim Tester As Integer ' Variabel für Tests
    ''' <summary>
    ''' The nine position buttons, indexes 0 to 8, laid out as a 3 × 3 grid; each button's Tag holds
    ''' its index, which btn_CntDwnOrt_Click uses to pick the target position.
    ''' </summary>
    Private btn_CntDwnOrt(8) As Button
    ''' <summary>
    ''' Set by the KeyDown handler when Enter is caught, so the following KeyPress can swallow the
    ''' same key and then reset the flag.
    ''' </summary>
    Private EnterGedrueckt As Boolean
    ''' <summary>
    ''' Offset between the mouse and the dialog's left/top edge, taken when the title bar is pressed
    ''' and kept while dragging.
    ''' </summary>
    Private MXDiff As Int16
    Private MYDiff As Int16
    ''' <summary>
    ''' Full path of the last sound started with the play button.
    ''' </summary>
    Private AudioDatei As String
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cpParams As CreateParams = MyBase.CreateParams
            ' The base parameters are kept and only the drop-shadow bit is added, so the other
            ' class styles stay as they are.
            cpParams.ClassStyle = cpParams.ClassStyle Or CS_DROPSHADOW
            Return cpParams
        End Get
    End Property
    Private Sub CntDwn_EinstellungGeaendert()
    End Sub

    Private Sub GroessenAnzeigeAnpassen()
        ' True selects the btn_uhr style, which has one size value (the radius); False selects the
        ' btn_balken style, which has width and height. The matching button gets the highlight
        ' colour, the other becomes transparent, and only the matching size controls stay visible.
        If CntDwn_Typ = True Then
            btn_uhr.BackColor = Color.FromArgb(255, 204, 96)
            btn_balken.BackColor = Color.Transparent
            lbl_Groesse.Visible = True
            nud_CntDwnGroesse.Visible = True
            lbl_breit.Visible = False
            lbl_hoch.Visible = False
            lbl_x.Visible = False
            nud_CntDwnBreit.Visible = False
            nud_CntDwnHoch.Visible = False
        Else
            btn_uhr.BackColor = Color.Transparent
            btn_balken.BackColor = Color.FromArgb(255, 204, 96)
            lbl_Groesse.Visible = False
            nud_CntDwnGroesse.Visible = False
            lbl_breit.Visible = True
            lbl_hoch.Visible = True
            lbl_x.Visible = True
            nud_CntDwnBreit.Visible = True
            nud_CntDwnHoch.Visible = True
        End If

    End Sub

    Private Sub CntDwnEinstellen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The help file is set here, before any use, because btn_Hilfe_Click reads it back from
        ' HelpNamespace.
        hp_iW1Hilfe.HelpNamespace = miraTraHilfeDatei

        ' Stays True until all controls are filled, so their Changed handlers do not store partly
        ' loaded values in the globals.
        LaedtCntDwnEinstellungen = True

        ' In mode "Aus" the countdown window is shown only as a preview while the dialog is open;
        ' btn_ok_Click closes it again in the same mode.
        If CntDwn_Modus = "Aus" Then
            CountDown.Show()
        End If

        ' The editor's timer is paused while the dialog is open and restarted in btn_ok_Click.
        EditorFenster.tmr_BackToPPT.Enabled = False


        PosButtonsInitialisieren()

        Dim ZaelDummy As Integer
        Dim strBreite, strHoehe As String

        ' SchirmErmitteln is called before Schirm2, AnzSchirme and the CntDwnSchirm* values are
        ' read below.
        Call SchirmErmitteln()
        ' Str puts a leading space in front of positive numbers, so the Trim calls below remove it
        ' before the size goes into the checkbox text.
        strBreite = Str(Screen.AllScreens(Schirm2).Bounds.Width)
        strHoehe = Str(Screen.AllScreens(Schirm2).Bounds.Height)

        If AnzSchirme = 1 Then
            chk_2terBildS.Text = "auf 2. Bildschirm (nicht verfügbar)"
            chk_2terBildS.Enabled = False
        Else
            chk_2terBildS.Text = "auf 2. Bildschirm (" + Trim(strBreite) + _
                                         "  x " & Trim(strHoehe) + ")"
        End If
        ' The radius may be at most the screen height and at least 10. Setting Value outside this
        ' range makes NumericUpDown throw, so the stored radius must lie inside it.
        nud_CntDwnGroesse.Maximum = CntDwnSchirmHoehe
        nud_CntDwnGroesse.Minimum = 10


        ' True means "down", so btn_down is highlighted; btn_down_Click and btn_up_Click set the
        ' same colours.
        If CntDwn_UpDown then
            btn_up.BackColor= Color.Transparent
            btn_down.BackColor = Color.FromArgb(255, 204, 96)
        Else
            btn_up.BackColor= Color.FromArgb(255, 204, 96)
            btn_down.BackColor = Color.Transparent
        End If

        If CntDwn_Typ = True Then
            nud_CntDwnGroesse.Value = CntDwn_Radius
        Else
            nud_CntDwnBreit.Value = CntDwn_Breite
            nud_CntDwnHoch.Value = CntDwn_Hoehe
        End If
        gTBar_CntDwnOpac.Value = CntDwn_Opacity
        chk_2terBildS.Checked = CntDwnAufSchirm2
        pb_FarbeHG.BackColor = CntDwn_Hg
        pb_FarbeVG.BackColor = CntDwn_Vg
        pb_FarbeRahmen.BackColor = CntDwn_Rahmen
        pb_FarbeZeit.BackColor = CntDwn_FarbeZeit

        chk_Rahmen.Checked = CntDwn_RahmenAn
        nud_RahmenStark.Value = CntDwn_Stark

        chk_TonAmEnde.Checked = CntDwn_TonAmEnde
        gTBar_CntDwnOpac.Value = CntDwn_Opacity

        lbl_Dateiname.Text = CntDwn_SignalDatei

        If CntDwn_ZeitAnzAn = True then
            btn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzEin    
        Else
            btn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzAus
        End If
            
        ' Combo items are added in array order, so each item index equals its index in
        ' CntDwn_Preset; the Save, Remove and selection handlers rely on this.
        If CntDwnPresetAnzahl > 0 Then
            For ZaelDummy = 0 To CntDwnPresetAnzahl-1
                cmb_CntDwnPresets.Items.Add(CntDwn_Preset(ZaelDummy).Name)
            Next
            ' This runs while the loading flag is still set, so the selection handler only records
            ' the index and does not copy the preset into the globals.
            cmb_CntDwnPresets.SelectedIndex = CntDwnPresetAkt
        Else
            cmb_CntDwnPresets.Text = "-"
        End If

        ' The flag is cleared before PerformClick, so the type button's click updates the visible
        ' size controls and redraws the countdown with the loaded values.
        LaedtCntDwnEinstellungen = False

        If CntDwn_Typ = True
            btn_uhr.PerformClick
        Else
            btn_balken.PerformClick        
        End If


    End Sub

    Private Sub CntDwnOptionen_Move(sender As Object, e As System.EventArgs) Handles MyBase.Move
    End Sub

    Private Sub TitelBalken_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) _
        Handles Titel.MouseDown, des_Titel.MouseDown

        ' Example: dialog Left 100, mouse X 130 gives MXDiff 30; when the mouse reaches 200 while
        ' dragging, Left becomes 170, so the grab point stays under the cursor.
        MXDiff = MousePosition.X - Left
        MYDiff = MousePosition.Y - Top
    End Sub

    Private Sub TitelBalken_MouseMove(sender As Object, _
                                      e As System.Windows.Forms.MouseEventArgs) _
        Handles Titel.MouseMove, des_Titel.MouseMove
        ' Only a drag with the left button moves the dialog; moving without a button does nothing.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Top = MousePosition.Y - MYDiff
            Left = MousePosition.X - MXDiff
        End If
    End Sub

    Private Sub PosButtonsInitialisieren()
        Dim btnZaeler As Int16
        Dim neueZeile As Int16
        Dim neueSpalte As Int16
        ' The array is rebuilt each time, so calling this again creates nine new buttons.
        ReDim btn_CntDwnOrt(8)

        For btnZaeler = 0 To 8
            ' Index to grid cell: Int(5 / 3) = 1 and 5 Mod 3 = 2, so button 5 is at row 1, column
            ' 2, which is Left 18 + 50 = 68 and Top 19 + 25 = 44.
            neueZeile = Int(btnZaeler / 3)
            neueSpalte = btnZaeler Mod 3
            btn_CntDwnOrt(btnZaeler) = New Button
            With btn_CntDwnOrt(btnZaeler)
                .Left = 18 + (neueSpalte * 25)
                .Top = 19 + (neueZeile * 25)
                .BackColor = Color.Transparent
                .FlatStyle = FlatStyle.Flat
                .FlatAppearance.BorderColor = Color.FromArgb(247, 166, 0)
                .FlatAppearance.BorderSize = 0
                .FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 204, 64)
                .FlatAppearance.MouseOverBackColor = Color.FromArgb(254, 240, 160)
                ' The Tag carries the index into btn_CntDwnOrt_Click; the image list must hold at
                ' least nine images, one for each index.
                .Tag = btnZaeler
                .Image = il_CntPosBtns.Images.Item(btnZaeler)
                .Width = 26
                .Height = 26
                AddHandler btn_CntDwnOrt(btnZaeler).Click, AddressOf btn_CntDwnOrt_Click
                AddHandler btn_CntDwnOrt(btnZaeler).MouseMove, AddressOf btn_CntDwnOrt_MouseMove
                .Visible = True
            End With
        Next

        ' The buttons are added to the position group box, so their coordinates are relative to
        ' that box.
        bx_Position.Controls.AddRange(btn_CntDwnOrt)


    End Sub

    ''' <summary>
    ''' Each mouse move with the left button held repeats the click. For the edge buttons (1, 3, 5,
    ''' 7) this nudges the countdown one pixel per move. Events from the form itself arrive with the
    ''' form as sender and end at the TryCast check in the click handler.
    ''' </summary>
    Private Sub btn_CntDwnOrt_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        'Diese Routine macht es möglich mit gedrückter Maustaste die CntDwn verschieben.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            btn_CntDwnOrt_Click(sender,Nothing)
            System.Threading.Thread.Sleep(1)
        End If
    End Sub

    Private Sub btn_CntDwnOrt_Click(sender As Object, e As EventArgs) Handles MyBase.Click

        Dim btn As Button
        Dim CntDwnBreite As Int16
        Dim CntDwnHoehe As Int16
        Dim neuerX As Integer
        Dim neuerY As Integer

        btn = TryCast(sender, Button) 'Gedrücken Button erfassen.
        ' Clicks on the form itself (Handles MyBase.Click) carry no Button sender and are ignored
        ' here.
        If btn Is Nothing Then Exit Sub
        CntDwnBreite = CountDown.Width
        CntDwnHoehe = CountDown.Height
        ' Starts from the current relative position, so the edge cases (1, 3, 5, 7) only change
        ' one axis by one pixel.
        neuerX = CntDwn_PosLinks
        neuerY = CntDwn_PosOben

        ' Fresh screen bounds are needed because the corner and centre cases are computed from
        ' CntDwnSchirmBreite and CntDwnSchirmHoehe.
        Call SchirmErmitteln()
        ' Kept so that later size changes can keep the countdown anchored to the same corner.
        CntDwn_LetzterPosBtn = btn.Tag
        Select Case CntDwn_LetzterPosBtn
            Case 0 'CntDwn oben links
                neuerX = 0
                neuerY = 0

            Case 1 'CntDwn oben Mitte
                neuerY = neuerY - 1
                If neuerY < 0 Then
                    neuerY = 0
                End If

            Case 2 'CntDwn oben rechts
                neuerX = CntDwnSchirmBreite - CntDwnBreite
                neuerY = 0

            Case 3 'CntDwn links mitte
                neuerX = neuerX - 1
                If neuerX < 0 Then
                    neuerX = 0
                End If

            Case 4 'CntDwn mitte
                ' Centre position: screen 1920 wide, countdown 102 wide gives 960 − 51 = 909. For
                ' a width of 103 the result 908.5 is rounded to the even 908 when it is assigned
                ' to the Integer.
                neuerX = CntDwnSchirmBreite / 2 - CntDwnBreite / 2
                neuerY = CntDwnSchirmHoehe / 2 - CntDwnHoehe / 2

            Case 5 'CntDwn rechts mitte
                neuerX = neuerX + 1
                If neuerX > CntDwnSchirmBreite - CntDwnBreite Then
                    neuerX = CntDwnSchirmBreite - CntDwnBreite
                End If

            Case 6 'CntDwn unten links
                neuerX = 0
                neuerY = CntDwnSchirmHoehe - CntDwnHoehe

            Case 7 'CntDwn unten mitte
                neuerY = neuerY + 1
                If neuerY > CntDwnSchirmHoehe - CntDwnHoehe Then
                    neuerY = CntDwnSchirmHoehe - CntDwnHoehe
                End If

            Case 8 'CntDwn unten rechts
                neuerX = CntDwnSchirmBreite - CntDwnBreite
                neuerY = CntDwnSchirmHoehe - CntDwnHoehe

        End Select
        ' Stored relative to the screen; the screen origin is added only when CountDown is moved,
        ' so the same values work on either screen.
        CntDwn_PosLinks = neuerX
        CntDwn_PosOben = neuerY
        CountDown.Left = CntDwn_PosLinks + CntDwnSchirmLinks
        CountDown.Top = CntDwn_PosOben + CntDwnSchirmOben
    End Sub

    Private Sub nud_CntDwnGroesse_KeyDown(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            ' Handled and SuppressKeyPress keep Enter from reaching the control or the form, for
            ' example as a default button.
            EnterGedrueckt = True
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub nud_CntDwnGroesse_KeyPress(sender As Object, e As KeyPressEventArgs)
        If EnterGedrueckt = True Then
            'Enter Taste wurde schon verarbeitet und soll nicht 
            'weitergeleitet werden. 
            e.Handled = True
            EnterGedrueckt = False
        End If
    End Sub

    Private Sub nud_CntDwnGroesse_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nud_CntDwnGroesse.ValueChanged

        ' A radius r gives a square window of 2r + 2; a radius of 50 gives 102 × 102.
        CountDown.Width = (nud_CntDwnGroesse.Value * 2) + 2
        CountDown.Height = (nud_CntDwnGroesse.Value * 2) + 2

        ' Outside loading, the new radius is stored. If the last position button was a corner (0,
        ' 2, 6, 8), the countdown is moved so it stays in that corner. Example: screen at 0 and
        ' 1920 wide, new width 102 at the top right gives Left 1818. Other positions keep their
        ' Left/Top.
        If LaedtCntDwnEinstellungen = False Then
            CntDwn_Radius = Convert.ToInt32(nud_CntDwnGroesse.Value)
            Select Case CntDwn_LetzterPosBtn
                Case 0
                    CountDown.Left = CntDwnSchirmLinks
                    CountDown.Top = CntDwnSchirmOben
                Case 2
                    CountDown.Left = CntDwnSchirmLinks + CntDwnSchirmBreite - CountDown.Width
                    CountDown.Top = CntDwnSchirmOben
                Case 6
                    CountDown.Left = CntDwnSchirmLinks
                    CountDown.Top = CntDwnSchirmOben + CntDwnSchirmHoehe - CountDown.Height
                Case 8
                    CountDown.Left = CntDwnSchirmLinks + CntDwnSchirmBreite - CountDown.Width
                    CountDown.Top = CntDwnSchirmOben + CntDwnSchirmHoehe - CountDown.Height
                Case Else
            End Select
        Else
            ' During loading the control is held at the stored radius. Setting the same value does
            ' not fire ValueChanged again.
            nud_CntDwnGroesse.Value = CntDwn_Radius
        End If

        CountDown.CntDwn_Anzeigen()
    End Sub

    Private Sub chk_Rahmen_CheckedChanged(sender As Object, e As EventArgs)
        If LaedtCntDwnEinstellungen = False Then
            CntDwn_RahmenAn = chk_Rahmen.Checked

        End If

    End Sub

    Private Sub pb_FarbenVG_HG_BackColorChanged(sender As Object, e As EventArgs) _
        Handles pb_FarbeHG.BackColorChanged, pb_FarbeRahmen.BackColorChanged, pb_FarbeVG.BackColorChanged

        If LaedtCntDwnEinstellungen = True Then
            Return
        End If

    End Sub

    ''' <summary>
    ''' Only the picture box that was clicked is changed. FarbenAktualisieren then copies all four
    ''' box colours into the globals, whether the dialog was confirmed or cancelled.
    ''' </summary>
    Private Sub pb_Farben_Click(sender As Object, e As EventArgs) Handles _
        pb_FarbeVG.Click, pb_FarbeHG.Click, pb_FarbeRahmen.Click, pb_FarbeZeit.Click


        'auch wenn ShowDialog() ausgeführt, nochmal aufgerufen wird, wenn ein 
        'Farbbutton gedrückt wird.

        If LaedtCntDwnEinstellungen = True then 
            return
        End if
     
        Dim SchriftColorBox As New ColorDialog
        Dim btn As PictureBox

        btn = TryCast(sender, PictureBox)
        SchriftColorBox.AllowFullOpen = True
        SchriftColorBox.ShowHelp = True
        ' The dialog opens with the box's current colour, so Cancel leaves the colour as it was.
        SchriftColorBox.Color = btn.BackColor

        If SchriftColorBox.ShowDialog = Windows.Forms.DialogResult.OK Then
            btn.BackColor = SchriftColorBox.Color
        End If
        call FarbenAktualisieren
        CountDown.CntDwn_Anzeigen()


    End Sub

    ''' <summary>
    ''' The picture boxes hold the colours; this copies them into the globals that CntDwn_Anzeigen
    ''' draws from.
    ''' </summary>
    Private Sub FarbenAktualisieren()
        CntDwn_Hg = pb_FarbeHG.BackColor
        CntDwn_Vg = pb_FarbeVG.BackColor
        CntDwn_Rahmen = pb_FarbeRahmen.BackColor
        CntDwn_FarbeZeit = pb_FarbeZeit.BackColor
    End Sub

    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        ' Undoes the changes made in Load: the editor timer runs again, and the preview countdown
        ' is closed if the mode is "Aus".
        EditorFenster.tmr_BackToPPT.Enabled = True
        If CntDwn_Modus = "Aus" Then CountDown.Close()
        Me.Close()
    End Sub

    Private Sub chk_2terBildS_CheckedChanged(sender As Object, e As EventArgs) Handles chk_2terBildS.CheckedChanged
        If LaedtCntDwnEinstellungen = False Then

            CntDwnAufSchirm2 = chk_2terBildS.Checked
            ' The screen is detected again for the new choice. The position is then clamped so the
            ' countdown still fits: PosLinks 1800 on a 1280-wide screen with a 102-wide countdown
            ' becomes 1178. The top is clamped at 0.
            Call SchirmErmitteln()

            If CntDwn_PosLinks > CntDwnSchirmBreite - CountDown.Width Then
                CntDwn_PosLinks = CntDwnSchirmBreite - CountDown.Width
            End If

            If CntDwn_PosOben > CntDwnSchirmHoehe - CountDown.Height Then
                CntDwn_PosOben = CntDwnSchirmHoehe - CountDown.Height
            End If

            If CntDwn_PosOben < 0 Then
                CntDwn_PosOben = 0
            End If

            CountDown.Left = CntDwnSchirmLinks + CntDwn_PosLinks
            CountDown.Top = CntDwnSchirmOben + CntDwn_PosOben

        End If
    End Sub

    Private Sub btn_Hilfe_Click(sender As System.Object, e As System.EventArgs) Handles btn_Hilfe.Click

        Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, "html/index.html")

    End Sub


    Private Sub btn_Merken_Click(sender As System.Object, e As System.EventArgs) Handles btn_Merken.Click
        ' sucht Name, wenn noch nicht vorhanden, werden alle Parameter des 
        ' Timers unter diesem Namen gespeichert
        Dim ZaelDummy As Int32
        Dim PresetDummy() AS CntDwnPresetTyp          ' Dient als Zwischenspeicherung der Presets
        Dim x As integer
        Dim lenDummy As Integer
        Dim TextDummy As String

        ' The preset is looked up by the exact combo text. If several items match, the last one
        ' wins, and x holds its index.
        Dim AnzahlPresets As Integer = cmb_CntDwnPresets.Items.Count
        Dim PresetGefunden As Boolean = False

        For ZaelDummy = 0 To AnzahlPresets - 1
            If cmb_CntDwnPresets.Text = cmb_CntDwnPresets.Items.Item(ZaelDummy).ToString Then
                x = ZaelDummy
                PresetGefunden = True
            End If
        Next

        ' New name: the array is copied to a temporary array, redimensioned one larger, and copied
        ' back, because ReDim without Preserve clears it. Example: 3 presets → array 0..3, new
        ' preset at index 3, count 4, current index 3.
        If PresetGefunden = False Then

            ' The item is appended before the array is grown, so combo index and array index stay
            ' equal.
            cmb_CntDwnPresets.Items.Add(cmb_CntDwnPresets.Text)
            ReDim PresetDummy(AnzahlPresets)
            For ZaelDummy = 0 To AnzahlPresets - 1
                PresetDummy(ZaelDummy) = CntDwn_Preset(ZaelDummy)
            Next

            CntDwnPresetAnzahl = AnzahlPresets + 1
            ReDim CntDwn_Preset(AnzahlPresets)
            For ZaelDummy = 0 To AnzahlPresets - 1
                CntDwn_Preset(ZaelDummy) = PresetDummy(ZaelDummy)
            Next
            With CntDwn_Preset(AnzahlPresets)

                .Name = cmb_CntDwnPresets.Text
                .Typ = CntDwn_Typ
                .TypUpDown = CntDwn_UpDown
                ' Stored as an absolute screen position (relative + screen origin); the selection
                ' handler subtracts the origin again.
                .Links = CntDwn_PosLinks + CntDwnSchirmLinks
                .Oben = CntDwn_PosOben + CntDwnSchirmOben
                .Radius = CntDwn_Radius
                .Breite = CntDwn_Breite
                .Hoehe = CntDwn_Hoehe
                .AufSchirm2 = CntDwnAufSchirm2
                .VorderGrund = CntDwn_Vg
                .HinterGrund = CntDwn_Hg
                .Rahmen = CntDwn_Rahmen
                .RahmenSichtbar = CntDwn_RahmenAn
                .RahmenBreite = CntDwn_Stark
                .LastPressedPosBtn = CntDwn_LetzterPosBtn
                .ZeitAnzeigen = CntDwn_ZeitAnzAn
                .TonAmEnde = CntDwn_TonAmEnde
                .SignalDatei = CntDwn_SignalDatei
                .SignalDateiPfad = CntDwn_SignalDateiPfad
                .ZeitAnzeigen = CntDwn_ZeitAnzAn
                .FarbeZeit = CntDwn_FarbeZeit
                .Opacity = CntDwn_Opacity

            End With
            CntDwnPresetAkt = AnzahlPresets
        Else

            TextDummy = cmb_CntDwnPresets.Text
            ' A trailing "*" is removed from the name before the existing preset is overwritten.
            ' Example: "Pause*" is saved as "Pause".
            If Strings.Right(TextDummy, 1) = "*" Then
                lenDummy = Len(TextDummy) - 1 ' letzten String ohne *
                TextDummy = Strings.Left(TextDummy, lenDummy) ' Stern löschen und neuer Text
                cmb_CntDwnPresets.Text = TextDummy
            End If

            With CntDwn_Preset(x)

                .Name = cmb_CntDwnPresets.Text
                .Typ = CntDwn_Typ
                .TypUpDown = CntDwn_UpDown
                ' CountDown's own Left/Top is already absolute, so it is stored the same way as
                ' for a new preset.
                .Links = CountDown.Left
                .Oben = CountDown.Top
                .Radius = CntDwn_Radius
                .Breite = CntDwn_Breite
                .Hoehe = CntDwn_Hoehe
                .AufSchirm2 = CntDwnAufSchirm2
                .VorderGrund = CntDwn_Vg
                .HinterGrund = CntDwn_Hg
                .Rahmen = CntDwn_Rahmen
                .RahmenSichtbar = CntDwn_RahmenAn
                .RahmenBreite = CntDwn_Stark
                .LastPressedPosBtn = CntDwn_LetzterPosBtn
                .ZeitAnzeigen = CntDwn_ZeitAnzAn
                .TonAmEnde = CntDwn_TonAmEnde
                .SignalDatei = CntDwn_SignalDatei
                .SignalDateiPfad = CntDwn_SignalDateiPfad
                .ZeitAnzeigen = CntDwn_ZeitAnzAn
                .FarbeZeit = CntDwn_FarbeZeit
                .Opacity = CntDwn_Opacity

            End With
            CntDwnPresetAkt = x
        End If
        ' Marks that the preset list has been saved.
        CntDwn_PresetGespeichert = True

    End Sub

    Private Sub btn_Entfernen_Click(sender As System.Object, e As System.EventArgs) Handles btn_Entfernen.Click
        ' entfernt Presets
        Dim ZaelDummy As Int32
        Dim PresetDummy() As CntDwnPresetTyp         ' Dient als Zwischenspeicherung der Presets
        Dim x As Int32
        Dim lenDummy As Integer
        Dim TextDummy As String

        Dim AnzahlPresets As Integer = cmb_CntDwnPresets.Items.Count
        Dim PresetGefunden As Boolean = False

        For ZaelDummy = 0 To AnzahlPresets - 1

            If cmb_CntDwnPresets.Text = cmb_CntDwnPresets.Items.Item(ZaelDummy).ToString Then
                x = ZaelDummy
                PresetGefunden = True
            End If
        Next

        If PresetGefunden = True Then

            ' The preset at x is removed. The remaining ones are copied into a temporary array
            ' without it, and CntDwn_Preset is rebuilt one shorter.
            CntDwnPresetAnzahl = AnzahlPresets - 1
            ReDim PresetDummy(AnzahlPresets - 1)
            Select Case CntDwnPresetAnzahl

                ' Removing the only preset leaves an array with one empty slot and a count of 0.
                Case 0

                    ReDim CntDwn_Preset(CntDwnPresetAnzahl)

                ' With two presets, the one that was not removed is kept as the single entry.
                Case 1
                    Select Case x
                        Case 0
                            PresetDummy(0) = CntDwn_Preset(1)
                        Case 1
                            PresetDummy(0) = CntDwn_Preset(0)
                    End Select
                    ReDim CntDwn_Preset(CntDwnPresetAnzahl)
                    CntDwn_Preset(0) = PresetDummy(0)

                Case is >1
                    Select Case x
                        Case 0
                            For ZaelDummy = 1 To AnzahlPresets - 1
                                PresetDummy(ZaelDummy - 1) = CntDwn_Preset(ZaelDummy)
                            Next
                        Case AnzahlPresets
                            For ZaelDummy = 0 To AnzahlPresets - 2
                                PresetDummy(ZaelDummy) = CntDwn_Preset(ZaelDummy)
                            Next

                        ' Copies everything before x and shifts everything after x down by one.
                        ' Example: 4 presets, x = 1 → old 0, 2, 3 become new 0, 1, 2. For the last
                        ' entry the second loop does not run.
                        Case Else
                            For ZaelDummy = 0 To x - 1
                                PresetDummy(ZaelDummy) = CntDwn_Preset(ZaelDummy)
                            Next
                            For ZaelDummy = x + 1 To AnzahlPresets - 1
                                PresetDummy(ZaelDummy - 1) = CntDwn_Preset(ZaelDummy)
                            Next
                    End Select
                    ReDim CntDwn_Preset(CntDwnPresetAnzahl)
                    For ZaelDummy = 0 To CntDwnPresetAnzahl - 1
                        CntDwn_Preset(ZaelDummy) = PresetDummy(ZaelDummy)
                    Next

            End Select

            ' The current index follows the removal: if it pointed at x it becomes −1 (none), and
            ' if it pointed after x it moves down by one.
            If CntDwnPresetAkt = x Then CntDwnPresetAkt = -1
            If CntDwnPresetAkt > x Then CntDwnPresetAkt = CntDwnPresetAkt - 1
            ' The combo item is removed last. Removing the selected item can raise
            ' SelectedIndexChanged with −1, which that handler skips.
            cmb_CntDwnPresets.Items.RemoveAt(x)
        End If
    End Sub

    Private Sub cmb_CntDwnPresets_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub btn_down_Click(sender As System.Object, e As System.EventArgs) Handles btn_down.Click
        btn_up.BackColor = Color.Transparent
        btn_down.BackColor = Color.FromArgb(255, 204, 96)
        ' True means "down" in the rest of the code, for example when the preset is saved and when
        ' the highlight is set on load.
        CntDwn_UpDown = True
    End Sub

    Private Sub btn_up_Click(sender As System.Object, e As System.EventArgs) Handles btn_up.Click
        btn_up.BackColor = Color.FromArgb(255, 204, 96)
        btn_down.BackColor = Color.Transparent
        CntDwn_UpDown = False
    End Sub

    Private Sub btn_uhr_Click(sender As System.Object, e As System.EventArgs) Handles btn_uhr.Click
        CntDwn_Typ = True
        ' Shows the size controls for the chosen type before the countdown is redrawn with it.
        GroessenAnzeigeAnpassen()
        CountDown.CntDwn_Anzeigen()
        CountDown.CntDwn_Anzeigen()
    End Sub

    Private Sub btn_balken_Click(sender As System.Object, e As System.EventArgs) Handles btn_balken.Click
        CntDwn_Typ = False
        GroessenAnzeigeAnpassen()
        CountDown.CntDwn_Anzeigen()
        CountDown.CntDwn_Anzeigen()
    End Sub

    Private Sub chk_EndSignal_CheckedChanged(sender As Object, e As EventArgs) Handles chk_TonAmEnde.CheckedChanged
        If LaedtCntDwnEinstellungen = True Then
            Return
        End If

        ' The editor window's end-signal button icon is kept in step with this checkbox.
        CntDwn_TonAmEnde = chk_TonAmEnde.Checked
    
        if CntDwn_TonAmEnde Then
            EditorFenster.btn_TonAmEnde.Image = My.Resources.ico_CtDn_AmEndeTon
        Else
            EditorFenster.btn_TonAmEnde.Image = My.Resources.ico_CtDn_AmEndeStill
        End If

    End Sub


    Private Sub btn_ZeitAnAus_Click(sender As System.Object, e As System.EventArgs) Handles btn_ZeitAnAus.Click
        ' Toggles showing the time and updates both this dialog's button and the editor window's
        ' button to the same icon.
        If CntDwn_ZeitAnzAn = True Then
            CntDwn_ZeitAnzAn = False
            btn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzAus
            EditorFenster.btn_CntDwn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzAus
        Else
            CntDwn_ZeitAnzAn = True
            btn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzEin    
            EditorFenster.btn_CntDwn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzEin    
        End If
        CountDown.CntDwn_Anzeigen()
    End Sub

    Private Sub btn_play_Click(sender As Object, e As EventArgs) Handles btn_play.Click
        ' The same alias is used here and in btn_stop_Click, so both buttons act on one playback.
        MP3_Stop("MyAlias")
        ' The path is stored without a trailing backslash, so one is added between folder and file
        ' name.
        AudioDatei = CntDwn_SignalDateiPfad & "\" & CntDwn_SignalDatei
        MP3_Play(AudioDatei, "MyAlias")

    End Sub

    Private Sub cmb_CntDwnPresets_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cmb_CntDwnPresets.SelectedIndexChanged
        Dim x As integer
        ' The index is recorded even during loading; presets are only applied once loading is
        ' finished.
        CntDwnPresetAkt = cmb_CntDwnPresets.SelectedIndex
        ' Mono meldet auch das Entfernen des gewählten Eintrags, dann mit Index -1
        If LaedtCntDwnEinstellungen = False And CntDwnPresetAkt >= 0 Then
            x = CntDwnPresetAkt
            With CntDwn_Preset(x)

                CntDwn_AktName = .Name
                CntDwn_Typ = .Typ
                CntDwn_UpDown = .TypUpDown
                ' The stored absolute position is converted back to one relative to the origin of
                ' the preset's screen.
                CntDwnAufSchirm2 = .AufSchirm2
                ' The screen for the preset is chosen first, because its origin is needed to turn
                ' the stored absolute position back into a relative one.
                Call SchirmErmitteln()
                CntDwn_PosLinks = .Links - CntDwnSchirmLinks
                CntDwn_PosOben = .Oben - CntDwnSchirmOben
                CntDwn_Radius = .Radius
                CntDwn_Breite = .Breite
                CntDwn_Hoehe = .Hoehe
                CntDwn_Vg = .VorderGrund
                CntDwn_Hg = .HinterGrund
                CntDwn_Rahmen = .Rahmen
                CntDwn_RahmenAn = .RahmenSichtbar
                CntDwn_Stark = .RahmenBreite
                CntDwn_LetzterPosBtn = .LastPressedPosBtn
                CntDwn_TonAmEnde = .TonAmEnde
                CntDwn_ZeitAnzAn = .ZeitAnzeigen
                CntDwn_SignalDateiPfad = .SignalDateiPfad
                CntDwn_SignalDatei = .SignalDatei
                CntDwn_FarbeZeit = .FarbeZeit
                CntDwn_Opacity = .Opacity


                If CntDwn_UpDown then
                    btn_up.BackColor= Color.Transparent
                    btn_down.BackColor = Color.FromArgb(255, 204, 96)
                Else
                    btn_up.BackColor= Color.FromArgb(255, 204, 96)
                    btn_down.BackColor = Color.Transparent
                End If

                CountDown.Left = CntDwn_PosLinks + CntDwnSchirmLinks
                CountDown.Top = CntDwn_PosOben + CntDwnSchirmOben
                ' Setting control values fires their Changed handlers, which write the values back
                ' to the globals and may move or resize CountDown. The globals are therefore all
                ' filled first, so those handlers see the preset's values.
                nud_CntDwnGroesse.Value = CntDwn_Radius
                CountDown.Width = (CntDwn_Radius* 2) + 2
                CountDown.Height = (CntDwn_Radius * 2) + 2

                nud_CntDwnBreit.Value = CntDwn_Breite
                nud_CntDwnHoch.Value = CntDwn_Hoehe

                cmb_CntDwnPresets.Text = CntDwn_AktName
                ' If this changes the checkbox, its handler detects the screen again and clamps
                ' the position to it.
                chk_2terBildS.Checked = CntDwnAufSchirm2
                pb_FarbeVG.BackColor = CntDwn_Vg
                pb_FarbeHG.BackColor = CntDwn_Hg
                pb_FarbeRahmen.BackColor = CntDwn_Rahmen

                nud_RahmenStark.Value = CntDwn_Stark
                chk_Rahmen.Checked = CntDwn_RahmenAn

                chk_TonAmEnde.Checked = CntDwn_TonAmEnde
                If CntDwn_ZeitAnzAn = True then
                    btn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzEin    
                Else
                    btn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzAus
                End If
                lbl_Dateiname.Text = CntDwn_SignalDateiPfad & "\" & CntDwn_SignalDatei
                pb_FarbeZeit.BackColor = CntDwn_FarbeZeit

                gTBar_CntDwnOpac.Value = CntDwn_Opacity
                ' The editor window's opacity slider is kept at the same value as this dialog's.
                EditorFenster.gTBar_Ed_CntDwnOpac.Value = CntDwn_Opacity

            CountDown.CntDwn_Anzeigen()


            End With

            ' The type button's click updates which size controls are visible and redraws with the
            ' preset's type.
            If CntDwn_Typ = True then
                btn_uhr.PerformClick
            Else
                btn_balken.PerformClick
            End If
            End If
    End Sub

    Private Sub btn_ColorChange_MouseHover(sender As Object, e As EventArgs) Handles btn_ColorChange.MouseHover
    End Sub

    ''' <summary>
    ''' Swaps background and foreground colour, then shows the swapped colours in both picture boxes
    ''' and on the countdown.
    ''' </summary>
    Private Sub btn_ColorChange_Click(sender As Object, e As EventArgs) Handles btn_ColorChange.Click
        Dim zwischenspeicher as Drawing.Color
        zwischenspeicher = CntDwn_Hg
        CntDwn_Hg = CntDwn_Vg
        CntDwn_Vg = zwischenspeicher
        pb_FarbeHG.BackColor = CntDwn_Hg
        pb_FarbeVG.BackColor = CntDwn_Vg
        CountDown.CntDwn_Anzeigen()
    End Sub

    Private Sub gTBar_CntDwnOpac_ValueChanged(sender As Object, e As EventArgs) Handles gTBar_CntDwnOpac.ValueChanged
        CntDwn_Opacity = gTBar_CntDwnOpac.Value

        ' The slider value is a percentage, so 80 gives Opacity 0.8.
        CountDown.Opacity = CntDwn_Opacity/100
        EditorFenster.gTBar_Ed_CntDwnOpac.Value = gTBar_CntDwnOpac.Value

    End Sub

    Private Sub btn_stop_Click(sender As Object, e As EventArgs) Handles btn_stop.Click
        MP3_Stop("MyAlias")
    End Sub

    Private Sub bx_Position_Enter(sender As Object, e As EventArgs) Handles bx_Position.Enter

    End Sub

    Private Sub chk_Rahmen_CheckedChanged_1(sender As Object, e As EventArgs) Handles chk_Rahmen.CheckedChanged
        ' The thickness can only be edited while the frame is on. When the frame is off, the
        ' stored thickness is 0.
        nud_RahmenStark.Enabled =  chk_Rahmen.Checked

        CntDwn_RahmenAn = chk_Rahmen.Checked

        If CntDwn_RahmenAn = True Then
            CntDwn_Stark = Convert.ToInt32(nud_RahmenStark.Value)
        Else
            CntDwn_Stark = 0
        End If
        CntDwn_EinstellungGeaendert()
        CountDown.CntDwn_Anzeigen()
    End Sub

    Private Sub nud_RahmenStark_ValueChanged(sender As Object, e As EventArgs) Handles nud_RahmenStark.ValueChanged
        CntDwn_Stark = Convert.ToInt32(nud_RahmenStark.Value)
        CntDwn_EinstellungGeaendert()
        CountDown.CntDwn_Anzeigen()
    End Sub

    Private Sub nud_CntDwnBreit_ValueChanged( sender As Object,  e As EventArgs) Handles nud_CntDwnBreit.ValueChanged

        ' Width comes from the control; the height is taken from the stored CntDwn_Hoehe. The 2
        ' extra pixels match the 2r + 2 rule of the radius handler.
        CountDown.Width = nud_CntDwnBreit.Value + 2
        CountDown.Height = CntDwn_Hoehe + 2


        ' Like the radius handler: outside loading the width is stored and a corner position is
        ' kept in its corner.
        If LaedtCntDwnEinstellungen = False Then
            CntDwn_Breite = Convert.ToInt32(nud_CntDwnBreit.Value)
            Select Case CntDwn_LetzterPosBtn
                Case 0
                    CountDown.Left = CntDwnSchirmLinks
                    CountDown.Top = CntDwnSchirmOben
                Case 2
                    CountDown.Left = CntDwnSchirmLinks + CntDwnSchirmBreite - CountDown.Width
                    CountDown.Top = CntDwnSchirmOben
                Case 6
                    CountDown.Left = CntDwnSchirmLinks
                    CountDown.Top = CntDwnSchirmOben + CntDwnSchirmHoehe - CountDown.Height
                Case 8
                    CountDown.Left = CntDwnSchirmLinks + CntDwnSchirmBreite - CountDown.Width
                    CountDown.Top = CntDwnSchirmOben + CntDwnSchirmHoehe - CountDown.Height
                Case Else
            End Select
        End If
        CountDown.CntDwn_Anzeigen()
    End Sub

    Private Sub nud_CntDwnHoch_ValueChanged(sender As Object, e As EventArgs) Handles nud_CntDwnHoch.ValueChanged
        ' Mirror of the width handler: the stored width is used, and the height comes from the
        ' control.
        CountDown.Width = CntDwn_Breite + 2
        CountDown.Height = nud_CntDwnHoch.Value + 2

        If LaedtCntDwnEinstellungen = False Then
            CntDwn_Hoehe = Convert.ToInt32(nud_CntDwnHoch.Value)
            Select Case CntDwn_LetzterPosBtn
                Case 0
                    CountDown.Left = CntDwnSchirmLinks
                    CountDown.Top = CntDwnSchirmOben
                Case 2
                    CountDown.Left = CntDwnSchirmLinks + CntDwnSchirmBreite - CountDown.Width
                    CountDown.Top = CntDwnSchirmOben
                Case 6
                    CountDown.Left = CntDwnSchirmLinks
                    CountDown.Top = CntDwnSchirmOben + CntDwnSchirmHoehe - CountDown.Height
                Case 8
                    CountDown.Left = CntDwnSchirmLinks + CntDwnSchirmBreite - CountDown.Width
                    CountDown.Top = CntDwnSchirmOben + CntDwnSchirmHoehe - CountDown.Height
                Case Else
            End Select
        End If
        CountDown.CntDwn_Anzeigen()
    End Sub

    Private Sub btn_mp3auf_Click(sender As Object, e As EventArgs) Handles btn_mp3auf.Click

        ' The label Fehler is also reached by normal flow. Err.Number 0 then just ends the Sub;
        ' other errors are reported or resumed with the next statement.
        On Error GoTo Fehler
        If LaedtCntDwnEinstellungen = False Then
            ' The dialog opens at the current sound's folder with its file name preset.
            oft_OpenAudio.InitialDirectory = CntDwn_SignalDateiPfad
            oft_OpenAudio.FileName = CntDwn_SignalDatei
            oft_OpenAudio.DefaultExt = "mp3"
            oft_OpenAudio.Filter = "Audiodateien (*.mp3, *.wav)|*.mp3;*.wav"
            ' Die Werte für Filter und InitialDirectory setzen.
            oft_OpenAudio.ShowDialog()
            CntDwn_SignalDatei = oft_OpenAudio.SafeFileName
            ' The folder is the full name minus the file name and the backslash. Example:
            ' "D:\a\b.mp3" (10) minus "b.mp3" (5) minus 1 gives Left 4, "D:\a".
            CntDwn_SignalDateiPfad = Strings.Left(oft_OpenAudio.FileName, _
                                      Strings.Len(oft_OpenAudio.FileName) - _
                                      Strings.Len(oft_OpenAudio.SafeFileName) - 1)
            lbl_Dateiname.Text = oft_OpenAudio.FileName
        End If

Fehler:
        Select Case Err.Number
            ' Error 5 (invalid argument) is skipped, for example a negative length in Strings.Left
            ' when FileName has no folder part (5 − 5 − 1 = −1).
            Case 5
                Resume Next
            Case 0

            Case Else
                ' Any other error is shown with its number and text, and execution then continues
                ' after the failing statement.
                sw_MsgBox("Fehler Nummer " & Err.Number & ": " & Err.Description, "Fehler", vbOKOnly, 1)
                Resume Next
        End Select


    End Sub

End Class
