' Settings form for an on-screen clock window, Uhr. On load it copies the shared clock settings
' (size, target screen, colors, visibility flags and named presets) into its controls. Each change
' handler then writes the edited value back to those shared variables. While the
' LaedtUhrEinstellungen flag is raised during a programmatic fill, the handlers skip that
' write-back. Nine generated buttons move Uhr to the chosen screen by storing an offset in
' UhrPosLinks/UhrPosOben, with the screen origin added when Uhr is placed. Lock buttons keep
' groups of color boxes in step, and the last region places eZettelFenster next to the clock using
' a side/alignment index.
Partial Public Class UhrEinstellen

   Private Const CS_DROPSHADOW As Integer = &H20000
   Dim Tester As Integer

   ''' <summary>
   ''' ORing the Win32 drop-shadow class style into the window class parameters makes Windows draw a
   ''' shadow under this form when its handle is created.
   ''' </summary>
   Protected Overrides ReadOnly Property CreateParams() As CreateParams
      Get
         Dim cp As CreateParams = MyBase.CreateParams
         cp.ClassStyle = (cp.ClassStyle Or CS_DROPSHADOW)
         Return cp
      End Get
   End Property

   ''' <summary>
   ''' Fills every control from the shared settings with LaedtUhrEinstellungen raised, so the change
   ''' handlers that fire during the fill leave the shared values alone. Any runtime error jumps to
   ''' L0, which reports it and resumes with the next statement, so loading goes on after a failed
   ''' step.
   ''' </summary>
   Private Sub UhrEinstellen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
      On Error GoTo L0
      Dim i As Integer
      Dim Str1, Str2 As String
      Dim Schirm As System.Windows.Forms.Screen


      hp_iW1Hilfe.HelpNamespace = miraTraHilfeDatei
      LaedtUhrEinstellungen = True
      ' The timer stays off while this form is open; btn_ok_Click switches it on again.
      EditorFenster.tmr_BackToPPT.Enabled = False

      Call PosButtonsInitialisieren()
      Call SchirmErmitteln()
      ' Schirm2 is used as an index into the screen list, and that screen's size is shown in the
      ' checkbox text.
      Schirm = Screen.AllScreens.ElementAt(Schirm2)
      ' Str puts a leading space in front of positive numbers, which the Trim calls below remove.
      Str1 = Str(Schirm.Bounds.Width)
      Str2 = Str(Schirm.Bounds.Height)
      ' With a single screen the second-screen option is shown as unavailable and cannot be
      ' checked.
      If AnzSchirme = 1 Then
         chk_2terBildS.Text = "auf 2. Bildschirm (nicht verfügbar)"
         chk_2terBildS.Enabled = False
      Else
         chk_2terBildS.Text = "auf 2. Bildschirm (" & Trim(Str1) & "  x " & Trim(Str2) & ")"
      End If ' Maximum pos oder größe

      ' The maximum and minimum are set before Value, because NumericUpDown rejects a value
      ' outside its range; a UhrRadius outside 10..UhrSchirmHoehe would raise an error that L0
      ' reports.
      nud_UhrGroesse.Maximum = UhrSchirmHoehe
      nud_UhrGroesse.Minimum = 10
      nud_UhrGroesse.Value = UhrRadius
      chk_2terBildS.Checked = UhrAufSchirm2
      pb_FarbeStdZ.BackColor = Farbe_StdZ
      pb_FarbeMinZ.BackColor = Farbe_MinZ
      pb_FarbeSekZ.BackColor = Farbe_SekZ
      pb_FarbeStdStr.BackColor = Farbe_StdStr
      pb_FarbeMinStr.BackColor = Farbe_MinStr
      pb_FarbeZB.BackColor = Farbe_ZB
      pb_FarbeZBRand.BackColor = Farbe_ZBRand
      chk_SekAn.Checked = SekZeigerAn
      chk_StdStricheAn.Checked = StdStricheAn
      chk_MinPkteAn.Checked = MinPkteAn
      chk_ZBAn.Checked = ZBAn
      chk_ZBRandAn.Checked = ZBRandAn

      ' cmb_UhrPresets mit Presets / Voreinstellungen füllen
      If UhrPresetAnzahl > 0 Then
         ' Combo items are added in array order, so item i always stands for UhrPreset(i); the
         ' save and remove handlers depend on this pairing.
         For i = 0 To UhrPresetAnzahl - 1
            cmb_UhrPresets.Items.Add(UhrPreset(i).Name)
         Next
         ' The flag is still raised here, so the selection handler only records the index and does
         ' not apply the preset again.
         cmb_UhrPresets.SelectedIndex = UhrPresetAkt
      Else
         cmb_UhrPresets.Text = "-"
      End If

      LaedtUhrEinstellungen = False

      Exit Sub
