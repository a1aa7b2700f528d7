' Handles the keyboard, mouse and toolbar events of an editor form built around the rich text box
' RichEditText. Keyboard shortcuts call the same click handlers as the toolbar buttons, and
' ProcessCmdKey forwards Alt and Alt+Shift arrow keys into the KeyDown handler. Most button
' handlers first check whether the form's cursor is the Help cursor; if it is, they reset the
' cursor and open the help topic stored for the sender instead of acting, so help mode lasts for
' one click. Dragging the form works in two steps: a MouseDown stores the cursor's offset from the
' form corner in MXDiff and MYDiff, and the following MouseMove uses that offset. SelectionChanged
' keeps the font combos and the style buttons in step with the current selection.
Partial Public Class EditorFenster
    Inherits System.Windows.Forms.Form


    'Abfangen der KEYDOWNn Ereignisse im Editorfenster, um eine aussführlichere Tastennutzung z.B.
    'Esc oder Ziffernblock zu nutzen.

    Private Sub RichEditText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichEditText.KeyDown

        ' Escape has no Case below, so it falls into Case Else and is not suppressed after
        ' EditorVergroessern runs.
        If e.KeyCode = Keys.Escape And EditModus = False Then
            EditorVergroessern()
        End If

        ' KeyData includes the modifier bits, so only the exact combination matches; Ctrl+Shift+F
        ' matches here, but Ctrl+F or Ctrl+Alt+Shift+F does not.
        Select Case e.KeyData
            Case Keys.Control Or Keys.Shift Or Keys.F 'ctrl, shift und F
                ' The matching toolbar button is passed as sender because btn_fett_Click picks its
                ' action from the sender's Tag, so one handler serves all seven style and
                ' alignment shortcuts.
                btn_fett_Click(btn_fett, e)
            Case Keys.Control Or Keys.Shift Or Keys.K
                btn_fett_Click(btn_kursiv, e)
            Case Keys.Control Or Keys.Shift Or Keys.U
                btn_fett_Click(btn_unterstrichen, e)

            Case Keys.Control Or Keys.Shift Or Keys.D
                btn_fett_Click(btn_durchgestrichen, e)

            Case Keys.Control Or Keys.Shift Or Keys.L
                btn_fett_Click(btn_links, e)
            Case Keys.Control Or Keys.Shift Or Keys.Z
                btn_fett_Click(btn_zentriert, e)
            Case Keys.Control Or Keys.Shift Or Keys.R
                btn_fett_Click(btn_rechts, e)

            Case Keys.Control Or Keys.Shift Or Keys.Oemplus
                ' Passing the text box as sender only matters in help mode, where the sender
                ' selects the help topic.
                btn_EinzugMehr_Click(sender, e)

            Case Keys.Control Or Keys.Shift Or Keys.OemMinus
                btn_EinzugWeniger_Click(sender, e)

            Case Keys.Control Or Keys.Shift Or Keys.B
                btn_bulleton_Click(sender, e)

            Case Keys.Control Or Keys.Shift Or Keys.OemBackslash
                ' The two backslash shortcuts differ only by Shift: Ctrl+Shift+OemBackslash makes
                ' text larger, Ctrl+OemBackslash makes it smaller.
                btn_SchriftGroesser_Click(btn_SchriftGroesser, e)

            Case Keys.Control Or Keys.OemBackslash
                btn_SchriftKleiner_Click(sender, e)

            ' The cases from here on are Alt plus an arrow key, and they move eZettelFenster by 5
            ' pixels, not this form. They only act while iW1An is True.
            Case Keys.Alt Or Keys.Left
                If iW1An = True Then
                    eZettelFenster.Left -= 5
                End If
            Case Keys.Alt Or Keys.Up
                If iW1An = True Then
                    eZettelFenster.Top -= 5
                End If
            Case Keys.Alt Or Keys.Right
                If iW1An = True Then
                    eZettelFenster.Left += 5
                End If
            Case Keys.Alt Or Keys.Down
                If iW1An = True Then
                    eZettelFenster.Top += 5
                End If
            ' Alt+Shift plus an arrow key moves eZettelFenster by 1 pixel instead of 5.
            Case Keys.Alt Or Keys.Shift Or Keys.Left
                If iW1An = True Then
                    eZettelFenster.Left -= 1
                End If
            Case Keys.Alt Or Keys.Shift Or Keys.Up
                If iW1An = True Then
                    eZettelFenster.Top -= 1
                End If
            Case Keys.Alt Or Keys.Shift Or Keys.Right
                If iW1An = True Then
                    eZettelFenster.Left += 1
                End If
            Case Keys.Alt Or Keys.Shift Or Keys.Down
                If iW1An = True Then
                    eZettelFenster.Top += 1
                End If
            Case Else
                ' Leaving here lets every unhandled key reach the text box normally; only the keys
                ' matched above get SuppressKeyPress.
                Exit Sub
        End Select
        e.SuppressKeyPress = True ' sonst führt Mono die Taste noch selbst aus (Strg+Umschalt+Z: Rückgängig leert den Text)
    End Sub

    ' Mono reicht Alt(+Umschalt)+Pfeil nicht an RichEditText_KeyDown weiter, nur an ProcessCmdKey
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            ' Each range covers the four arrow codes Left, Up, Right and Down, which are
            ' consecutive, combined with Alt or with Alt+Shift, so eight key combinations reach
            ' this branch.
            Case Keys.Alt Or Keys.Left To Keys.Alt Or Keys.Down, Keys.Alt Or Keys.Shift Or Keys.Left To Keys.Alt Or Keys.Shift Or Keys.Down
                ' Only keys aimed at the text box are forwarded; the same keys in any other
                ' control go on to the base class.
                If msg.HWnd = RichEditText.Handle Then
                    RichEditText_KeyDown(RichEditText, New KeyEventArgs(keyData))
                    ' Returning True marks the key as handled, so the base class does not process
                    ' the Alt combination after the window has been moved.
                    Return True
                End If
        End Select
        ' All other keys keep the default command-key handling.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    'Ausarbeitung der ButtonsUPn Command, zum Anpassen der Fensterposition und der Farbdialoge
    Private Sub RichEditText_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichEditText.MouseDown
        Dim Start As Boolean = True
        ' The offset between cursor and form corner lets MouseMove keep the grab point under the
        ' cursor: with the cursor at X 500 and Left 300, MXDiff is 200, and a later cursor X of
        ' 520 sets Left to 320.
        MXDiff = MousePosition.X - Me.Left
        MYDiff = MousePosition.Y - Me.Top
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Select Case EditModus
                ' Start is always True, so this Case runs EditorVerkleinern when EditModus is True
                ' and EditorVergroessern otherwise; a right click toggles between the two.
                Case Start
                    EditorVerkleinern()
                Case Else
                    EditorVergroessern()
            End Select
        End If
    End Sub

    'Definition des Aussehens des Curssors und der Reaktionen innerhalb des Controls
    Private Sub RichEditText_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichEditText.MouseEnter
        ' Help mode is shown by the form's cursor, so the text box takes over the Help cursor on
        ' entry and the text cursor otherwise.
        If Me.Cursor = Cursors.Help Then
            RichEditText.Cursor = Cursors.Help
        Else
            RichEditText.Cursor = Cursors.IBeam
        End If
    End Sub

    'Funktionalitäten bei einem Mauszeigerzustand innerhalb des Panels 
    Private Sub RichEditText_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichEditText.MouseHover
        'Hierauf wird verzichtet um einen einfacheren Text Editor verfügbar zu machen
    End Sub

    'Cursoränderung wenn Mauszeiger aus Textbox rausgeht
    Private Sub RichEditText_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichEditText.MouseLeave
        ' Leaving always restores the text cursor, even if the Help cursor was shown on entry.
        RichEditText.Cursor = Cursors.IBeam
    End Sub

    'Initialisierung des Vorgangs mit einem Druck der mittleren Maustaste und etsprechende Positionsanpassung
    Private Sub RichEditText_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichEditText.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            ' Only a held middle button drags the form from inside the text; left and right
            ' buttons keep their text and menu roles.
            Me.Top = MousePosition.Y - MYDiff
            Me.Left = MousePosition.X - MXDiff
        End If
        ' EditorZeitgeber is reset on every move over the text, whether or not a button is held.
        EditorZeitgeber = 0
    End Sub

    'Bereitstellung der Up Ereignisse nach dem MouseDown und MouseMove Ereignis
    Private Sub RichEditText_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichEditText.MouseUp
    End Sub

    'dient zur Anpassung der Werkzeugbuttons falls Schriftart oder Größe geändert wird
    '10.07.2008: große unterstützung der Zusätzlich eingefügten Ereignisse bzgl. der Schriftdickenanpassungen, stetige aktuell Aussage der
    ' entsprechenden buttons
    Private Sub RichEditText_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichEditText.SelectionChanged
        'Code für Buttonverhalten der Button zur Textgrößenvorgabe
        btn_SchriftGroesser.Enabled = True
        ' The controls are enabled before the font is read, so they stay enabled unless the error
        ' handler disables them again.
        btn_SchriftKleiner.Enabled = True
        combo_SchriftGroesse.Enabled = True

        btn_fett.Enabled = True
        btn_kursiv.Enabled = True
        btn_unterstrichen.Enabled = True
        btn_durchgestrichen.Enabled = True

        ' RichTextBox.SelectionFont returns Nothing when the selection spans more than one font,
        ' and reading its Size then raises error 91, which the handler below treats as a mixed
        ' selection.
        On Error GoTo ErrorHand

        Dim TextSchriftart As Font

        TextSchriftart = RichEditText.SelectionFont
        ' NurAnzeigeSgAEndern is True only while the two combo texts are set by this code, so it
        ' marks that these changes come from the selection.
        NurAnzeigeSgAEndern = True
        'Textgröße wird im Combo Feld angezeigt
        combo_SchriftGroesse.Text = TextSchriftart.Size
        combo_Schriften.Text = TextSchriftart.FontFamily.Name.ToString
        NurAnzeigeSgAEndern = False
        ' Reached only when the font could be read; on the error path the style buttons are
        ' disabled and KnoepfeAnpassen is not called.
        KnoepfeAnpassen()
        Exit Sub

