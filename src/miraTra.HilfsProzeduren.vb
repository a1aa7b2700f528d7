Imports System.Math
Imports System.Threading

Partial Public Class EditorFenster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when a button goes down on the frame. It acts only if MouseMove has just put the
    ''' pointer in one of the eight edge zones, which sets PadGrAEndPot and AEMod. It stores the
    ''' frame's starting position and size in StLi/StOb/StBr/StHo, which MouseMove measures the drag
    ''' against. It then sets PadGrAEndAkt, which MouseMove reads as "drag in progress".
    ''' </summary>
    Private Sub PaddingBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PaddingBox.MouseDown

        'Hier wird das Padding verändert

        If EditModus And PadGrAEndPot Then
            'Rahmenstart
            StLi = PaddingBox.Left
            ' StLi and StOb are in the form's client coordinates. Together with the stored size
            ' they give the fixed reference edges for the drag arithmetic in MouseMove.
            StOb = PaddingBox.Top
            'Startgröße Rechteck
            StBr = PaddingBox.Width - 1
            ' The size is stored minus one, the same way the drag draws the frame with AkBr - 1
            ' and AkHo - 1, so the first frame matches the later ones.
            StHo = PaddingBox.Height - 1
            ' The text selection is saved because each drag step resets it to 0 in MouseMove.
            ' MouseUp puts it back from these two fields.
            CursorTextPos = RichEditText.SelectionStart
            CursorTextLang = RichEditText.SelectionLength

            ' Zones that lie opposite each other share a cursor: corners 1 and 8, corners 3 and 6,
            ' top and bottom edges 2 and 7, left and right edges 4 and 5. This matches the
            ' numbering given in MouseMove.
            Select Case AEMod
                Case 1, 8
                    Me.Cursor = System.Windows.Forms.Cursors.SizeNWSE             '  32642
                Case 2, 7
                    Me.Cursor = System.Windows.Forms.Cursors.SizeNS               '  32645
                Case 3, 6
                    Me.Cursor = System.Windows.Forms.Cursors.SizeNESW             '  32643
                Case 4, 5
                    Me.Cursor = System.Windows.Forms.Cursors.SizeWE               '  32644
            End Select

            RahmenMalen(0, 0, StBr, StHo)
            PadGrAEndAkt = True
        End If
    End Sub

    ''' <summary>
    ''' Ends any drag, removes the frame image drawn into the box and restores the selection saved
    ''' in MouseDown. It runs whenever edit mode is on, even if no drag was started.
    ''' </summary>
    Private Sub PaddingBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PaddingBox.MouseUp

        If EditModus Then
            PadGrAEndAkt = False
            PaddingBox.Image = Nothing
            RichEditText.SelectionStart = CursorTextPos
            RichEditText.SelectionLength = CursorTextLang


        End If
    End Sub

    ''' <summary>
    ''' Has two roles, chosen by Markiert. Without a left-button drag it sorts the pointer into one
    ''' of eight 5-pixel border zones and sets the cursor. During a drag it resizes the frame around
    ''' the fixed centre MiX/MiY and fits the text box inside it.
    ''' </summary>
    Private Sub PaddingBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PaddingBox.MouseMove

        Dim MausX, MausY As Integer
        Dim RamI As Integer
        Dim AtX, AtY As Integer
        Dim LiRe, ObUn As Integer
        Dim AkBr, AkHo As Integer

        If EditModus Then
            Dim Markiert As Boolean = False

            If e.Button = Windows.Forms.MouseButtons.Left And PadGrAEndAkt Then
                Markiert = True
            End If

            ' The pointer is measured from the form's outer top-left corner. The zone tests
            ' compare it with the PaddingBox edges.
            MausX = System.Windows.Forms.Cursor.Position.X - Me.Left                                'Mauszeiger Position in x, des Form
            MausY = System.Windows.Forms.Cursor.Position.Y - Me.Top                                 ' in y

            Select Case Markiert
                Case False
                    ' Example: Left=100, Top=50, Width=200, Height=120 gives AtX=300 and AtY=170.
                    ' A pointer at (103,52) is zone 1, (200,52) is zone 2, (298,100) is zone 5. A
                    ' pointer at (200,100) matches no zone, so the cursor becomes an IBeam and
                    ' AEMod becomes 0.
                    RamI = 5                                    'Vermessung der Eckpunkte
                    ObUn = PaddingBox.Top                       'des Rahmens
                    LiRe = PaddingBox.Left
                    AtX = LiRe + PaddingBox.Width
                    AtY = ObUn + PaddingBox.Height

                    ' PadGrAEndPot is set True first and cleared only in the final Else, so it is
                    ' True exactly when a zone matched. Zone borders overlap by one pixel, for
                    ' example x=105 in the example above. There the earlier ElseIf branch wins.
                    PadGrAEndPot = True    'Rahmengröße kann geändert werden
                    If MausX >= LiRe And MausX <= LiRe + RamI _
                    And MausY >= ObUn And MausY <= ObUn + RamI Then
                        AEMod = 1
                        Me.Cursor = System.Windows.Forms.Cursors.SizeNWSE
                    ElseIf MausX >= LiRe + RamI And MausX <= AtX - RamI _
                    And MausY >= ObUn And MausY <= ObUn + RamI Then
                        AEMod = 2
                        Me.Cursor = System.Windows.Forms.Cursors.SizeNS
                    ElseIf MausX >= AtX - RamI And MausX <= AtX _
                    And MausY >= ObUn And MausY <= ObUn + RamI Then
                        AEMod = 3
                        Me.Cursor = System.Windows.Forms.Cursors.SizeNESW
                    ElseIf MausX >= LiRe And MausX <= LiRe + RamI _
                    And MausY >= ObUn + RamI And MausY <= AtY - RamI Then
                        AEMod = 4
                        Me.Cursor = System.Windows.Forms.Cursors.SizeWE
                    ElseIf MausX >= AtX - RamI And MausX <= AtX _
                    And MausY >= ObUn + RamI And MausY <= AtY - RamI Then
                        AEMod = 5
                        Me.Cursor = System.Windows.Forms.Cursors.SizeWE
                    ElseIf MausX >= LiRe And MausX <= LiRe + RamI _
                    And MausY >= AtY - RamI And MausY <= AtY Then
                        AEMod = 6
                        Me.Cursor = System.Windows.Forms.Cursors.SizeNESW
                    ElseIf MausX >= LiRe + RamI And MausX <= AtX - RamI _
                    And MausY >= AtY - RamI And MausY <= AtY Then
                        AEMod = 7
                        Me.Cursor = System.Windows.Forms.Cursors.SizeNS
                    ElseIf MausX >= AtX - RamI And MausX <= AtX _
                    And MausY >= AtY - RamI And MausY <= AtY Then
                        AEMod = 8
                        Me.Cursor = System.Windows.Forms.Cursors.SizeNWSE
                    Else
                        Me.Cursor = System.Windows.Forms.Cursors.IBeam
                        AEMod = 0
                        PadGrAEndPot = False
                    End If
                ' Drag step. The selection is cleared so the text is not highlighted while the
                ' frame moves.
                Case True

                    RichEditText.SelectionStart = 0
                    RichEditText.SelectionLength = 0

                    Select Case AEMod
                        Case 1      'oben links (Ltz) und schwarzes Quadrat

                            ' AtX and AtY are how far the dragged edge has moved inward from its
                            ' starting edge. Because the frame stays centred, each side shrinks by
                            ' that amount, so the size changes by twice AtX. Example: StLi=100,
                            ' StBr=199, pointer at x=110 gives AtX=10 and AkBr=179. Dragging
                            ' outward makes AtX negative and the frame grows.
                            AtX = MausX - StLi
                            AtY = MausY - StOb
                            AkBr = StBr - AtX * 2
                            AkHo = StHo - AtY * 2
                        Case 2      'oben (Lobere Grenze, Mitterechts)  und schwarzes Quadrat

                            ' For top and bottom edges the width stays at its start value. For
                            ' left and right edges (cases 4 and 5) the height stays at its start
                            ' value.
                            AtX = 0
                            AtY = MausY - StOb
                            AkBr = StBr
                            AkHo = StHo - AtY * 2
                        Case 3      'rechts oben (Lrso) und schwarzes Quadrat

                            ' Right-hand zones measure from the starting right edge StLi+StBr, so
                            ' moving the pointer left gives a positive AtX.
                            AtX = (StLi + StBr) - MausX
                            AtY = MausY - StOb
                            AkBr = StBr - AtX * 2
                            AkHo = StHo - AtY * 2
                        Case 4      'links (Lrechte  Grenze, Mittehoch) und schwarzes Quadrat

                            AtX = MausX - StLi
                            AtY = 0
                            AkBr = StBr - AtX * 2
                            AkHo = StHo
                        Case 5      'rechts (Lrechte  Grenze, Mittehoch) und schwarzes Quadrat

                            AtX = (StLi + StBr) - MausX
                            AtY = 0
                            AkBr = StBr - AtX * 2
                            AkHo = StHo
                        Case 6      'links unten und schwarzes Quadrat

                            AtX = MausX - StLi
                            ' Bottom zones measure from the starting bottom edge StOb+StHo, so
                            ' moving the pointer upward shrinks the height.
                            AtY = (StOb + StHo) - MausY
                            AkBr = StBr - AtX * 2
                            AkHo = StHo - AtY * 2
                        Case 7      'unten (Lobere Grenze, Mitterechts)

                            AtX = 0
                            AtY = (StOb + StHo) - MausY
                            AkBr = StBr
                            AkHo = StHo - AtY * 2
                        Case 8      'rechts unten (Lrso) und schwarzes Quadrat

                            AtX = (StLi + StBr) - MausX
                            AtY = (StOb + StHo) - MausY
                            AkBr = StBr - AtX * 2
                            AkHo = StHo - AtY * 2

                    End Select

                    ' The upper limits are applied first, then the 20-pixel minimum. If a maximum
                    ' were below 20, the minimum would win.
                    If AkBr > MaxPaddingBreite Then AkBr = MaxPaddingBreite
                    If AkHo > MaxPaddingHoehe Then AkHo = MaxPaddingHoehe

                    If AkBr < 20 Then AkBr = 20
                    If AkHo < 20 Then AkHo = 20

                    ' The frame is recentred on MiX/MiY. AkBr / 2 gives a Double that is rounded
                    ' to an Integer, with halves going to the even value. For example, MiX=200 and
                    ' AkBr=179 give 110.5, which becomes Left=110.
                    PaddingBox.Left = MiX - AkBr / 2
                    PaddingBox.Top = MiY - AkHo / 2

                    PaddingBox.Width = AkBr
                    PaddingBox.Height = AkHo

                    RahmenMalen(0, 0, AkBr - 1, AkHo - 1)

                    ' The text box is kept BoxPadding pixels inside the frame on every side, so
                    ' its size follows the frame on every drag step.
                    RichEditText.Left = PaddingBox.Left + BoxPadding
                    RichEditText.Top = PaddingBox.Top + BoxPadding
                    RichEditText.Width = PaddingBox.Width - 2 * BoxPadding
                    RichEditText.Height = PaddingBox.Height - 2 * BoxPadding
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Makes the note window the same size as the padding frame while keeping its centre. Left and
    ''' Top must be computed before Width and Height change, because they use the old size. Example:
    ''' Left=100, Width=400, frame width 200 gives Left=100+200-100=200, so the centre stays at 300.
    ''' </summary>
    Private Sub btn_ZoomReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ZoomReset.Click

        eZettelFenster.Left = eZettelFenster.Left + CInt(eZettelFenster.Width / 2) - CInt(PaddingBox.Width / 2)
        eZettelFenster.Top = eZettelFenster.Top + CInt(eZettelFenster.Height / 2) - CInt(PaddingBox.Height / 2)
        eZettelFenster.Width = PaddingBox.Width
        eZettelFenster.Height = PaddingBox.Height
        ' The note's text box gets the same BoxPadding inset that MouseMove gives the editor text
        ' box.
        eZettelFenster.RichInfo.Width = PaddingBox.Width - 2 * BoxPadding
        eZettelFenster.RichInfo.Height = PaddingBox.Height - 2 * BoxPadding

        ' The new position and size become the stored baseline, including the derived right and
        ' bottom edges.
        StLi_eZettel = eZettelFenster.Left
        StOb_eZettel = eZettelFenster.Top
        StBr_eZettel = eZettelFenster.Width
        StHo_eZettel = eZettelFenster.Height
        StRe_eZettel = StLi_eZettel + StBr_eZettel

        StUn_eZettel = StOb_eZettel + StHo_eZettel

        ' Zoom returns to step 1. The window's factor is scaled by Zoom_Ed, and the slider is set
        ' through ZoomToBar.
        Zoom_eZettel = 1 * Zoom_Ed
        StZoom = 1
        eZettelFenster.RichInfo.ZoomFactor = Zoom_eZettel
        gTBar_Zom.Value = ZoomToBar(1)

    End Sub

    Private Sub bar_Zoom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub bar_Zoom_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub bar_Zoom_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Shared by all ten colour buttons. The form cursor may still be a resize arrow or IBeam set
    ''' by the frame's MouseMove, so it is reset to the default arrow here.
    ''' </summary>
    Private Sub btn_bgcol_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_bgcol5.MouseMove, btn_bgcol4.MouseMove, btn_bgcol3.MouseMove, btn_bgcol2.MouseMove, btn_bgcol1.MouseMove, btn_bgcol7.MouseMove, btn_bgcol6.MouseMove, btn_bgcol8.MouseMove, btn_bgcol9.MouseMove, btn_bgcol10.MouseMove
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' One-shot update check. It downloads an info file, reads its Release value and compares it
    ''' with miraTraRelease. If the value is newer, it shows UpdateFenster and then starts the setup
    ''' program.
    ''' </summary>
    Private Sub tmr_UpdateCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_UpdateCheck.Tick
        On Error GoTo fehler

        ' The timer turns itself off before doing any work. Early exits and errors therefore
        ' cannot make it fire again.
        tmr_UpdateCheck.Enabled = False

        If UpDatesPruefen Then

            Me.Cursor = Windows.Forms.Cursors.WaitCursor

            ' If the download fails, the check ends without any message. Only the wait cursor is
            ' undone.
            If HerunterLaden(www_UpDate_info, loc_UpDate_info) = False Then
                Me.Cursor = Windows.Forms.Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Windows.Forms.Cursors.Default
            ' "0" is the value used when the INI file has no Release entry.
            NewRelease = INI_Lesen("miraTraUpDate", "Release", "0", loc_UpDate_info)

            ' When no newer release exists, the downloaded info file is deleted and nothing is
            ' shown.
            If NewRelease <= miraTraRelease Then
                DateiLeiseLoeschen(loc_UpDate_info)
                Exit Sub
            End If

            UpdateFenster.StartPosition = FormStartPosition.Manual
            ' The dialog is centred on the editor window by hand, which is why StartPosition is
            ' set to Manual first.
            UpdateFenster.Left = Me.Left + Me.Width / 2 - UpdateFenster.Width / 2
            UpdateFenster.Top = Me.Top + Me.Height / 2 - UpdateFenster.Height / 2

            UpdateFenster.ShowDialog()
            DateiLeiseLoeschen(loc_UpDate_info)
            ' The setup program is started minimised with Wait set to False, so this call returns
            ' at once. It runs after the dialog closes whatever the dialog's result was.
            Shell(SetupDateiName, AppWinStyle.MinimizedFocus, False, -1)

        End If

        Exit Sub

fehler:

        ' Any error reaching here is shown to the user with its number and description.
        Select Case Err.Number

        Case 0
            Exit Sub
        Case Else
            sw_MsgBox("Fehler Nummer " & Err.Number & ": " & Err.Description, _
            "Fehler", vbOKOnly, 1)

        End Select

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub



    ''' <summary>
    ''' Works like a joystick. While the left button is held over pb_PoseZ, each click or move event
    ''' moves eZettelFenster by a step. The step size grows with the pointer's distance from the
    ''' control's centre. The pointer is kept inside the control and the window is kept within the
    ''' screen area.
    ''' </summary>
    Private Sub pb_PoseZ_Move_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_PoseZ.MouseClick, pb_PoseZ.MouseMove
        '------------------------------------------------------------------------------
        'Hilfe zu Cursor.Position
        'Retrieves or sets the position of the mouse cursor in screen coordinates.
        'get property Cursor.Position()  as system.Drawing.Point
        'set property Cursor.Position(value as point)
        '------------------------------------------------------------------------------

        If iW1An = False Then Exit Sub
        If e.Button <> MouseButtons.Left Then Exit Sub

        ' The short pause between events sets how fast repeated moves happen.
        Thread.Sleep(10)

        Dim Schirm As Integer
        Dim Abstand_rel_x, Abstand_rel_y As Double
        Dim NeuMaxX, NeuMaxY As Integer
        Dim Fnst_Links, Fnst_Oben, Fnst_Rechts, Fnst_Unten As Integer
        Dim PoseZ_Links, PoseZ_Oben, PoseZ_Rechts, PoseZ_Unten As Integer
        Dim PoseZ_Mitte_x, PoseZ_Mitte_y As Double
        Dim RelVeraenderungX, RelVeraenderungY As Integer

        ' The control's screen bounds are built from the form's outer Left/Top plus the control's
        ' offsets. The same method gives the centre point used for the distances.
        Fnst_Links = Me.Left + pb_PoseZ.Left
        Fnst_Rechts = Me.Left + pb_PoseZ.Left + pb_PoseZ.Width

        Fnst_Oben = Me.Top + pb_PoseZ.Top
        Fnst_Unten = Me.Top + pb_PoseZ.Top + pb_PoseZ.Height

        PoseZ_Mitte_x = Me.Left + pb_PoseZ.Left + pb_PoseZ.Width / 2
        PoseZ_Mitte_y = Me.Top + pb_PoseZ.Top + pb_PoseZ.Height / 2

        ' The distances are taken before the cursor is clamped below. The clamping only keeps the
        ' pointer inside the control for the next event.
        Abstand_rel_x = System.Windows.Forms.Control.MousePosition.X - PoseZ_Mitte_x
        Abstand_rel_y = System.Windows.Forms.Control.MousePosition.Y - PoseZ_Mitte_y

        If System.Windows.Forms.Control.MousePosition.X < Fnst_Links Then
            System.Windows.Forms.Cursor.Position = New System.Drawing.Point(Fnst_Links, System.Windows.Forms.Control.MousePosition.Y)
        End If

        If System.Windows.Forms.Control.MousePosition.X > Fnst_Rechts Then
            System.Windows.Forms.Cursor.Position = New System.Drawing.Point(Fnst_Rechts, System.Windows.Forms.Control.MousePosition.Y)
        End If

        If System.Windows.Forms.Control.MousePosition.Y < Fnst_Oben Then
            System.Windows.Forms.Cursor.Position = New System.Drawing.Point(System.Windows.Forms.Control.MousePosition.X, Fnst_Oben)
        End If

        If System.Windows.Forms.Control.MousePosition.Y > Fnst_Unten Then
            System.Windows.Forms.Cursor.Position = New System.Drawing.Point(System.Windows.Forms.Control.MousePosition.X, Fnst_Unten)
        End If

        ' Only whole-number distances from 0 through 13 pick a step: 0–3 gives 0, 4–7 gives 1,
        ' 8–11 gives 5, 12–13 gives 10. Any other distance, including one ending in .5 from an odd
        ' control size, leaves the step at 0. Example: y offset -9 gives step 5, which becomes -5
        ' below, so the window moves up 5 pixels.
        Select Case Abs(Abstand_rel_y)
            Case 0, 1, 2, 3
                RelVeraenderungY = 0
            Case 4, 5, 6, 7
                RelVeraenderungY = 1
            Case 8, 9, 10, 11
                RelVeraenderungY = 5
            Case 12, 13
                RelVeraenderungY = 10
        End Select

        ' A negative distance flips the step's sign, so the window moves toward the side the
        ' pointer is on.
        If Abs(Abstand_rel_y) <> Abstand_rel_y Then
            RelVeraenderungY = RelVeraenderungY * -1
        End If

        Select Case Abs(Abstand_rel_x)
            Case 0, 1, 2, 3
                RelVeraenderungX = 0
            Case 4, 5, 6, 7
                RelVeraenderungX = 1
            Case 8, 9, 10, 11
                RelVeraenderungX = 5
            Case 12, 13
                RelVeraenderungX = 10
        End Select

        If Abs(Abstand_rel_x) <> Abstand_rel_x Then
            RelVeraenderungX = RelVeraenderungX * -1
        End If

        NeuMaxY = eZettelFenster.Top + RelVeraenderungY
        NeuMaxX = eZettelFenster.Left + RelVeraenderungX

        PoseZ_Unten = 0
        PoseZ_Rechts = 0

        ' Each screen whose bottom or right edge lies past the current limit sets that limit to
        ' the edge minus the window's height or width. The new Top and Left are then held between
        ' 0 and these limits.
        AnzSchirme = Screen.AllScreens.Count

        For Schirm = 0 To AnzSchirme - 1
            If Screen.AllScreens.ElementAt(Schirm).Bounds.Bottom > PoseZ_Unten Then
                PoseZ_Unten = Screen.AllScreens.ElementAt(Schirm).Bounds.Bottom - eZettelFenster.Height
            End If

            If Screen.AllScreens.ElementAt(Schirm).Bounds.Right > PoseZ_Rechts Then
                PoseZ_Rechts = Screen.AllScreens.ElementAt(Schirm).Bounds.Right - eZettelFenster.Width
            End If
        Next

        If NeuMaxY < 0 Then NeuMaxY = 0
        If NeuMaxX < 0 Then NeuMaxX = 0

        If NeuMaxY > PoseZ_Unten Then NeuMaxY = PoseZ_Unten
        If NeuMaxX > PoseZ_Rechts Then NeuMaxX = PoseZ_Rechts

        eZettelFenster.Top = NeuMaxY
        eZettelFenster.Left = NeuMaxX
        Exit Sub

    End Sub

    ''' <summary>
    ''' Shows or hides the countdown window. Hiding sets mode "Aus", disables play and stop, resets
    ''' the remaining time to the full time, and closes and disposes the window. Showing enables the
    ''' buttons and sets mode "Stop", so play begins from the full time.
    ''' </summary>
    Private Sub btn_cntdwnshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cntdwnshow.Click

        If CountDown.Visible Then
            btn_cntdwnshow.Image = My.Resources.ico_CtDn_hidden
            btn_cntdwnplaypause.Image = My.Resources.ico_CtDn_start
            btn_cntdwnplaypause.Enabled = False
            btn_cntdwnstop.Enabled = False
            CntDwn_Modus = "Aus"
            CntDwn_RestZeit = CntDwn_Zeit
            CountDown.Close()
            CountDown.Dispose()
        Else
            btn_cntdwnshow.Image = My.Resources.ico_CtDn_run
            btn_cntdwnplaypause.Image = My.Resources.ico_CtDn_start
            btn_cntdwnplaypause.Enabled = True
            btn_cntdwnstop.Enabled = True
            CntDwn_RestZeit = CntDwn_Zeit
            CntDwn_Modus = "Stop"
            CountDown.Show()
        End If

    End Sub

    Private Sub txt_cntdwnTime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cntdwnTime.GotFocus
    End Sub

    ''' <summary>
    ''' Key filter for the countdown time box. Digits, Backspace, Delete and the arrow keys pass
    ''' through. The period key can add a single ":". Tab and Enter parse and apply the time. Every
    ''' other key is suppressed.
    ''' </summary>
    Private Sub txt_cntdwnTime_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_cntdwnTime.KeyDown

        Dim min As Integer
        Dim sek As Integer
        Dim colPos As Integer
        Dim taste As Integer
        Dim zeit As String

        taste = e.KeyCode
        zeit = Trim(txt_cntdwnTime.Text)

        Select Case taste
            Case Keys.NumPad0 To Keys.NumPad9, Keys.Back, Keys.D0 To Keys.D9, Keys.Left, Keys.Right, Keys.Delete
                'ok, nichtstun
            Case Keys.OemPeriod
                ' A ":" is inserted only if none exists yet and the text has at most 3 characters.
                ' The period itself is always suppressed.
                If InStr(zeit, ":") > 0 _
                    Or txt_cntdwnTime.Text.Length > 3 Then
                    e.SuppressKeyPress = True
                    e.Handled = False
                Else
                    txt_cntdwnTime.SelectedText = ":"
                    e.SuppressKeyPress = True
                    Exit Sub
                End If
            Case Keys.Tab, Keys.Enter      'wenn Tab oder Enter

                ' With a colon, the part before it is minutes and the part after it is seconds.
                ' Example: "1:75" gives 1 and 75, which becomes 02:15 and CntDwn_Zeit=135.
                colPos = InStr(zeit, ":")     '-> Wert im Textfeld ist min:sek,

                If colPos > 0 Then
                    min = Val(Mid(zeit, 1, colPos - 1))
                    sek = Val(Mid(zeit, colPos + 1, Len(zeit) - colPos))
                Else
                    ' Without a colon, the number is padded to four digits and split into
                    ' two-digit minutes and seconds. Example: "130" becomes "0130", giving 1
                    ' minute 30 seconds. "75" becomes "0075", giving 0 minutes 75 seconds, which
                    ' is then carried to 01:15.
                    zeit = Format(Val(zeit), "0000")
                    min = Strings.Left(zeit, 2)
                    sek = Strings.Right(zeit, 2)

                End If

                If sek >= 60 Then
                    ' Whole minutes are carried over from the seconds, and the seconds keep only
                    ' the rest.
                    min = min + Int(sek / 60)
                    sek = sek Mod 60
                End If


                txt_cntdwnTime.Text = Format(min, "00") & ":" & Format(sek, "00")
                CntDwn_Zeit = min * 60 + sek

                ' While the countdown window is open, the new time also replaces the remaining
                ' time and is redrawn at once. Unlike LostFocus, this happens even in Play mode.
                If CountDown.Visible Then
                    CntDwn_RestZeit = CntDwn_Zeit
                    CountDown.CntDwn_Anzeigen()
                End If

                '####   massnahmen das zeichen unterdrüken
                e.SuppressKeyPress = True
                e.Handled = False

                ' The whole text is selected so the next typed digits replace the time instead of
                ' adding to it.
                txt_cntdwnTime.SelectAll()

            Case Else
                e.SuppressKeyPress = True
                e.Handled = False
        End Select

    End Sub

    Private Sub btn_Play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_play.Click


        MP3_Stop("MyAlias")         'diese Befehle immer beide hintereinander
        ' The path is built from the stored folder and file name, which btn_mp3auf_Click sets.
        AudioDatei = CntDwn_SignalDateiPfad + "\" + CntDwn_SignalDatei
        MP3_Play(AudioDatei, "MyAlias")
    End Sub

    Private Sub btn_Pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pause.Click
        AudioDatei = CntDwn_SignalDateiPfad + "\" + CntDwn_SignalDatei
        ' The pause command names the device by the file path, whereas play and stop use the alias
        ' "MyAlias".
        mciSendString("pause " + AudioDatei, "0", 0, 0)
    End Sub

    Private Sub btn_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stop.Click
        MP3_Stop("MyAlias")
    End Sub

    ''' <summary>
    ''' In help mode (form cursor is Help), shows this button's help topic from hp_iW1Hilfe and
    ''' leaves help mode. Otherwise it opens the countdown options window and fills its controls.
    ''' </summary>
    Private Sub btn_cntdwnopt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cntdwnopt.Click
        Dim HilfeString As String
        Dim OpacTemp As Short

        RichEditText.Focus()

        If Me.Cursor = Cursors.Help Then
            HilfeString = hp_iW1Hilfe.GetHelpString(DirectCast(sender, Control))
            Help.ShowHelp(Me, hp_iW1Hilfe.HelpNamespace, Windows.Forms.HelpNavigator.Topic, HilfeString)
            Me.Cursor = Cursors.Default
        Else
            ' LaedtCntDwnEinstellungen stays True only while the options controls are being
            ' filled.
            LaedtCntDwnEinstellungen = True

            ' CntDwn_Opacity is saved before Show and put back afterwards, so the slider receives
            ' the value from before the window opened.
            OpacTemp = CntDwn_Opacity
            CntDwnOptionen.Show()

            CntDwn_Opacity = OpacTemp
            CntDwnOptionen.nud_CntDwnGroesse.Value = CntDwn_Radius
            CntDwnOptionen.gTBar_CntDwnOpac.Value = CntDwn_Opacity
            LaedtCntDwnEinstellungen = False

        End If

    End Sub

    ''' <summary>
    ''' State machine for the play/pause button. From Stop, Runout or Aus it starts from the full
    ''' time. From Play it pauses and keeps the remaining time. From Pause it resumes without a
    ''' reset. Any other mode string does nothing.
    ''' </summary>
    Private Sub btn_cntdwnplaypause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cntdwnplaypause.Click

        Select Case CntDwn_Modus
            Case "Stop", "Runout", "Aus"
                CntDwn_Modus = "Play"
                CntDwn_RestZeit = CntDwn_Zeit
                btn_cntdwnplaypause.Image = My.Resources.ico_CtDn_pause
                CountDown.tmr_cntdwn.Enabled = True

            Case "Play"
                CntDwn_Modus = "Pause"
                CountDown.tmr_cntdwn.Enabled = False
                btn_cntdwnplaypause.Image = My.Resources.ico_CtDn_pausing

            Case "Pause"
                CntDwn_Modus = "Play"
                CountDown.tmr_cntdwn.Enabled = True
                btn_cntdwnplaypause.Image = My.Resources.ico_CtDn_pause

        End Select

    End Sub

    ''' <summary>
    ''' Stops the timer, resets the remaining time to the full time and redraws the display, so the
    ''' next play starts from the beginning.
    ''' </summary>
    Private Sub btn_cntdwnstop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cntdwnstop.Click

        CntDwn_Modus = "Stop"
        CountDown.tmr_cntdwn.Enabled = False
        btn_cntdwnplaypause.Image = My.Resources.ico_CtDn_start
        CntDwn_RestZeit = CntDwn_Zeit
        CountDown.CntDwn_Anzeigen()

    End Sub

    Private Sub btn_TonAmEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TonAmEnde.Click

        If CntDwn_TonAmEnde Then
            CntDwn_TonAmEnde = False
            btn_TonAmEnde.Image = My.Resources.ico_CtDn_AmEndeStill
        Else
            CntDwn_TonAmEnde = True
            btn_TonAmEnde.Image = My.Resources.ico_CtDn_AmEndeTon
        End If

    End Sub

    ''' <summary>
    ''' Switches the time text on the countdown on or off. It redraws straight away so the change is
    ''' visible without waiting for a timer tick.
    ''' </summary>
    Private Sub btn_CntDwn_ZeitAnAus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CntDwn_ZeitAnAus.Click

        If CntDwn_ZeitAnzAn Then
            CntDwn_ZeitAnzAn = False
            btn_CntDwn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzAus
        Else
            CntDwn_ZeitAnzAn = True
            btn_CntDwn_ZeitAnAus.Image = My.Resources.ico_CtDn_ZeitAnzEin
        End If

        CountDown.CntDwn_Anzeigen()
    End Sub

    ''' <summary>
    ''' Lets the user choose the signal sound. The dialog opens on the current folder and file, and
    ''' the chosen name and folder are stored afterwards. The dialog's result is not checked.
    ''' </summary>
    Private Sub btn_mp3auf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_mp3auf.Click

        On Error GoTo fehler

        oft_OpenAudio.InitialDirectory = CntDwn_SignalDateiPfad
        oft_OpenAudio.FileName = CntDwn_SignalDatei
        oft_OpenAudio.DefaultExt = "mp3"
        oft_OpenAudio.Filter = "Audiodateien (*.mp3, *.wav)|*.mp3;*.wav"

        oft_OpenAudio.ShowDialog()
        CntDwn_SignalDatei = oft_OpenAudio.SafeFileName
        ' The folder is the full path minus the file name and one more character for the
        ' separator. Example: "C:\Ton\gong.mp3" with "gong.mp3" gives "C:\Ton".
        CntDwn_SignalDateiPfad = Strings.Left(oft_OpenAudio.FileName, _
            Len(oft_OpenAudio.FileName) - Len(oft_OpenAudio.SafeFileName) - 1)

        Exit Sub