L0:   ' Error handling
      Select Case Err.Number
         Case 0
         Case Else
            sw_MsgBox("Fehler Nummer " & Err.Number & ": " & Err.Description, "Fehler", vbOKOnly, 1)
      End Select
      Resume Next
   End Sub

   Private Sub UhrEinstellen_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
   End Sub

   ''' <summary>
   ''' Shared by all four lock buttons. Tag holds 0 or 1, and the same number is used as the
   ''' ImageList1 index for the button's picture. A Tag of 0 means the color handlers keep that
   ''' group's boxes in step.
   ''' </summary>
   Private Sub btn_schloss_zeiger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Schloss_Zeiger.Click, btn_Schloss_Striche.Click, btn_Schloss_ZeigerUndStriche.Click, btn_Schloss_ZiffBlatt.Click
      Dim btn As Button = TryCast(sender, Button)
      Dim tagWert As Integer

      If Not LaedtUhrEinstellungen Then
         tagWert = CInt(btn.Tag)
         ' 1 Xor tag swaps 0 and 1, e.g. Tag 1 gives 0 and Tag 0 gives 1.
         tagWert = 1 Xor tagWert
         btn.Tag = tagWert
         btn.Image = ImageList1.Images(tagWert)

         ' When the combined hands-and-ticks lock is 0, both single locks are forced to 0 as well,
         ' so the three buttons can never disagree in that direction.
         If CInt(btn_Schloss_ZeigerUndStriche.Tag) = 0 Then
            btn_Schloss_Striche.Image = ImageList1.Images(0)
            btn_Schloss_Striche.Tag = 0
            btn_Schloss_Zeiger.Image = ImageList1.Images(0)
            btn_Schloss_Zeiger.Tag = 0
         End If
      End If
   End Sub

#Region "Titelbalken / move form"
   ''' <summary>
   ''' Cursor offset from the form's top-left corner, taken when the button goes down on the title
   ''' bar.
   ''' </summary>
   Dim MXDiff, MYDiff As Short

   Private Sub TitelBalken_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Titel.MouseDown, des_Titel.MouseDown
      MXDiff = MousePosition.X - Left
      MYDiff = MousePosition.Y - Top
   End Sub

   ''' <summary>
   ''' Keeping the offset from MouseDown constant makes the form follow the cursor while the left
   ''' button is held, without jumping so that its corner sits under the pointer.
   ''' </summary>
   Private Sub TitelBalken_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Titel.MouseMove, des_Titel.MouseMove
      If e.Button = MouseButtons.Left Then
         Top = MousePosition.Y - MYDiff
         Left = MousePosition.X - MXDiff
      End If
   End Sub
#End Region ' move Form

#Region "Pos Buttons"
   ''' <summary>
   ''' The nine clock-position buttons, indexed 0..8 row by row in a 3x3 grid.
   ''' </summary>
   Dim btn_UhrOrt(8) As Button

   ''' <summary>
   ''' Creates the grid at runtime. Each button's Tag and image index is its grid index, which
   ''' btn_UhrOrt_Click reads back.
   ''' </summary>
   Private Sub PosButtonsInitialisieren()
      Dim Ix As Short
      Dim iy, jx As Short

      ReDim btn_UhrOrt(8)
      For Ix = 0 To 8
         ' Row and column from the index: for Ix = 5, iy = 1 and jx = 2, giving Left = 18 + 50 =
         ' 68 and Top = 19 + 25 = 44. The 25-pixel step with 26-pixel buttons makes neighbours
         ' overlap by one pixel.
         iy = Int(Ix / 3)
         jx = Ix Mod 3
         btn_UhrOrt(Ix) = New Button
         With btn_UhrOrt(Ix)
            .Left = 18 + jx * 25
            .Top = 19 + iy * 25
            .BackColor = Color.Transparent
            .FlatStyle = FlatStyle.Flat
            .FlatAppearance.BorderColor = Color.FromArgb(247, 166, 0)
            .FlatAppearance.BorderSize = 0
            .FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 204, 64)
            .FlatAppearance.MouseOverBackColor = Color.FromArgb(254, 240, 160)
            .Tag = Ix
            .Image = il_PosBtns.Images(Ix)
            .Width = 26
            .Height = 26
            AddHandler .Click, AddressOf btn_UhrOrt_Click
            AddHandler .MouseMove, AddressOf btn_UhrOrt_MouseMove
            .Visible = True
         End With
      Next
      bx_Position.Controls.AddRange(btn_UhrOrt)
   End Sub

   ''' <summary>
   ''' While the left button is held, each mouse-move event repeats a click. On the edge buttons,
   ''' which move the clock by one pixel per click, holding and wiggling the mouse moves the clock
   ''' continuously.
   ''' </summary>
   Private Sub btn_UhrOrt_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
      If e.Button = MouseButtons.Left Then
         ' simuliert einen normalen KLick / Call & Pause unterdrückt weitere Nachrichten
         btn_UhrOrt_Click(sender, Nothing)
         Threading.Thread.Sleep(1)
      End If
   End Sub

   ''' <summary>
   ''' Corners and centre place the clock absolutely. Edge buttons nudge it by one pixel and clamp
   ''' it to the screen. Positions are kept relative to the screen, and the screen origin is added
   ''' only when Uhr is moved.
   ''' </summary>
   Private Sub btn_UhrOrt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
      Dim btn As Button = TryCast(sender, Button)
      Dim uhrB, uhrH As Short
      Dim uhrL, uhrO As Integer

      ' Clicks that do not come from a Button are ignored.
      If btn Is Nothing Then Exit Sub
      uhrB = Uhr.Width
      uhrH = Uhr.Height
      uhrL = UhrPosLinks
      uhrO = UhrPosOben
      ' SchirmErmitteln runs before the UhrSchirm values are read below.
      Call SchirmErmitteln()
      ' Remembered so that a later size change can keep the clock in the same corner (see
      ' nud_UhrGroesse_ValueChanged) and so that presets can store it.
      LetzterPosBtn = btn.Tag
      Select Case LetzterPosBtn
         Case 0 ' links oben
            uhrL = 0
            uhrO = 0
         Case 1 ' oben
            uhrO = uhrO - 1
            If uhrO < 0 Then uhrO = 0
         Case 2 ' rechts oben
            ' Right edge flush with the screen: for a 1920-wide screen and a 200-wide clock, uhrL
            ' = 1720.
            uhrL = UhrSchirmBreite - uhrB
            uhrO = 0
         Case 3 ' links
            uhrL = uhrL - 1
            If uhrL < 0 Then uhrL = 0
         Case 4 ' mitte
            ' Centred: with the same numbers, uhrL = 960 - 100 = 860.
            uhrL = UhrSchirmBreite / 2 - uhrB / 2
            uhrO = UhrSchirmHoehe / 2 - uhrH / 2
         Case 5 ' rechts
            uhrL = uhrL + 1
            If uhrL > UhrSchirmBreite - uhrB Then
               uhrL = UhrSchirmBreite - uhrB
            End If
         Case 6 ' links unten
            uhrL = 0
            uhrO = UhrSchirmHoehe - uhrH
         Case 7 ' unten
            uhrO = uhrO + 1
            If uhrO > UhrSchirmHoehe - uhrH Then uhrO = UhrSchirmHoehe - uhrH
         Case 8 ' recht unten
            uhrL = UhrSchirmBreite - uhrB
            uhrO = UhrSchirmHoehe - uhrH
      End Select

      UhrPosLinks = uhrL
      UhrPosOben = uhrO

      Uhr.Left = UhrPosLinks + UhrSchirmLinks
      Uhr.Top = UhrPosOben + UhrSchirmOben
   End Sub
