Partial Public Class EditorFenster
    Inherits System.Windows.Forms.Form

#Region "iPelveza - Formauswahl - EditorFenster"

#End Region

#Region "Allgemeine Variablen"

    Private Structure Kasten
        Dim Links As Integer
        Dim Oben As Integer
        Dim Breit As Integer
        Dim Hoch As Integer
        Dim Diagonal As Double
        Dim MiX As Integer
        Dim MiY As Integer
    End Structure

#End Region

#Region "Kontrollelemente"

    Private Sub gTBar_Zom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gTBar_Zom.MouseDown
        If eZettelFenster.Visible Then
            EditorZeitgeber = 0
            StLi_eZettel = eZettelFenster.Left
            StRe_eZettel = eZettelFenster.Left + eZettelFenster.Width
            StOb_eZettel = eZettelFenster.Top
            StUn_eZettel = eZettelFenster.Top + eZettelFenster.Height
            StBr_eZettel = eZettelFenster.Width
            StHo_eZettel = eZettelFenster.Height
            MiX_eZettel = StLi_eZettel + StBr_eZettel / 2
            MiY_eZettel = StOb_eZettel + StHo_eZettel / 2
            ' Taken once per press, so every ValueChanged during the drag scales from the same
            ' base; when eZettelFenster's corner drag writes the slider value, the last stored
            ' value is used.
            ScrollRefZoom = Diagonale(RichEditText)
        End If
    End Sub

    ''' <summary>
    ''' Runs even when the note is hidden, so the shared snapshot always matches the window's
    ''' current bounds.
    ''' </summary>
    Private Sub gTBar_Zom_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gTBar_Zom.MouseUp
        StLi_eZettel = eZettelFenster.Left
        StRe_eZettel = eZettelFenster.Left + eZettelFenster.Width
        StOb_eZettel = eZettelFenster.Top
        StUn_eZettel = eZettelFenster.Top + eZettelFenster.Height
        StBr_eZettel = eZettelFenster.Width
        StHo_eZettel = eZettelFenster.Height
        MiX_eZettel = eZettelFenster.Left + eZettelFenster.Width / 2
        MiY_eZettel = eZettelFenster.Top + eZettelFenster.Height / 2
        ' StZoom takes RichInfo's factor, which includes Zoom_Ed, while Zoom_eZettel gets the bare
        ' slider zoom.
        StZoom = eZettelFenster.RichInfo.ZoomFactor
        Zoom_eZettel = BarToZoom(gTBar_Zom.Value)
    End Sub

    Private Sub gTBar_Zom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gTBar_Zom.ValueChanged
        If eZettelFenster.Visible Then
            EditorZeitgeber = 0
            Dim ZoomWert As Double = BarToZoom(gTBar_Zom.Value)
            ' Target diagonal, e.g. a reference of 500 at slider zoom 1.5 gives 750.
            Dim ZD As Double = ScrollRefZoom * ZoomWert
            Dim MiPu As Point
            MiPu.X = eZettelFenster.Left + eZettelFenster.Width / 2
            MiPu.Y = eZettelFenster.Top + eZettelFenster.Height / 2
            ' Width/height ratio of the text box before resizing, e.g. 400 by 200 gives 2; it is
            ' Double division, so a zero height gives Infinity rather than an exception.
            Dim Verh As Double = eZettelFenster.RichInfo.Width / eZettelFenster.RichInfo.Height
            Call Posi_MPDiagSV(eZettelFenster, ZD, MiPu, Verh)
            ' Module1 and eZettelFenster each hold a BoxPadding; keep them equal or the corner
            ' drag and this slider size the text box differently.
            eZettelFenster.RichInfo.Left = BoxPadding
            eZettelFenster.RichInfo.Top = BoxPadding
            eZettelFenster.RichInfo.Width = eZettelFenster.Width - 2 * BoxPadding
            eZettelFenster.RichInfo.Height = eZettelFenster.Height - 2 * BoxPadding
            ' Same product the corner drag uses, e.g. slider zoom 1.5 with Zoom_Ed 1.2 gives 1.8.
            eZettelFenster.RichInfo.ZoomFactor = ZoomWert * Zoom_Ed
        End If
    End Sub


    Private Sub gTBar_eZettelTransparenz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gTBar_eZettelTransparenz.ValueChanged
        ' In help-cursor mode a click on the slider opens its help topic instead of changing
        ' opacity.
        If Me.Cursor = Cursors.Help Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
            TransparenzHelpClick = True
            ' Putting the slider back to the current opacity (0.8 gives 80) raises ValueChanged
            ' again at once; the cursor is already Default then, so that pass takes the Else
            ' branch, clears the flag and leaves Opacity unchanged.
            gTBar_eZettelTransparenz.Value = eZettelFenster.Opacity * 100
            Dim HilfeString As String = hp_iW1Hilfe.GetHelpString(DirectCast(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, HelpNavigator.Topic, HilfeString)
            Exit Sub
        Else
            If TransparenzHelpClick = False Then
                eZettelFenster.Opacity = gTBar_eZettelTransparenz.Value / 100
            Else
                Me.Cursor = System.Windows.Forms.Cursors.Default
                TransparenzHelpClick = False
            End If
        End If
    End Sub

    Private Sub gTBar_Ed_CntDwnOpac_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gTBar_Ed_CntDwnOpac.ValueChanged
        CntDwn_Opacity = gTBar_Ed_CntDwnOpac.Value
        ' Slider value is read as a percent, e.g. 75 gives 0.75.
        CountDown.Opacity = CntDwn_Opacity / 100
    End Sub

    Private Sub gTBar_Volume_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gTBar_Volume.ValueChanged
        MP3Volume = gTBar_Volume.Value
    End Sub

#End Region

#Region "Systemsteuerung aufrufen"

    Private Sub btn_ScreenRes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ScreenRes.Click
        ' Opens the display settings control panel applet; with Wait set to False the call returns
        ' without waiting for it to close.
        Shell("rundll32.exe shell32.dll,Control_RunDLL desk.cpl,,3", vbNormalFocus, False)
        Exit Sub
    End Sub

    Private Sub btn_DisplaySwitch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_DisplaySwitch.Click
        ' Starts the display switch tool minimized but with focus, without waiting.
        Shell("displayswitch.exe", vbMinimizedFocus, False)
        Exit Sub
    End Sub

#End Region

End Class