ErrorHand:

        Dim ErrorMsg As String

        Select Case Err.Number
            'kein Text markiert
            Case 91
                ' The jump to the handler skips the reset above, so the flag is cleared here or it
                ' would stay True.
                NurAnzeigeSgAEndern = False
                btn_SchriftGroesser.Enabled = False
                btn_SchriftKleiner.Enabled = False
                combo_SchriftGroesse.Enabled = False

                btn_fett.Enabled = False
                btn_kursiv.Enabled = False
                btn_unterstrichen.Enabled = False
                btn_durchgestrichen.Enabled = False

            Case Else

                ' Any other error is reported in a message box, and the controls keep the enabled
                ' state set at the start.
                ErrorMsg = "Error # " & Str(Err.Number) & " was generated by " & Err.Source & vbNewLine & Err.Description
                sw_MsgBox(ErrorMsg, "Fehler", vbOKOnly, 1)
        End Select
    End Sub

    'Funktionsbereitstellung der Buttons zur Farbwahl bzw. der Anpassung der Information zur Hilfe
    Private Sub btn_bgcol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_bgcol1.Click, btn_bgcol2.Click, btn_bgcol3.Click, btn_bgcol4.Click, btn_bgcol5.Click, _
                btn_bgcol6.Click, btn_bgcol7.Click, btn_bgcol8.Click, btn_bgcol9.Click, btn_bgcol10.Click
        Dim sHilfeText As String
        If Me.Cursor = Cursors.Help Then
            ' The cursor is reset before the help opens, so the next click acts normally again.
            Me.Cursor = Cursors.Default
            sHilfeText = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, sHilfeText)
            RichEditText.Focus()
        Else
            ' The color is taken from the form's active control, not from sender; PaddingBox gets
            ' the same color so the frame matches the text area.
            RichEditText.BackColor = Me.ActiveControl.BackColor
            PaddingBox.BackColor = Me.ActiveControl.BackColor
            RichEditText.Focus()
        End If
    End Sub

    'Funktionsbereitstellung der Buttons zur Farbwahl bzw. der Anpassung der Information zur Hilfe
    Private Sub btn_txtcol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_txtcol1.Click, btn_txtcol2.Click, btn_txtcol3.Click, btn_txtcol4.Click, btn_txtcol5.Click, _
                btn_txtcol6.Click, btn_txtcol7.Click, btn_txtcol8.Click, btn_txtcol9.Click, btn_txtcol10.Click
        Dim sHilfeText As String
        If Me.Cursor = Cursors.Help Then
            Me.Cursor = Cursors.Default
            sHilfeText = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, sHilfeText)
            RichEditText.Focus()
        Else
            ' Only the selected text, or the text typed next at the caret, gets the color; the
            ' background is unchanged.
            RichEditText.SelectionColor = Me.ActiveControl.BackColor
            RichEditText.Focus()
        End If
    End Sub

    'SchriftartenConstanten für die Funktionsbutton initialisieren für deren Anpassung
    Private Const ConstSchriftArtFett As String = "fett"
    Private Const ConstSchriftArtKursiv As String = "kursiv"
    Private Const ConstSchriftArtUnterstrichen As String = "unterstrichen"
    Private Const ConstSchriftArtDurchgestrichen As String = "durchgestrichen"

    Private Sub btn_fett_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_links.Click, btn_rechts.Click, btn_zentriert.Click, btn_durchgestrichen.Click, btn_fett.Click, btn_kursiv.Click, btn_unterstrichen.Click
        ' The Tag of this button decides the action, so every button wired to this handler needs
        ' one of the tags listed below; a button with any other tag changes nothing and only runs
        ' KnoepfeAnpassen.
        Dim Button As Button = TryCast(sender, Button)

        ' Focus comes first so that the selection the changes below apply to is active in the text
        ' box.
        RichEditText.Focus() 'Positionierung wird gehalten
        Dim sHilfeText As String
        If Me.Cursor = Cursors.Help Then
            Me.Cursor = Cursors.Default

            sHilfeText = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, sHilfeText)
        Else
            Select Case Button.Tag
                Case ConstSchriftArtFett
                    ' Xor toggles only this style bit and keeps the others. For example, Bold Or
                    ' Italic Xor Bold leaves Italic. A selection over several fonts (Nothing), which
                    ' the shortcuts reach even with the buttons off, keeps its styles.
                    If RichEditText.SelectionFont IsNot Nothing Then RichEditText.SelectionFont = New Font(RichEditText.SelectionFont, RichEditText.SelectionFont.Style Xor FontStyle.Bold)
                Case ConstSchriftArtKursiv
                    If RichEditText.SelectionFont IsNot Nothing Then RichEditText.SelectionFont = New Font(RichEditText.SelectionFont, RichEditText.SelectionFont.Style Xor FontStyle.Italic)
                Case ConstSchriftArtUnterstrichen
                    If RichEditText.SelectionFont IsNot Nothing Then RichEditText.SelectionFont = New Font(RichEditText.SelectionFont, RichEditText.SelectionFont.Style Xor FontStyle.Underline)
                Case ConstSchriftArtDurchgestrichen
                    If RichEditText.SelectionFont IsNot Nothing Then RichEditText.SelectionFont = New Font(RichEditText.SelectionFont, RichEditText.SelectionFont.Style Xor FontStyle.Strikeout)

                ' The alignment tags are plain strings compared exactly, so "links", "zentriert"
                ' and "rechts" must match the buttons' Tag values letter for letter.
                Case "links"
                    RichEditText.SelectionAlignment = HorizontalAlignment.Left
                Case "zentriert"
                    RichEditText.SelectionAlignment = HorizontalAlignment.Center
                Case "rechts"
                    RichEditText.SelectionAlignment = HorizontalAlignment.Right

            End Select
            ' Runs after every style or alignment change so the button states reflect the new
            ' formatting.
            KnoepfeAnpassen()
        End If
    End Sub

    'Einzug weiter tritt in Kraft
    Private Sub btn_EinzugMehr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EinzugMehr.Click
        RichEditText.Focus() 'Positionierung wird gehalten
        Dim sHilfeText As String
        If Me.Cursor = Cursors.Help Then
            Me.Cursor = Cursors.Default

            sHilfeText = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, sHilfeText)
        Else
            ' SelectionIndent is in pixels, so each click moves the selected paragraphs right by
            ' ini_SchrittEinzug pixels.
            RichEditText.SelectionIndent += ini_SchrittEinzug
        End If
    End Sub

    'Einzugweniger tritt in kraft
    Private Sub btn_EinzugWeniger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EinzugWeniger.Click

        RichEditText.Focus() 'Positionierung wird gehalten
        Dim sHilfeText As String
        If Me.Cursor = Cursors.Help Then
            Me.Cursor = Cursors.Default

            sHilfeText = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, sHilfeText)
        Else
            ' Each click moves the selected paragraphs left by the same step that
            ' btn_EinzugMehr_Click adds.
            RichEditText.SelectionIndent -= ini_SchrittEinzug
        End If
    End Sub

    'Anzeigen des Info dialoges, für Programmversion und Entwickler
    Private Sub btn_info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_info.Click
        RichEditText.Focus() 'Positionierung wird gehalten
        Dim sHilfeText As String
        If Me.Cursor = Cursors.Help Then
            Me.Cursor = Cursors.Default

            sHilfeText = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, sHilfeText)
        Else
            Info.StartPosition = FormStartPosition.Manual
            ' The dialog is centered on the editor: with Left 100, Width 600 and an Info width of
            ' 200, Info.Left becomes 100 + 300 - 100 = 300.
            Info.Left = Me.Left + (Me.Width / 2) - (Info.Width / 2)
            Info.Top = Me.Top + (Me.Height / 2) - (Info.Height / 2)


            Info.Titel.Visible = True
            Info.btn_InfoOk.Visible = True
            Info.pnl_Info.Visible = True


            ' The timer is set before ShowDialog because ShowDialog blocks until the Info dialog
            ' is closed; it fires 5000 ms, that is 5 seconds, after being enabled.
            Info.tmr_InfoTxt.Interval = 5000
            Info.tmr_InfoTxt.Enabled = True


            Info.ShowDialog()
        End If
    End Sub

    'Formatierungen werden alle gelöscht
    'Der gesamte Text wird gemarkt und zu Grundformatierung zurückgesetzt
    Private Sub btn_formatweg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_formatweg.Click
        RichEditText.Focus() 'Positionierung wird gehalten
        Dim sHilfeText As String
        If Me.Cursor = Cursors.Help Then
            Me.Cursor = Cursors.Default

            sHilfeText = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, sHilfeText)
        Else
            ' Selecting all text first makes each Selection property below apply to the whole
            ' document; the text stays selected afterwards.
            RichEditText.SelectAll()
            RichEditText.SelectionIndent = 0
            RichEditText.SelectionBullet = False
            RichEditText.SelectionAlignment = HorizontalAlignment.Left
            ' The base format is Trebuchet MS at 14 points, regular, in black, with no bullets, no
            ' indent and left alignment.
            RichEditText.SelectionFont = New Font("Trebuchet MS", 14, FontStyle.Regular)
            RichEditText.SelectionColor = Color.Black
            ' ZoomFactor and Zoom_Ed are both set to 1 so the stored zoom matches the control.
            RichEditText.ZoomFactor = 1
            Zoom_Ed = 1
        End If
    End Sub

    Private Sub TitelBalken_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Titel.MouseDown, des_Titel.MouseDown
        ' Same offset as in RichEditText_MouseDown; the title bar drag in TitelBalken_MouseMove
        ' reads it.
        MXDiff = MousePosition.X - Me.Left
        MYDiff = MousePosition.Y - Me.Top
        ' Grabbing the title bar also ends help mode.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TitelBalken_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Titel.MouseMove, des_Titel.MouseMove
        ' The title bar drags with the left button, while the text area uses the middle button.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Top = MousePosition.Y - MYDiff
            Me.Left = MousePosition.X - MXDiff
        End If
    End Sub

    Private Sub TitelBalken_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Titel.MouseUp, des_Titel.MouseUp
        ' Returns focus to the text after a drag so typing can go on at once.
        RichEditText.Focus()
    End Sub

    Private Sub btn_optionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_optionen.Click
        RichEditText.Focus() 'Positionierung wird gehalten

        Dim sHilfeText As String
        If Me.Cursor = Cursors.Help Then
            Me.Cursor = Cursors.Default

            sHilfeText = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, sHilfeText)
        Else
            'Zeitgeber anhalten beim öffnen des Optionsfensters
            tmr_BackToPPT.Enabled = False

            'Abrufen der Optionen im Einstellungsfenster
            'Steuerung von Opt_LadeEinstellungen durch Formstartfunktion
            Opt_LaedtEinstellungen = True
            'Fensterposition übertragen
            OptionenFenster.StartPosition = FormStartPosition.Manual
            OptionenFenster.Left = Me.Left + (Me.Width / 2) - (OptionenFenster.Width / 2)
            OptionenFenster.Top = Me.Top + (Me.Height / 2) - (OptionenFenster.Height / 2)

            ' ShowDialog blocks until the options window closes.
            OptionenFenster.ShowDialog()
        End If
    End Sub

    Private Sub btn_hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_hilfe.Click
        RichEditText.Focus()
        Dim sHilfeText As String
        If Me.Cursor = Cursors.Help Then
            Me.Cursor = Cursors.Default

            sHilfeText = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, sHilfeText)
        Else
            ' Outside help mode the button opens the start page html/index.html in the help
            ' namespace instead of a button topic.
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, "html/index.html")
        End If
    End Sub

    '=====================================================
    'Möglichkeit die Farbe des 10ten Hintergrundbuttons festzulegen
    Private Sub ctxt_FarbeAEndernBg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxt_FarbeAEndernBg.Click

        Dim Farbwahl As ColorDialog = New ColorDialog()
        Farbwahl.AllowFullOpen = True
        Farbwahl.ShowHelp = True
        ' The dialog opens with the button's current color, and Cancel leaves that color
        ' unchanged.
        Farbwahl.Color = btn_bgcol10.BackColor


        If Farbwahl.ShowDialog() = DialogResult.OK Then
            ' Only the button's color changes here; the new color reaches the text background when
            ' btn_bgcol10 is clicked, because btn_bgcol_Click copies the color from the active
            ' control.
            btn_bgcol10.BackColor = Farbwahl.Color
        End If
    End Sub

    'Möglichkeit die Farbe des 10ten Textfarbbuttons festzulegen
    Private Sub ctxt_FarbeAEndernTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ctxt_FarbeAEndernTxt.Click

        Dim Farbwahl As ColorDialog = New ColorDialog()
        Farbwahl.AllowFullOpen = True
        Farbwahl.ShowHelp = True
        Farbwahl.Color = btn_txtcol10.BackColor


        If Farbwahl.ShowDialog() = DialogResult.OK Then
            ' As with the background button, the text is recolored only when btn_txtcol10 is
            ' clicked afterwards.
            btn_txtcol10.BackColor = Farbwahl.Color
        End If
    End Sub

    'Beendet das Programm oder blendet es aus
    Private Sub btn_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ende.Click, btn_zu.Click
        ' Both the end and the close button share this path; in help mode the help is shown first
        ' and the cursor reset afterwards.
        If Me.Cursor = Cursors.Help Then
            Dim sHilfeText As String
            sHilfeText = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, sHilfeText)
            Me.Cursor = Cursors.Default

        Else
            ' Outside help mode both buttons call miraTraBeenden.
            miraTraBeenden()
        End If
    End Sub
End Class