#End Region ' Pos Buttons

#Region "NUD Uhrgroesse"
   ''' <summary>
   ''' Set on Enter in KeyDown and cleared by the following KeyPress, so the two handlers together
   ''' stop Enter from reaching the up-down box.
   ''' </summary>
   Dim EnterGedrueckt As Boolean
   Private Sub nud_UhrGroesse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nud_UhrGroesse.KeyDown
      If e.KeyCode = Keys.Enter Then
         EnterGedrueckt = True
         e.Handled = True
         e.SuppressKeyPress = True
      End If
   End Sub

   Private Sub nud_UhrGroesse_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nud_UhrGroesse.KeyPress
      If EnterGedrueckt Then
         e.Handled = True
         EnterGedrueckt = False
      End If
   End Sub

   ''' <summary>
   ''' After a size change, only the four corner positions are re-anchored using the clock's current
   ''' Width and Height. Edge and centre positions keep their offsets.
   ''' </summary>
   Private Sub nud_UhrGroesse_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_UhrGroesse.ValueChanged
      If Not LaedtUhrEinstellungen Then

         Select Case LetzterPosBtn
            Case 0 ' Obere Zeile
               Uhr.Left = UhrSchirmLinks
               Uhr.Top = UhrSchirmOben
            Case 2
               Uhr.Left = UhrSchirmLinks + UhrSchirmBreite - Uhr.Width
               Uhr.Top = UhrSchirmOben
            Case 6
               Uhr.Left = UhrSchirmLinks
               Uhr.Top = UhrSchirmOben + UhrSchirmHoehe - Uhr.Height
            Case 8
               Uhr.Left = UhrSchirmLinks + UhrSchirmBreite - Uhr.Width
               Uhr.Top = UhrSchirmOben + UhrSchirmHoehe - Uhr.Height
         End Select

         UhrRadius = nud_UhrGroesse.Value
      Else
      End If
   End Sub

   ''' <summary>
   ''' This handler and the checkbox handlers below copy the box into the shared flag only for user
   ''' changes, never during a programmatic fill.
   ''' </summary>
   Private Sub chk_SekAn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_SekAn.CheckedChanged
      If Not LaedtUhrEinstellungen Then
         SekZeigerAn = chk_SekAn.Checked
      Else
      End If
   End Sub

   Private Sub chk_StdStricheAn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_StdStricheAn.CheckedChanged
      If Not LaedtUhrEinstellungen Then
         StdStricheAn = chk_StdStricheAn.Checked
      Else
      End If
   End Sub

   Private Sub chk_MinPkteAn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MinPkteAn.CheckedChanged
      If Not LaedtUhrEinstellungen Then
         MinPkteAn = chk_MinPkteAn.Checked
      Else
      End If
   End Sub

   Private Sub chk_ZBAn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ZBAn.CheckedChanged
      If Not LaedtUhrEinstellungen Then
         ZBAn = chk_ZBAn.Checked
      Else
      End If
   End Sub

   Private Sub chk_ZBRandAn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ZBRandAn.CheckedChanged
      If Not LaedtUhrEinstellungen Then
         ZBRandAn = chk_ZBRandAn.Checked
      Else
      End If
   End Sub

   ''' <summary>
   ''' A hand color change is copied to the other hand boxes when the hands lock is 0, and to the
   ''' tick boxes when the combined lock is 0. Each copy raises BackColorChanged on the target box,
   ''' so the change spreads through these handlers before FarbenAktualisieren stores all boxes.
   ''' </summary>
   Private Sub pb_FarbenZeiger_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_FarbeStdZ.BackColorChanged, pb_FarbeSekZ.BackColorChanged, pb_FarbeMinZ.BackColorChanged
      Dim pb As PictureBox = TryCast(sender, PictureBox)
      If Not LaedtUhrEinstellungen Then
         If CInt(btn_Schloss_Zeiger.Tag) = 0 Then
            pb_FarbeStdZ.BackColor = pb.BackColor
            pb_FarbeMinZ.BackColor = pb.BackColor
            pb_FarbeSekZ.BackColor = pb.BackColor
         End If
         If CInt(btn_Schloss_ZeigerUndStriche.Tag) = 0 Then
            pb_FarbeStdStr.BackColor = pb.BackColor
            pb_FarbeMinStr.BackColor = pb.BackColor
         End If
         Call FarbenAktualisieren()
      Else
      End If
   End Sub

   ''' <summary>
   ''' Mirror of the hands handler: tick colors are kept in step under the ticks lock, and copied to
   ''' the hands under the combined lock.
   ''' </summary>
   Private Sub pb_FarbenStriche_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_FarbeStdStr.BackColorChanged, pb_FarbeMinStr.BackColorChanged
      Dim pb As PictureBox = TryCast(sender, PictureBox)
      If Not LaedtUhrEinstellungen Then
         If CInt(btn_Schloss_Striche.Tag) = 0 Then
            pb_FarbeStdStr.BackColor = pb.BackColor
            pb_FarbeMinStr.BackColor = pb.BackColor
         End If
         If CInt(btn_Schloss_ZeigerUndStriche.Tag) = 0 Then
            pb_FarbeStdZ.BackColor = pb.BackColor
            pb_FarbeMinZ.BackColor = pb.BackColor
            pb_FarbeSekZ.BackColor = pb.BackColor
         End If
         Call FarbenAktualisieren()
      Else
      End If
   End Sub

   ''' <summary>
   ''' The chosen color goes into the clicked box, and that box's BackColorChanged handler does any
   ''' linked copying. FarbenAktualisieren also runs on Cancel, which then just stores the unchanged
   ''' colors again.
   ''' </summary>
   Private Sub pb_Farben_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_FarbeStdZ.Click, pb_FarbeMinZ.Click, pb_FarbeSekZ.Click, pb_FarbeStdStr.Click, pb_FarbeMinStr.Click, pb_FarbeZB.Click, pb_FarbeZBRand.Click
      Dim pb As PictureBox = TryCast(sender, PictureBox)
      If Not LaedtUhrEinstellungen Then
         Dim d As New ColorDialog

         d.AllowFullOpen = True
         d.ShowHelp = True
         d.Color = pb.BackColor

         If d.ShowDialog = DialogResult.OK Then
            pb.BackColor = d.Color
         End If
         Call FarbenAktualisieren()
      Else
      End If
   End Sub

   ''' <summary>
   ''' The picture boxes are the working copy of the colors; this copies all seven into the shared
   ''' color variables.
   ''' </summary>
   Private Sub FarbenAktualisieren()
      Farbe_StdZ = pb_FarbeStdZ.BackColor
      Farbe_MinZ = pb_FarbeMinZ.BackColor
      Farbe_SekZ = pb_FarbeSekZ.BackColor
      Farbe_StdStr = pb_FarbeStdStr.BackColor
      Farbe_MinStr = pb_FarbeMinStr.BackColor
      Farbe_ZB = pb_FarbeZB.BackColor
      Farbe_ZBRand = pb_FarbeZBRand.BackColor
   End Sub

   Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
      ' Re-enables the timer that the Load handler switched off.
      EditorFenster.tmr_BackToPPT.Enabled = True

      Me.Close()

   End Sub

