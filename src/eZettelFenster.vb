Partial Public Class eZettelFenster
    Inherits System.Windows.Forms.Form
    Dim InfoPosLinks As Integer
    Dim InfoPosOben As Integer
    Dim MausXDiff As Integer
    Dim MausYDiff As Integer
    Dim AusZeit As String
    ''' <summary>
    ''' True while the pointer hovers in a corner zone, so the next press starts a resize.
    ''' </summary>
    Private PadGrAEndPot As Boolean
    ''' <summary>
    ''' True from a press in a corner zone until the button is released; MouseMove resizes only
    ''' while it is set.
    ''' </summary>
    Private PadGrAEndAkt As Boolean
    Private CursorTextPos As Integer
    Private CursorTextLang As Integer
    ''' <summary>
    ''' Corner being dragged: 1 top-left, 3 top-right, 6 bottom-left, 8 bottom-right, 0 none; only
    ''' these values are assigned in this class.
    ''' </summary>
    Private AEMod_eZettel As Short
    Private GAER As Bitmap
    Private g_GAER As Graphics
    Private Stift As New Pen(Color.Black, 1)
    ''' <summary>
    ''' Gap in pixels on every side between the window edge and RichInfo, so the window is 10 pixels
    ''' wider and taller than the text box.
    ''' </summary>
    Private Const BoxPadding As Integer = 5

#Region "Windows ""Vom InfoFenster kopiert"" Code"

    Private Sub InfoFenster_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        InfoPosLinks = Me.Left
        InfoPosOben = Me.Top
    End Sub

    Private Sub RichInfo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichInfo.MouseDown
        ' MousePosition is in screen coordinates, so this stores the grab offset, e.g. cursor
        ' 500,300 on a window at 450,280 gives 50,20, which keeps the grabbed point under the
        ' cursor while moving.
        MausXDiff = eZettelFenster.MousePosition.X - Me.Left
        MausYDiff = eZettelFenster.MousePosition.Y - Me.Top
        MausUEberInfoUnten = True
    End Sub

    Private Sub RichInfo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichInfo.MouseMove
        ' Left-button drags never move the window, so they remain text selection in RichInfo.
        If MausUEberInfoUnten And (e.Button = Windows.Forms.MouseButtons.Right Or e.Button = Windows.Forms.MouseButtons.Middle) Then
            Me.Top = eZettelFenster.MousePosition.Y - MausYDiff
            Me.Left = eZettelFenster.MousePosition.X - MausXDiff
        End If
    End Sub

    Private Sub RichInfo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichInfo.MouseUp
        ' The snapshot must follow the move, or corner hover zones would stay at the old position.
        MausUEberInfoUnten = False
        StLi_eZettel = Me.Left
        StOb_eZettel = Me.Top
        StBr_eZettel = Me.Width
        StHo_eZettel = Me.Height
        StRe_eZettel = StLi_eZettel + StBr_eZettel
        StUn_eZettel = StOb_eZettel + StHo_eZettel
    End Sub

    Private Sub eZettelFenster_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        InfoPaddingBox.Left = 0
        InfoPaddingBox.Top = 0
        InfoPaddingBox.Width = Me.Width
        InfoPaddingBox.Height = Me.Height
        ' Each activation resets the snapshot and zoom base from the current window and fits
        ' InfoPaddingBox to the full window size.
        MiX_eZettel = Me.Left + Me.Width / 2
        MiY_eZettel = Me.Top + Me.Height / 2
        StLi_eZettel = Me.Left
        StRe_eZettel = Me.Left + Me.Width
        StOb_eZettel = Me.Top
        StUn_eZettel = Me.Top + Me.Height
        StBr_eZettel = Me.Width
        StHo_eZettel = Me.Height
        StZoom = RichInfo.ZoomFactor
        Dim StundeAusZeit As Integer
        Dim MinuteAusZeit As Integer
        Dim AutoAusZeitStart As Integer
        Dim AutoAusZeitAktuell As Integer
        If iW1AutoAus = True Then
            ' ZeitangabeSuchen returns "0" when it finds no time; otherwise the hour is read from
            ' characters 1–2 and the minute from 4–5.
            AusZeit = ZeitangabeSuchen(Me.RichInfo.Text)
            If AusZeit <> "0" Then
                StundeAusZeit = CInt(Mid(AusZeit, 1, 2))
                MinuteAusZeit = CInt(Mid(AusZeit, 4, 2))
                AutoAusZeitStart = DateAndTime.Now.Hour * 60 + DateAndTime.Now.Minute
                ' Both values are minutes since midnight, e.g. 14:30 gives 870; a time already
                ' past today does not arm the timer.
                AutoAusZeitAktuell = StundeAusZeit * 60 + MinuteAusZeit
                If AutoAusZeitAktuell > AutoAusZeitStart Then
                    tmr_miraTraAutoAus.Enabled = True
                End If
            End If
        End If
    End Sub

#End Region

#Region "Zeit  im Editor suchen und umrahmen"

    Friend Sub RichInfo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichInfo.TextChanged
        ' An error, such as CInt on non-digits, skips that statement and execution continues with
        ' the next one.
        On Error Resume Next
        AusZeit = ZeitangabeSuchen(Me.RichInfo.Text)
        If AusZeit <> "0" Then
            Dim StundeAusZeit As Integer = CInt(Mid(AusZeit, 1, 2))
            Dim MinuteAusZeit As Integer = CInt(Mid(AusZeit, 4, 2))
            Dim AktuelleZeit As Integer = DateAndTime.Now.Hour * 60 + DateAndTime.Now.Minute
            Dim AusZeitLeft As Integer = StundeAusZeit * 60 + MinuteAusZeit
            ' Once armed, the timer is not re-evaluated here; if the time is removed, AusZeit
            ' becomes "0" and Tick stops hiding the note, though the timer keeps running.
            If tmr_miraTraAutoAus.Enabled = True Then
                Exit Sub
            Else
                If AusZeitLeft > AktuelleZeit Then
                    tmr_miraTraAutoAus.Enabled = True
                End If
            End If
        End If
    End Sub

#End Region

#Region "Automatische Lautsprecher- Text- und Bildausschaltung"

    Private Sub tmr_miraTraAutoAus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr_miraTraAutoAus.Tick
        'Automatische Lautsprecher- , Text- und Bildausschaltung'
        If iW1AutoAus = True And AusZeit <> "0" Then
            Dim StundeAusZeit As Integer = CInt(Mid(AusZeit, 1, 2))
            ' Deadline is the found time plus iW1AutoAusZeit minutes, e.g. 14:50 plus 20 gives 70
            ' minutes, carried to 15:10, which is 910.
            Dim MinuteAusZeit As Integer = CInt(Mid(AusZeit, 4, 2)) + iW1AutoAusZeit
            If MinuteAusZeit >= 60 Then
                MinuteAusZeit -= 60
                StundeAusZeit += 1
            End If
            If StundeAusZeit * 60 + MinuteAusZeit <= DateAndTime.Now.Hour * 60 + DateAndTime.Now.Minute Then
                ' Stopping the timer first makes the hide happen once; the editor's show button
                ' switches to image 1, btn_akt is disabled and iW1An is cleared.
                tmr_miraTraAutoAus.Enabled = False
                EditorFenster.btn_zeigen.Image = EditorFenster.ButtonImageList.Images(1)
                EditorFenster.btn_akt.Enabled = False
                iW1An = False
                Me.Hide()
                Exit Sub
            End If
        End If
    End Sub

#End Region

#Region "eZettelFenster anpassen"

    Private Sub InfoPaddingBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles InfoPaddingBox.MouseDown

    End Sub

    Private Sub eZettelFenster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

#Region "PBGrösseAendern"

    '************** Addon: PictureBox in der Grösse ändern:'

    Private Sub eZettelFenster_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, InfoPaddingBox.MouseDown
        ' Only a press that hover-testing placed in a corner zone starts a resize, and the
        ' geometry snapshot is taken at that moment.
        If PadGrAEndPot = True Then
            StLi_eZettel = Me.Left
            StOb_eZettel = Me.Top
            StBr_eZettel = Me.Width
            StHo_eZettel = Me.Height
            StRe_eZettel = StLi_eZettel + StBr_eZettel
            StUn_eZettel = StOb_eZettel + StHo_eZettel
            MiX_eZettel = StLi_eZettel + StBr_eZettel / 2
            MiY_eZettel = StOb_eZettel + StHo_eZettel / 2
            ' Aspect ratio of the text area without padding, e.g. a 410 by 210 window gives
            ' 400/200 = 2; the drag keeps this ratio.
            SeitenVh_eZettel = (StBr_eZettel - (2 * BoxPadding)) / (StHo_eZettel - (2 * BoxPadding))
            Zoom_eZettel = RichInfo.ZoomFactor
            StZoom = Zoom_eZettel * Zoom_Ed
            CursorTextPos = RichInfo.SelectionStart
            CursorTextLang = RichInfo.SelectionLength
            Select Case AEMod_eZettel
                Case 1, 8
                    Me.Cursor = Cursors.SizeNWSE
                Case 2, 7
                    Me.Cursor = Cursors.SizeNS
                Case 3, 6
                    Me.Cursor = Cursors.SizeNESW
                Case 4, 5
                    Me.Cursor = Cursors.SizeWE
            End Select
            PadGrAEndAkt = True
        End If
    End Sub


    ''' <summary>
    ''' Without the left button this only hit-tests the four 20-pixel corner zones; with it, and a
    ''' resize started by a press in a zone, it resizes.
    ''' </summary>
    Private Sub eZettelFenster_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, InfoPaddingBox.MouseMove
        Dim Ziehen As Boolean
        Ziehen = False
        ' A resize needs both the earlier corner press and the left button still held.
        If PadGrAEndAkt = True And e.Button = System.Windows.Forms.MouseButtons.Left Then
            Ziehen = True
        End If

        Dim CursorLinksPos, CursorObenPos As Integer
        ' Screen coordinates, comparable with the snapshot since a top-level form's Left and Top
        ' are screen positions.
        CursorLinksPos = System.Windows.Forms.Cursor.Position.X
        CursorObenPos = System.Windows.Forms.Cursor.Position.Y

        Select Case Ziehen
            Case False
                Dim EckBereich As Integer = 20
                PadGrAEndPot = True
                ' Zones are inclusive 20-pixel squares inside each snapshot corner, tested
                ' top-left first, so overlapping zones on a very small window pick the earlier
                ' match.
                If CursorLinksPos >= StLi_eZettel And CursorLinksPos <= StLi_eZettel + EckBereich And CursorObenPos >= StOb_eZettel And CursorObenPos <= StOb_eZettel + EckBereich Then
                    AEMod_eZettel = 1
                    Me.Cursor = Cursors.SizeNWSE
                ElseIf CursorLinksPos >= StRe_eZettel - EckBereich And CursorLinksPos <= StRe_eZettel And CursorObenPos >= StOb_eZettel And CursorObenPos <= StOb_eZettel + EckBereich Then
                    AEMod_eZettel = 3
                    Me.Cursor = Cursors.SizeNESW
                ElseIf CursorLinksPos >= StLi_eZettel And CursorLinksPos <= StLi_eZettel + EckBereich And CursorObenPos >= StUn_eZettel - EckBereich And CursorObenPos <= StUn_eZettel Then
                    AEMod_eZettel = 6
                    Me.Cursor = Cursors.SizeNESW
                ElseIf CursorLinksPos >= StRe_eZettel - EckBereich And CursorLinksPos <= StRe_eZettel And CursorObenPos >= StUn_eZettel - EckBereich And CursorObenPos <= StUn_eZettel Then
                    AEMod_eZettel = 8
                    Me.Cursor = Cursors.SizeNWSE
                Else
                    ' Outside every zone the I-beam cursor returns and no press can start a
                    ' resize.
                    Me.Cursor = Cursors.IBeam
                    AEMod_eZettel = 0
                    PadGrAEndPot = False
                End If
            Case True

                RichInfo.SelectionStart = 0
                RichInfo.SelectionLength = 0

                Dim Breit As Integer
                Dim Hoch As Integer
                Dim Zoom As Double
                Dim neupos_links As Integer
                Dim neupos_oben As Integer
                ' Only the cursor's X drives the size and the height follows from the ratio.
                Select Case AEMod_eZettel
                    Case 1  'Kasten linke obere Ecke nachziehen'
                        ' Example: cursor X 150, snapshot left 100, width 410 gives left 155 and
                        ' width 410 minus 55 minus 10 = 345, and at ratio 2 the height is rounded
                        ' from 172.5 to an Integer. The snapshot bottom stays fixed.
                        neupos_links = CursorLinksPos + BoxPadding
                        Breit = StBr_eZettel - (neupos_links - StLi_eZettel) - (2 * BoxPadding)
                        Hoch = Breit / SeitenVh_eZettel
                        neupos_oben = StUn_eZettel - BoxPadding - Hoch
                    Case 3  'Kasten rechte obere Ecke nachziehen'
                        ' The left edge stays at the snapshot left and the bottom stays fixed.
                        Breit = CursorLinksPos - StLi_eZettel - (2 * BoxPadding)
                        neupos_links = CursorLinksPos - Breit - BoxPadding
                        Hoch = Breit / SeitenVh_eZettel
                        neupos_oben = StUn_eZettel - Hoch - BoxPadding
                    Case 6  'Kasten linke untere Ecke nachziehen'
                        neupos_links = CursorLinksPos + BoxPadding
                        Breit = StBr_eZettel - (neupos_links - StLi_eZettel) - (2 * BoxPadding)
                        Hoch = Breit / SeitenVh_eZettel
                        ' The top edge stays at the snapshot top.
                        neupos_oben = StOb_eZettel + BoxPadding
                    Case 8  'Kasten rechte untere Ecke nachziehen'
                        ' The top-left corner stays fixed.
                        neupos_links = StLi_eZettel + BoxPadding
                        neupos_oben = StOb_eZettel + BoxPadding
                        Breit = CursorLinksPos - StLi_eZettel - (2 * BoxPadding)
                        Hoch = Breit / SeitenVh_eZettel
                End Select

                ' If Diagonale returns 300, a 345 by 172 text area (diagonal about 385.5) gives a
                ' zoom of about 1.285. With corner code 0 the width and height stay 0, the zoom is
                ' 0 and nothing changes.
                Zoom = (Math.Sqrt((Breit ^ 2) + (Hoch ^ 2))) / (Diagonale(EditorFenster.RichEditText))
                ' Outside (0.2, 4] the window is left as is, so the drag stops at the zoom limits.
                If Zoom > 0.2 And Zoom <= 4 Then
                    Me.Left = neupos_links - BoxPadding
                    Me.Top = neupos_oben - BoxPadding
                    Me.Width = Breit + (2 * BoxPadding)
                    Me.Height = Hoch + (2 * BoxPadding)
                    Zoom_eZettel = Zoom
                    ' Setting the slider raises the editor's ValueChanged handler (when the note
                    ' is visible) before the following lines, which then set RichInfo's zoom and
                    ' bounds from this drag.
                    EditorFenster.gTBar_Zom.Value = ZoomToBar(Zoom_eZettel)
                    RichInfo.ZoomFactor = Zoom_eZettel * Zoom_Ed
                    RichInfo.Left = BoxPadding
                    RichInfo.Top = BoxPadding
                    RichInfo.Width = Breit
                    RichInfo.Height = Hoch
                End If
        End Select
    End Sub

    Private Sub eZettelFenster_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, InfoPaddingBox.MouseUp
        PadGrAEndAkt = False
        ' Ending the drag rewrites the snapshot so the next hover tests the new corners.
        Me.InfoPaddingBox.Image = Nothing
        StLi_eZettel = Me.Left
        StRe_eZettel = Me.Left + Me.Width
        StOb_eZettel = Me.Top
        StUn_eZettel = Me.Top + Me.Height
        StBr_eZettel = Me.Width
        StHo_eZettel = Me.Height
        MiX_eZettel = Me.Left + Me.Width / 2
        MiY_eZettel = Me.Top + Me.Height / 2
        StZoom = RichInfo.ZoomFactor
    End Sub

#End Region

#Region "Zoom1"
    ''' <summary>
    ''' Maps a zoom factor onto the 0–40 slider in two linear pieces: 0.5 gives 10, exactly 1 gives
    ''' 20, 2.5 gives about 30.33, which is stored as 30, and 4 or more gives 40. Values at or below
    ''' 0.2 drop to 0.
    ''' </summary>
    Private Sub miraTraZoomReglerAnpassen(ByVal ZoomWert As Double)
        ' The flag is true only while these slider assignments, and any handlers they raise, run.
        miraTraZoomReglerWirdAngepasst = True
        Select Case ZoomWert
            Case Is > 1
                EditorFenster.gTBar_Zom.Value = 20 / 3 * ZoomWert + 41 / 3
                If ZoomWert >= 4 Then
                    EditorFenster.gTBar_Zom.Value = 40
                End If
            Case 1
                EditorFenster.gTBar_Zom.Value = 20
            Case Is < 1
                EditorFenster.gTBar_Zom.Value = ZoomWert * 20
                If ZoomWert <= 0.2 Then
                    EditorFenster.gTBar_Zom.Value = 0
                End If
        End Select
        miraTraZoomReglerWirdAngepasst = False
        Exit Sub

    End Sub

#End Region

#End Region

End Class
