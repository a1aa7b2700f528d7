''' <summary>
''' Options dialog that copies shared settings into its controls on Load and writes them back only
''' when OK is pressed, apart from the update-check box, which saves at once. A context-help mode
''' runs through most handlers. The help button swaps the cursor to Cursors.Help, and while that
''' cursor is showing, clicking or changing a control opens its help topic from hp_iW1Hilfe instead
''' of changing the setting. NurHelpClick and the Merker fields, filled in Load, are used to undo
''' the change that help click caused. The form can also be dragged by its custom title bar and can
''' check for a newer release by downloading an info file.
''' </summary>
Public Class OptionenFenster

    ''' <summary>
    ''' Win32 class style OR'd into CreateParams so the window is created with a drop shadow.
    ''' </summary>
    Private Const CS_DROPSHADOW = &H20000

    ''' <summary>
    ''' Offset from the mouse's screen position to the form's top-left corner, taken on title-bar
    ''' MouseDown and kept while dragging.
    ''' </summary>
    Private MXDiff As Integer
    Private MYDiff As Integer
    ''' <summary>
    ''' Values loaded in OptionenFenster_Load, used by the MouseDown handlers to put a numeric field
    ''' back after a help click changed it.
    ''' </summary>
    Private MerkerSchrift As Integer
    Private MerkerEinzug As Integer
    Private MerkerPraes As Integer
    Private MerkeriW1Aus As Integer
    ''' <summary>
    ''' Shared by all controls: True means the last change came from a help click and must be undone
    ''' or ignored by the next matching handler.
    ''' </summary>
    Private NurHelpClick As Boolean

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            CreateParams = cp
        End Get
    End Property

    ''' <summary>
    ''' In help mode, OK shows its own topic and applies nothing. Otherwise it copies every control
    ''' into the shared variables, re-arms the back-to-presentation timer to match the checkbox,
    ''' closes and returns focus to the editor.
    ''' </summary>
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        'ToolTips einblenden/ausblenden
        If Cursor = Cursors.Help Then
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            Cursor = Cursors.Default
        Else
            EditorFenster.ToolTips.Active = chk_tooltips.Checked
            'zurück zur Präsentation
            ZurueckZuPPT = chk_PraesVerz.Checked 'öffentliche Variable
            'Sicherheitshalber Timer neu starten:
            EditorFenster.tmr_BackToPPT.Enabled = ZurueckZuPPT
            ZurueckZuPPTZeit = nud_PraesVerz.Value
            'miraTra ausblenden
            iW1AutoAus = chk_iW1Verz.Checked
            iW1AutoAusZeit = nud_iW1Verz.Value
            'Schriftweite
            ini_SchrittSchrift = WertSchrift.Value
            ini_SchrittEinzug = WertEinzug.Value
            Me.Close()
            EditorFenster.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clicking empty form area leaves help mode without showing a topic.
    ''' </summary>
    Private Sub OptionenFenster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Setting the control values here fires their ValueChanged and CheckedChanged handlers, which
    ''' do nothing because the cursor is still the default one.
    ''' </summary>
    Private Sub OptionenFenster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        hp_iW1Hilfe.HelpNamespace = miraTraHilfeDatei
        'Einstellungen laden
        'Haken setzen, je nachdem, ob Hilfen aktiv sind
        chk_tooltips.Checked = EditorFenster.ToolTips.Active
        'Schrifteinstellungen laden
        WertSchrift.Value = ini_SchrittSchrift
        ' Baselines for undoing help clicks on the numeric fields.
        MerkerSchrift = ini_SchrittSchrift
        WertEinzug.Value = ini_SchrittEinzug
        MerkerEinzug = ini_SchrittEinzug
        'zurück zur Präsentation
        chk_PraesVerz.Checked = ZurueckZuPPT 'öffentliche Variable
        nud_PraesVerz.Value = ZurueckZuPPTZeit
        MerkerPraes = ZurueckZuPPTZeit
        'iW1 ausblenden
        chk_iW1Verz.Checked = iW1AutoAus
        nud_iW1Verz.Value = iW1AutoAusZeit
        MerkeriW1Aus = iW1AutoAusZeit
        'Updates
        Opt_LaedtEinstellungen = True
        chk_Updates.Checked = UpDatesPruefen
        Opt_LaedtEinstellungen = False
    End Sub

    ''' <summary>
    ''' A help click has already toggled the box. The handler sets NurHelpClick and toggles it back,
    ''' which fires this handler again. That nested call skips the first If because the flag is set,
    ''' then resets the cursor and clears the flag. The outer call then shows the topic and exits.
    ''' Outside help mode it enables the delay field only while the box is checked.
    ''' </summary>
    Private Sub chk_PraesVerz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_PraesVerz.CheckedChanged
        If Cursor = Cursors.Help And Not NurHelpClick Then
            NurHelpClick = True
            chk_PraesVerz.Checked = Not chk_PraesVerz.Checked
            'Die folgende Zeichenfolge enthält die Hilfedatei und die Sprungmarke durch ein Trennzeichen getrennt.
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not NurHelpClick Then
            nud_PraesVerz.Enabled = chk_PraesVerz.Checked
        Else
            Cursor = Cursors.Default
            NurHelpClick = False
        End If
    End Sub

    ''' <summary>
    ''' Same toggle-back pattern as chk_PraesVerz_CheckedChanged, here enabling the auto-hide delay
    ''' field.
    ''' </summary>
    Private Sub chk_iW1Verz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_iW1Verz.CheckedChanged
        If Cursor = Cursors.Help And Not NurHelpClick Then
            NurHelpClick = True
            chk_iW1Verz.Checked = Not chk_iW1Verz.Checked
            'Die folgende Zeichenfolge enthält die Hilfedatei und die Sprungmarke durch ein Trennzeichen getrennt.
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not NurHelpClick Then
            nud_iW1Verz.Enabled = chk_iW1Verz.Checked
        Else
            Cursor = Cursors.Default
            NurHelpClick = False
        End If
    End Sub

    ''' <summary>
    ''' Clicks on decorative title and footer parts cancel help mode.
    ''' </summary>
    Private Sub KlickInsLeere(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles des_Titel.Click, des_Navi.Click, des_Fuss.Click, Titel.Click
        Me.Cursor = Cursors.Default
    End Sub
    '*****************************************************************
    'Hilfe
    '-------------------------------------------------------
    Private Sub btn_dynhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_dynhelp.Click
        If Cursor = Cursors.Help Then
            'Die folgende Zeichenfolge enthält die Hilfedatei und die Sprungmarke durch ein Trennzeichen getrennt.
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            Cursor = Cursors.Default
        Else
            Cursor = Cursors.Help
        End If
    End Sub

    ''' <summary>
    ''' Same toggle-back pattern. Outside help mode nothing happens here, because the tooltip state
    ''' is only read when OK is pressed.
    ''' </summary>
    Private Sub chk_tooltips_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_tooltips.CheckedChanged
        If Cursor = Cursors.Help And Not NurHelpClick Then
            NurHelpClick = True
            chk_tooltips.Checked = Not chk_tooltips.Checked
            'Die folgende Zeichenfolge enthält die Hilfedatei und die Sprungmarke durch ein Trennzeichen getrennt.
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Not NurHelpClick Then
        Else
            Cursor = Cursors.Default
            NurHelpClick = False
        End If
    End Sub
    ''' <summary>
    ''' Plain clicks on the labels and numeric fields only matter in help mode, where they open the
    ''' clicked control's topic.
    ''' </summary>
    Private Sub WertSchrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WertSchrift.Click, Label1.Click, Label2.Click, nud_PraesVerz.Click, Label3.Click, Label4.Click, nud_iW1Verz.Click, WertEinzug.Click
        If Cursor = Cursors.Help Then
            'Die folgende Zeichenfolge enthält die Hilfedatei und die Sprungmarke durch ein Trennzeichen getrennt.
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' Runs on the first press after a help-mode value change, putting back the loaded value and
    ''' ending the undo state.
    ''' </summary>
    Private Sub WertSchrift_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WertSchrift.MouseDown
        If NurHelpClick = True Then
            WertSchrift.Value = MerkerSchrift
            NurHelpClick = False
        End If
    End Sub

    ''' <summary>
    ''' In help mode the value has already changed by then. The handler shows the topic and sets
    ''' NurHelpClick, so the next MouseDown on this field can restore MerkerSchrift.
    ''' </summary>
    Private Sub WertSchrift_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WertSchrift.ValueChanged
        If Cursor = Cursors.Help Then
            'Die folgende Zeichenfolge enthält die Hilfedatei und die Sprungmarke durch ein Trennzeichen getrennt.
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            'Damit der Wert nicht tatsächlich verändert wird!
            NurHelpClick = True
            Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' Restores the indent step from MerkerEinzug after a help click changed it.
    ''' </summary>
    Private Sub WertEinzug_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WertEinzug.MouseDown
        If NurHelpClick = True Then
            WertEinzug.Value = MerkerEinzug
            NurHelpClick = False
        End If
    End Sub

    ''' <summary>
    ''' Help-mode counterpart for the indent step, arming the restore done in WertEinzug_MouseDown.
    ''' </summary>
    Private Sub WertEinzug_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WertEinzug.ValueChanged
        If Cursor = Cursors.Help Then
            'Die folgende Zeichenfolge enthält die Hilfedatei und die Sprungmarke durch ein Trennzeichen getrennt.
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            'Damit der Wert nicht tatsächlich verändert wird!
            NurHelpClick = True
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Restores the auto-hide delay from MerkeriW1Aus after a help click.
    ''' </summary>
    Private Sub nud_iW1Verz_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nud_iW1Verz.MouseDown
        If NurHelpClick = True Then
            nud_iW1Verz.Value = MerkeriW1Aus
            NurHelpClick = False
        End If
    End Sub

    ''' <summary>
    ''' Help-mode counterpart for the auto-hide delay, arming nud_iW1Verz_MouseDown.
    ''' </summary>
    Private Sub nud_iW1Verz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_iW1Verz.ValueChanged
        If Cursor = Cursors.Help Then
            'Die folgende Zeichenfolge enthält die Hilfedatei und die Sprungmarke durch ein Trennzeichen getrennt.
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            'Damit der Wert nicht tatsächlich verändert wird!
            NurHelpClick = True
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Restores the presentation delay from MerkerPraes after a help click.
    ''' </summary>
    Private Sub nud_PraesVerz_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nud_PraesVerz.MouseDown
        If NurHelpClick = True Then
            nud_PraesVerz.Value = MerkerPraes
            NurHelpClick = False
        End If
    End Sub

    ''' <summary>
    ''' Help-mode counterpart for the presentation delay, arming nud_PraesVerz_MouseDown.
    ''' </summary>
    Private Sub nud_PraesVerz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PraesVerz.ValueChanged
        If Cursor = Cursors.Help Then
            'Die folgende Zeichenfolge enthält die Hilfedatei und die Sprungmarke durch ein Trennzeichen getrennt.
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            'Damit der Wert nicht tatsächlich verändert wird!
            NurHelpClick = True
            Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' Outside help mode it opens the fixed options page in the same help namespace. In help mode
    ''' it shows the button's own topic.
    ''' </summary>
    Private Sub btn_hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_hilfe.Click
        If Cursor = Cursors.Help Then
            'Die folgende Zeichenfolge enthält die Hilfedatei und die Sprungmarke durch ein Trennzeichen getrennt.
            Dim currentHelpString As String = hp_iW1Hilfe.GetHelpString(sender)
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, currentHelpString)
            Cursor = Cursors.Default
        Else
            Dim HilfeFormular As String = "html/Optionen.html"
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeFormular)
        End If
    End Sub
    '*****************************************************************

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles des_Navi.Click, des_Fuss.Click
        ' Handles the same two clicks that KlickInsLeere handles, and only sets des_Navi.Enabled.
        des_Navi.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves at once, unlike the other options, so the update choice is kept even if the dialog is
    ''' closed without OK.
    ''' </summary>
    Private Sub chk_Updates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Updates.CheckedChanged
        If Opt_LaedtEinstellungen = False Then
            UpDatesPruefen = chk_Updates.Checked 'Speichern
        End If
    End Sub

    ''' <summary>
    ''' Downloads the release info file, reads its Release key and opens UpDateFenster only when
    ''' that number is above miraTraRelease. If the download fails, it reports HerunterLadenFehler
    ''' and leaves without deleting anything.
    ''' </summary>
    Private Sub btn_Updates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Updates.Click
        Dim IstGleich As String
        Dim errString As String
        'Suchen nach neuem Update, Internetverbindung vorausgesetzt
        'Zieldatei www/miraTra.Info herunterladen
        If HerunterLaden(www_UpDate_info, loc_UpDate_info) = False Then
            'Vorgang wurde nicht erfolgreich abgeschlossen
            errString = "iPelveza·I kann nicht feststellen, ob ein neues Update vorliegt. "
            errString += HerunterLadenFehler
            sw_MsgBox(errString, "iPelveza·I - Info", vbOKOnly, 1)
            Exit Sub
        End If
        ' A missing key falls back to "0". CShort throws if the file holds text that is not a
        ' number or is out of Short range.
        Dim UpDateIndex As Short = CShort(INI_Lesen("miraTraUpDate", "Release", "0", loc_UpDate_info))
        ' Only the Major.Minor of the running assembly, e.g. "2.3", used for display in the
        ' message.
        IstGleich = String.Format("{0}.{1}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        ' Release values up to miraTraRelease mean no update. The version shown in the message is
        ' not part of the comparison.
        If UpDateIndex <= miraTraRelease Then
            'kein Update vorhanden
            DateiLeiseLoeschen(loc_UpDate_info)
            sw_MsgBox("Ihre Version von iPelveza·I (" + IstGleich + ") ist auf dem neuesten Stand. Es liegt keine neues Update von iPelveza·I vor. ", "iPelveza·I - Info", vbOKOnly, 1)
            Exit Sub
        End If
        'Update verfügbar
        UpDateFenster.StartPosition = FormStartPosition.Manual
        ' Centers the dialog over this form. Example: Left 100, Width 400 and dialog width 200
        ' give 100 + 200 − 100 = 200.
        UpDateFenster.Left = Me.Left + ((Me.Width / 2) - (UpDateFenster.Width / 2))
        UpDateFenster.Top = Me.Top + ((Me.Height / 2) - (UpDateFenster.Height / 2))
        UpDateFenster.ShowDialog(Me)
        ' The downloaded info file is removed after the dialog closes, as in the no-update branch.
        DateiLeiseLoeschen(loc_UpDate_info)
    End Sub

#Region "MoveWindow"
    '*************************************************************
    Private Sub TitelBalken_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles des_Titel.MouseDown, Titel.MouseDown
        ' Records the grab offset. Example: form Left 300 and mouse X 350 give MXDiff 50.
        MXDiff = System.Windows.Forms.Control.MousePosition.X - Me.Left
        MYDiff = System.Windows.Forms.Control.MousePosition.Y - Me.Top
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' While the left button is held, the form follows the mouse at the stored offset. With MXDiff
    ''' 50, moving the mouse to X 400 sets Left to 350.
    ''' </summary>
    Private Sub TitelBalken_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles des_Titel.MouseMove, Titel.MouseMove
        'Formular mitziehen
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Top = (System.Windows.Forms.Control.MousePosition.Y - MYDiff)
            Me.Left = (System.Windows.Forms.Control.MousePosition.X - MXDiff)
        End If
    End Sub

    ''' <summary>
    ''' Nothing to reset, because dragging stops as soon as MouseMove no longer sees the left button
    ''' held.
    ''' </summary>
    Private Sub TitelBalken_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles des_Titel.MouseUp, Titel.MouseUp
        'Formular mitziehen beenden - Nichts zu tun.
    End Sub
#End Region

End Class