#End Region ' nud uhrgroesse

   ''' <summary>
   ''' After switching screens, the stored offset is clamped to fit inside the new screen's size
   ''' before Uhr is placed at the new screen origin plus that offset.
   ''' </summary>
   Private Sub chk_2terBildS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_2terBildS.CheckedChanged
      If Not LaedtUhrEinstellungen Then
         UhrAufSchirm2 = chk_2terBildS.Checked
         Call SchirmErmitteln()
         If UhrPosLinks > UhrSchirmBreite - Uhr.Width Then UhrPosLinks = UhrSchirmBreite - Uhr.Width
         If UhrPosLinks < 0 Then UhrPosLinks = 0
         If UhrPosOben > UhrSchirmHoehe - Uhr.Width Then UhrPosOben = UhrSchirmHoehe - Uhr.Width
         If UhrPosOben < 0 Then UhrPosOben = 0
         Uhr.Left = UhrSchirmLinks + UhrPosLinks
         Uhr.Top = UhrSchirmOben + UhrPosOben
      Else
      End If
   End Sub

   Private Sub btn_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Hilfe.Click

      Windows.Forms.Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, "html/index.html")

   End Sub

   ''' <summary>
   ''' Saves the current settings under the name typed in the combo box. Names are compared exactly,
   ''' and if several items match, the last one is used. An unknown name is added as a new preset; a
   ''' known name has its preset overwritten in place.
   ''' </summary>
   Private Sub btn_Merken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Merken.Click
      Dim j, k As Integer
      Dim n As Integer
      Dim PresetTmp() As UhrPresetTyp
      Dim ItemVorhanden As Boolean
      Dim ItemIx As Integer

      n = cmb_UhrPresets.Items.Count
      ItemVorhanden = False

      For j = 0 To n - 1
         If cmb_UhrPresets.Text = cmb_UhrPresets.Items(j).ToString Then
            ItemIx = j
            ItemVorhanden = True
         Else
         End If
      Next
      If Not ItemVorhanden Then
         'B-Item manuell hinzufügen
         cmb_UhrPresets.Items.Add(cmb_UhrPresets.Text)
         ' ReDim without Preserve clears the array, so the existing presets are first copied out.
         ' With n = 3, PresetTmp and the new UhrPreset both get indices 0..3, and the new preset
         ' lands at index 3, matching the combo item just added.
         ReDim PresetTmp(n)
         ' temp-array
         For j = 0 To n - 1
            PresetTmp(j) = UhrPreset(j)
         Next
         ' reinitialisieren Basis-Array 
         ' (alternativ zwischen diesen schritten eigengröße arrayvars. erstellen, für vorgang beide vars "gleichzeitig" im speicher )
         UhrPresetAnzahl = n + 1
         ReDim UhrPreset(n)
         ' array von temp mit Werten zurückfüllen
         For j = 0 To n - 1
            UhrPreset(j) = PresetTmp(j)
         Next
         ' neuen eintrag hinzufügen
         j = n
         UhrPreset(j).Name = cmb_UhrPresets.Text
         UhrPreset(j).Links = UhrPosLinks
         UhrPreset(j).Oben = UhrPosOben
         UhrPreset(j).Groesse = UhrRadius
         UhrPreset(j).AufSchirm2 = UhrAufSchirm2
         UhrPreset(j).Stundenzeiger = Farbe_StdZ
         UhrPreset(j).Minutenzeiger = Farbe_MinZ
         UhrPreset(j).Sekundenzeiger = Farbe_SekZ
         UhrPreset(j).Stundenstriche = Farbe_StdStr
         UhrPreset(j).Minutenstriche = Farbe_MinStr
         UhrPreset(j).Zifferblatt = Farbe_ZB
         UhrPreset(j).Rand = Farbe_ZBRand
         UhrPreset(j).SekZeigSichtbar = SekZeigerAn
         UhrPreset(j).StdStrichSichtbar = StdStricheAn
         UhrPreset(j).MinStrichSichtbar = MinPkteAn
         UhrPreset(j).ZifferblattSichtbar = ZBAn
         UhrPreset(j).RandSichtbar = ZBRandAn
         UhrPreset(j).LastPressedPosBtn = LetzterPosBtn
      Else
         ' An existing name keeps its index, so the combo item and the array entry stay paired.
         k = ItemIx
         UhrPreset(k).Name = cmb_UhrPresets.Text
         UhrPreset(k).Links = UhrPosLinks
         UhrPreset(k).Oben = UhrPosOben
         UhrPreset(k).Groesse = UhrRadius
         UhrPreset(k).AufSchirm2 = UhrAufSchirm2
         UhrPreset(k).Stundenzeiger = Farbe_StdZ
         UhrPreset(k).Minutenzeiger = Farbe_MinZ
         UhrPreset(k).Sekundenzeiger = Farbe_SekZ
         UhrPreset(k).Stundenstriche = Farbe_StdStr
         UhrPreset(k).Minutenstriche = Farbe_MinStr
         UhrPreset(k).Zifferblatt = Farbe_ZB
         UhrPreset(k).Rand = Farbe_ZBRand
         UhrPreset(k).SekZeigSichtbar = SekZeigerAn
         UhrPreset(k).StdStrichSichtbar = StdStricheAn
         UhrPreset(k).MinStrichSichtbar = MinPkteAn
         UhrPreset(k).ZifferblattSichtbar = ZBAn
         UhrPreset(k).RandSichtbar = ZBRandAn
         UhrPreset(k).LastPressedPosBtn = LetzterPosBtn
      End If
   End Sub

   ''' <summary>
   ''' Removes the preset whose name matches the combo text, rebuilding UhrPreset without that entry
   ''' so that array and combo items stay in the same order. n is the item count before removal.
   ''' </summary>
   Private Sub btn_Entfernen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Entfernen.Click
      Dim j As Integer
      Dim n As Integer
      Dim PresetTmp() As UhrPresetTyp
      Dim ItemIsIn As Boolean
      Dim ItemIx As Integer

      n = cmb_UhrPresets.Items.Count
      ItemIsIn = False

      For j = 0 To n - 1
         If cmb_UhrPresets.Text = cmb_UhrPresets.Items(j).ToString Then
            ItemIx = j
            ItemIsIn = True
         Else
         End If
      Next
      If ItemIsIn Then

         UhrPresetAnzahl = n - 1
         ReDim PresetTmp(n - 1)
         ' temp-array
         Select Case UhrPresetAnzahl
            ' Removing the only preset leaves UhrPreset(0) as a single cleared entry while
            ' UhrPresetAnzahl becomes 0.
            Case 0
               ReDim UhrPreset(UhrPresetAnzahl)
            ' With two presets, the one that was not removed becomes entry 0.
            Case 1
               Select Case ItemIx
                  Case 0
                     PresetTmp(0) = UhrPreset(1)
                  Case 1
                     PresetTmp(0) = UhrPreset(0)
               End Select
               ReDim UhrPreset(UhrPresetAnzahl)
               UhrPreset(0) = PresetTmp(0)
            Case Is > 1 ' mehr als 1 preset in itms
               Select Case ItemIx
                  Case 0
                     For j = 1 To n - 1
                        PresetTmp(j - 1) = UhrPreset(j)
                     Next
                  Case n
                     For j = 0 To n - 2
                        PresetTmp(j) = UhrPreset(j)
                     Next
                  ' General case, copying around the removed index: for n = 4 and ItemIx = 1,
                  ' entry 0 stays, and entries 2 and 3 move to 1 and 2.
                  Case Else
                     For j = 0 To ItemIx - 1
                        PresetTmp(j) = UhrPreset(j)
                     Next
                     For j = ItemIx + 1 To n - 1
                        PresetTmp(j - 1) = UhrPreset(j)
                     Next
               End Select
               ' Basis neu initialisieren
               ReDim UhrPreset(UhrPresetAnzahl)
               For j = 0 To UhrPresetAnzahl - 1
                  UhrPreset(j) = PresetTmp(j)
               Next
         End Select
         ' The active-preset index follows the removal: it is cleared if the active preset itself
         ' was removed, and moved down by one if it sat after the removed one.
         If UhrPresetAkt = ItemIx Then UhrPresetAkt = -1
         If UhrPresetAkt > ItemIx Then UhrPresetAkt = UhrPresetAkt - 1
         ' The combo item is removed only after the array is rebuilt, because the removal can
         ' raise SelectedIndexChanged, and that handler then reads UhrPreset.
         cmb_UhrPresets.Items.RemoveAt(ItemIx)
      Else
      End If
   End Sub

   ''' <summary>
   ''' Applies the chosen preset: it first writes every shared setting and moves Uhr, then refreshes
   ''' the controls with LaedtUhrEinstellungen raised. Without the flag, the checkbox and color
   ''' handlers would run again, and a lock set to 0 would copy one color over the stored others.
   ''' </summary>
   Private Sub cmb_UhrPresets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_UhrPresets.SelectedIndexChanged
      Dim PresetIx As Integer

      UhrPresetAkt = cmb_UhrPresets.SelectedIndex
      ' Mono meldet auch das Entfernen des gewählten Eintrags, dann mit Index -1
      If Not LaedtUhrEinstellungen And UhrPresetAkt >= 0 Then
         PresetIx = UhrPresetAkt
         UhrPosLinks = UhrPreset(PresetIx).Links
         UhrPosOben = UhrPreset(PresetIx).Oben
         Uhr.Left = UhrPreset(PresetIx).Links + UhrSchirmLinks
         Uhr.Top = UhrPreset(PresetIx).Oben + UhrSchirmOben
         UhrRadius = UhrPreset(PresetIx).Groesse
         UhrAufSchirm2 = UhrPreset(PresetIx).AufSchirm2
         Farbe_StdZ = UhrPreset(PresetIx).Stundenzeiger
         Farbe_MinZ = UhrPreset(PresetIx).Minutenzeiger
         Farbe_SekZ = UhrPreset(PresetIx).Sekundenzeiger
         Farbe_StdStr = UhrPreset(PresetIx).Stundenstriche
         Farbe_MinStr = UhrPreset(PresetIx).Minutenstriche
         Farbe_ZB = UhrPreset(PresetIx).Zifferblatt
         Farbe_ZBRand = UhrPreset(PresetIx).Rand
         SekZeigerAn = UhrPreset(PresetIx).SekZeigSichtbar
         StdStricheAn = UhrPreset(PresetIx).StdStrichSichtbar
         MinPkteAn = UhrPreset(PresetIx).MinStrichSichtbar
         ZBAn = UhrPreset(PresetIx).ZifferblattSichtbar
         ZBRandAn = UhrPreset(PresetIx).RandSichtbar
         LetzterPosBtn = UhrPreset(PresetIx).LastPressedPosBtn
         LaedtUhrEinstellungen = True
         nud_UhrGroesse.Value = UhrRadius
         chk_2terBildS.Checked = UhrAufSchirm2
         pb_FarbeStdZ.BackColor = Farbe_StdZ
         pb_FarbeMinZ.BackColor = Farbe_MinZ
         pb_FarbeSekZ.BackColor = Farbe_SekZ
         pb_FarbeStdStr.BackColor = Farbe_StdStr
         pb_FarbeMinStr.BackColor = Farbe_MinStr
         pb_FarbeZB.BackColor = Farbe_ZB
         pb_FarbeZBRand.BackColor = Farbe_ZBRand
         chk_SekAn.Checked = SekZeigerAn
         chk_StdStricheAn.Checked = StdStricheAn
         chk_MinPkteAn.Checked = MinPkteAn
         chk_ZBAn.Checked = ZBAn
         chk_ZBRandAn.Checked = ZBRandAn
         LaedtUhrEinstellungen = False
      Else
      End If
   End Sub