fehler:

        Select Case Err.Number

        Case 0
            Exit Sub

        ' Error 5 resumes at the next line without a message. Any other error is shown first and
        ' then resumed the same way.
        Case 5
            Resume Next

        Case Else
            sw_MsgBox("Fehler Nummer " & Err.Number & ": " & Err.Description, _
            "Fehler", vbOKOnly, 1)
            Resume Next

        End Select

    End Sub

    ''' <summary>
    ''' Applies the typed time when the box loses focus, with the same parsing as Tab/Enter in
    ''' KeyDown, so the two must be changed together. It does nothing in Play mode, so a running
    ''' countdown's time is not replaced.
    ''' </summary>
    Private Sub txt_cntdwnTime_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cntdwnTime.LostFocus

        Dim min As Integer
        Dim sek As Integer
        Dim zeit As String
        Dim colPos As Integer

        If CntDwn_Modus = "Play" Then Exit Sub
        zeit = Trim(txt_cntdwnTime.Text)
        colPos = InStr(zeit, ":")     '-> Wert im Textfeld ist min:sek,

        If colPos > 0 Then
            min = Val(Mid(zeit, 1, colPos - 1))
            sek = Val(Mid(zeit, colPos + 1, Len(zeit) - colPos))
        Else
            zeit = Format(Val(zeit), "0000")
            min = Strings.Left(zeit, 2)
            sek = Strings.Right(zeit, 2)
        End If

        If sek >= 60 Then
            min = min + Int(sek / 60)
            sek = sek Mod 60
        End If


        txt_cntdwnTime.Text = Format(min, "00") & ":" & Format(sek, "00")
        CntDwn_Zeit = min * 60 + sek

        If CountDown.Visible Then
            CntDwn_RestZeit = CntDwn_Zeit
            CountDown.CntDwn_Anzeigen()
        End If

    End Sub

End Class