#Region "Zettel an Uhr ausrichten"

   ''' <summary>
   ''' The four side handlers relabel the alignment options to match the side: above or below the
   ''' clock offers left/right, beside it offers top/bottom. Each handler rebuilds the combined
   ''' index and moves the note window.
   ''' </summary>
   Private Sub rb_pos_o_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_pos_o.CheckedChanged
      rb_a_lo.Text = "links"
      rb_a_ru.Text = "rechts"
      If rb_pos_o.Checked Then
         ZettelZuUhrPos = rb_pos_o.Tag
      End If
      ' Combined index = alignment * 4 + side. UpdatePic treats sides 1..4 and alignments 0..2, so
      ' the index runs 1..12, and 0 means the feature is off.
      ZettelZuUhrIx = ZettelZuUhrAus * 4 + ZettelZuUhrPos
      Call UpdatePic()
   End Sub

   Private Sub rb_pos_u_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_pos_u.CheckedChanged
      rb_a_lo.Text = "links"
      rb_a_ru.Text = "rechts"
      If rb_pos_u.Checked Then
         ZettelZuUhrPos = rb_pos_u.Tag
      End If
      ZettelZuUhrIx = ZettelZuUhrAus * 4 + ZettelZuUhrPos
      Call UpdatePic()
   End Sub

   Private Sub rb_pos_l_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_pos_l.CheckedChanged
      rb_a_lo.Text = "oben"
      rb_a_ru.Text = "unten"
      If rb_pos_l.Checked Then
         ZettelZuUhrPos = rb_pos_l.Tag
      End If
      ZettelZuUhrIx = ZettelZuUhrAus * 4 + ZettelZuUhrPos
      Call UpdatePic()
   End Sub

   Private Sub rb_pos_r_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_pos_r.CheckedChanged
      rb_a_lo.Text = "oben"
      rb_a_ru.Text = "unten"
      If rb_pos_r.Checked Then
         ZettelZuUhrPos = rb_pos_r.Tag
      End If
      ZettelZuUhrIx = ZettelZuUhrAus * 4 + ZettelZuUhrPos
      Call UpdatePic()
   End Sub

   ''' <summary>
   ''' The alignment handlers update only the alignment part of the index and leave the side as it
   ''' is.
   ''' </summary>
   Private Sub rb_a_lo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_a_lo.CheckedChanged
      If rb_a_lo.Checked Then
         ZettelZuUhrAus = rb_a_lo.Tag
      End If
      ZettelZuUhrIx = ZettelZuUhrAus * 4 + ZettelZuUhrPos
      Call UpdatePic()
   End Sub

   Private Sub rb_a_m_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_a_m.CheckedChanged
      If rb_a_m.Checked Then
         ZettelZuUhrAus = rb_a_m.Tag
      End If
      ZettelZuUhrIx = ZettelZuUhrAus * 4 + ZettelZuUhrPos
      Call UpdatePic()
   End Sub

   Private Sub rb_a_ru_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_a_ru.CheckedChanged
      If rb_a_ru.Checked Then
         ZettelZuUhrAus = rb_a_ru.Tag
      End If
      ZettelZuUhrIx = ZettelZuUhrAus * 4 + ZettelZuUhrPos
      Call UpdatePic()
   End Sub

   ''' <summary>
   ''' Current side, alignment and their combined index for placing the note window.
   ''' </summary>
   Dim ZettelZuUhrIx, ZettelZuUhrPos, ZettelZuUhrAus, ZettelZuUhrIxMax As Integer

   ''' <summary>
   ''' Toggles the note-placement feature. Enabling it reads both radio groups again so that the
   ''' index matches the checked buttons. Disabling it resets the index and picture to 0.
   ''' </summary>
   Private Sub pb_ZettelZuUhr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_ZettelZuUhr.Click

      If Not grp_pos.Enabled Then
         ' When iW1WarNochNieAn is set, InfoAnzeigeAktualisieren runs and the note window is
         ' hidden before placement starts.
         If iW1WarNochNieAn Then
            Call InfoAnzeigeAktualisieren()
            eZettelFenster.Hide()
         End If
         grp_pos.Enabled = True
         grp_a.Enabled = True

         If rb_pos_l.Checked Then ZettelZuUhrPos = rb_pos_l.Tag
         If rb_pos_r.Checked Then ZettelZuUhrPos = rb_pos_r.Tag
         If rb_pos_o.Checked Then ZettelZuUhrPos = rb_pos_o.Tag
         If rb_pos_u.Checked Then ZettelZuUhrPos = rb_pos_u.Tag
         If rb_a_lo.Checked Then ZettelZuUhrAus = rb_a_lo.Tag
         If rb_a_ru.Checked Then ZettelZuUhrAus = rb_a_ru.Tag
         If rb_a_m.Checked Then ZettelZuUhrAus = rb_a_m.Tag

         ZettelZuUhrIx = ZettelZuUhrAus * 4 + ZettelZuUhrPos

         Call UpdatePic()
      Else
         grp_pos.Enabled = False
         grp_a.Enabled = False
         ZettelZuUhrIx = 0
         pb_ZettelZuUhr.Image = EditorFenster.il_ZettelPos.Images(0)
      End If
   End Sub

   ''' <summary>
   ''' Computes the note window's screen position from the clock's current bounds and the combined
   ''' index, then clamps it to the clock's screen. The gap to the clock is one tenth of the clock's
   ''' size.
   ''' </summary>
   Private Sub UpdatePic()
      Dim Vt, Vl As Integer
      Dim w, h As Integer
      Dim UhrBreite, UhrHoehe As Integer
      Dim UhrLinks, UhrOben As Integer

      UhrLinks = Uhr.Left
      UhrOben = Uhr.Top
      UhrHoehe = Uhr.Height
      UhrBreite = Uhr.Width
      w = eZettelFenster.Width
      h = eZettelFenster.Height

      Label1.Text = ZettelZuUhrIx
      pb_ZettelZuUhr.Image = EditorFenster.il_ZettelPos.Images(ZettelZuUhrIx)
      Select Case ZettelZuUhrIx
         ' The first switch chooses the side: 1/5/9 left, 2/6/10 above, 3/7/11 right, 4/8/12
         ' below. For example, Uhr.Left = 100, width 200 and note width 150 give Vl = 100 - 150 -
         ' 20 = -70 for index 1.
         Case 1, 5, 9
            Vl = UhrLinks - w - UhrBreite / 10
         Case 2, 6, 10
            Vt = UhrOben - h - UhrHoehe / 10
         Case 3, 7, 11
            Vl = UhrLinks + UhrBreite + UhrBreite / 10
         Case 4, 8, 12
            Vt = UhrOben + UhrHoehe + UhrHoehe / 10
      End Select
      ' The second switch chooses the alignment along that side. 1 to 4 centre the note on the
      ' clock, 5 to 8 align top or left edges, and 9 to 12 align bottom or right edges. Index 7 is
      ' therefore to the right of the clock, with the top edges level.
      Select Case ZettelZuUhrIx
         Case 1, 3
            Vt = UhrOben + UhrHoehe / 2 - h / 2
         Case 2, 4
            Vl = UhrLinks + UhrBreite / 2 - w / 2
         Case 5, 7
            Vt = UhrOben
         Case 6, 8
            Vl = UhrLinks
         Case 9, 11
            Vt = UhrOben + UhrHoehe - h
         Case 10, 12
            Vl = UhrLinks + UhrBreite - w
      End Select

      ' Clamps the note window to the screen: the -70 from the example becomes UhrSchirmLinks. The
      ' right and bottom clamps run last, so they decide when the note is larger than the screen.
      If Vl < UhrSchirmLinks Then Vl = UhrSchirmLinks
      If Vl > UhrSchirmLinks + UhrSchirmBreite - w Then Vl = UhrSchirmLinks + UhrSchirmBreite - w
      If Vt < UhrSchirmOben Then Vt = UhrSchirmOben
      If Vt > UhrSchirmOben + UhrSchirmHoehe - h Then Vt = UhrSchirmOben + UhrSchirmHoehe - h

      ' The window is moved only when iW1An is set, or when iW1WarNochNieAn is not set. Otherwise
      ' only the picture and label are updated.
      If iW1An Then
         eZettelFenster.Top = Vt
         eZettelFenster.Left = Vl
      Else
         If Not iW1WarNochNieAn Then
            eZettelFenster.Top = Vt
            eZettelFenster.Left = Vl
         End If
      End If
   End Sub

#End Region

End Class
