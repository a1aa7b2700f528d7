' Draws an analog clock on every timer tick into a fresh bitmap and shows it in PictureBox1,
' sizing both the picture box and the form from UhrRadius. Colors and on/off flags come from
' shared settings such as the Farbe_ values and ZBAn, SekZeigerAn and MinPkteAn. The timer runs
' from activation until closing. Load clamps the stored position to the screen, and the mouse
' handlers drag the form and write the new offset back to UhrPosLinks and UhrPosOben.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Imaging
Public Class Uhr
    ''' <summary>
    ''' Cursor offset from the form's top-left corner, taken at mouse down so the grab point stays
    ''' under the cursor while dragging.
    ''' </summary>
    Dim MXDiff As Integer, MYDiff As Integer

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Hand widths scale with the radius; with UhrRadius 100 they are 2, 4 and 6 pixels.
        ZeigerSBreite = UhrRadius / 50
        ZeigerMBreite = ZeigerSBreite * 2
        ZeigerHBreite = ZeigerSBreite * 3

        ZBRandBreite = ZeigerHBreite
        ' Room for the dial plus the rim on both sides plus 2; with radius 100 and rim 6 this
        ' gives 214.
        PictureBox1.Width = UhrRadius * 2 + ZBRandBreite * 2 + 2
        PictureBox1.Height = UhrRadius * 2 + ZBRandBreite * 2 + 2
        Me.Width = PictureBox1.Width + 2
        Me.Height = PictureBox1.Height + 2

        Dim Ziffer As Single

        ' A new bitmap is made on each tick and handed to the picture box further down.
        Dim Bild = New Bitmap(Me.Width, Me.Height)

        PictureBox1.Top = 0
        PictureBox1.Left = 0

        Dim Grafik = Graphics.FromImage(Bild)

        Dim Font1 As New Font("Comic Sans MS", 6, FontStyle.Bold)

        Dim s As Single
        Dim Stunde As Integer
        Dim Minute As Integer
        Dim Sekunde As Integer

        ' ZeigerS draws the hour hand and ZeigerH draws the second hand, which matches their
        ' colors.
        Dim ZeigerS As New Pen(Farbe_StdZ, 1)
        Dim ZeigerM As New Pen(Farbe_MinZ, 1)
        Dim ZeigerH As New Pen(Farbe_SekZ, 1)
        Dim Strich As New Pen(Farbe_StdStr, 1)
        Dim StrichMin As New Pen(Farbe_MinStr, 1)

        ZeigerS.EndCap = Drawing2D.LineCap.Triangle
        ZeigerS.StartCap = Drawing2D.LineCap.Square

        ZeigerM.EndCap = Drawing2D.LineCap.Triangle
        ZeigerM.StartCap = Drawing2D.LineCap.Square

        ZeigerH.EndCap = Drawing2D.LineCap.Triangle
        ZeigerH.StartCap = Drawing2D.LineCap.Square

        Stunde = Date.Now.Hour
        Minute = Date.Now.Minute
        Sekunde = Date.Now.Second

        ' The clock center is the middle of the picture box. The hands and ticks are placed from
        ' it.
        UhrMPx = PictureBox1.Width / 2
        UhrMPy = PictureBox1.Height / 2

        ' With radius 100, hour ticks are about 14.3 long and minute ticks about 3.6.
        StdStrichLaenge = UhrRadius / 7

        MinStrichLaenge = StdStrichLaenge / 4

        sLang = UhrRadius * 0.9
        mLang = UhrRadius * 0.8
        hLang = UhrRadius / 2

        Dim XPos As Single
        Dim YPos As Single
        Dim XPos0 As Single
        Dim YPos0 As Single, MinBreite As Integer


        Dim mitZahlen As Boolean = False

        Grafik.SmoothingMode = Drawing2D.SmoothingMode.None

        Grafik.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit

        'Zifferblatt
        If ZBAn Then
            ' ZBFarbe is shared, so the previous brush is released before a new one is built from
            ' the current color.
            ZBFarbe.Dispose()
            ZBFarbe = New SolidBrush(Farbe_ZB)
            Grafik.FillEllipse(ZBFarbe, CSng(UhrMPx - UhrRadius), CSng(UhrMPy - UhrRadius), CSng(2 * UhrRadius), CSng(2 * UhrRadius))
        End If
        If ZBRandAn Then
            Dim ZBRand As New Pen(Farbe_ZBRand, ZBRandBreite)
            Dim ZBRx As Single, ZBRy As Single, ZBRW As Single

            ' A pen strokes centered on its path, so moving out by half the width puts the rim's
            ' inner edge on the dial edge.
            ZBRx = UhrMPx - UhrRadius - ZBRandBreite * 0.5
            ZBRy = UhrMPy - UhrRadius - ZBRandBreite * 0.5
            ZBRW = 2 * (UhrRadius + ZBRandBreite * 0.5)

            Grafik.DrawEllipse(ZBRand, ZBRx, ZBRy, ZBRW, ZBRW)
            ZBRand.Dispose()
        End If

        If MinPkteAn Then

            s = 90

            ' Angles are in degrees, counterclockwise from 3 o'clock. Y is subtracted because
            ' screen Y grows downward. Steps of 6 go from 12 o'clock round to 12 again, and
            ' multiples of 30 are skipped and left to the hour ticks.
            Do While s <= 450

                If s Mod 30 <> 0 Then

                    XPos0 = UhrMPx + Math.Cos(s * Math.PI / 180) * (UhrRadius - MinStrichLaenge)
                    YPos0 = UhrMPy - Math.Sin(s * Math.PI / 180) * (UhrRadius - MinStrichLaenge)
                    XPos = UhrMPx + Math.Cos(s * Math.PI / 180) * UhrRadius
                    YPos = UhrMPy - Math.Sin(s * Math.PI / 180) * UhrRadius
                    StrichMin.Width = ZeigerSBreite / 2
                    Grafik.DrawLine(StrichMin, XPos0, YPos0, XPos, YPos)
                End If
                s = s + 6
            Loop


        End If
        'Stundenstriche
        If StdStricheAn Then
            s = 90
            Do While s <= 450
                XPos0 = UhrMPx + Math.Cos(s * Math.PI / 180) * (UhrRadius - StdStrichLaenge)
                YPos0 = UhrMPy - Math.Sin(s * Math.PI / 180) * (UhrRadius - StdStrichLaenge)
                XPos = UhrMPx + Math.Cos(s * Math.PI / 180) * UhrRadius
                YPos = UhrMPy - Math.Sin(s * Math.PI / 180) * UhrRadius

                Strich.Width = ZeigerMBreite / 2
                Grafik.DrawLine(Strich, XPos0, YPos0, XPos, YPos)
                s = s + 30
            Loop
        End If
        ' Hours 13 to 23 become 1 to 11. Hour 0 stays 0, which gives the same angle as 12.
        If Stunde > 12 Then Stunde = Stunde - 12
        'Ziffern
        Ziffer = 12
        If mitZahlen Then
            s = 90
            Do While s <= 420
                XPos = UhrMPx + Math.Cos(s * Math.PI / 180) * UhrRadius
                YPos = UhrMPy - Math.Sin(s * Math.PI / 180) * UhrRadius
                If Ziffer = 12 Then XPos = XPos - 7
                Grafik.DrawString(Str(Ziffer), Font1, Brushes.Red, XPos, YPos)
                Ziffer = Ziffer - 1
                s = s + 30
            Loop
            Font1.Dispose()
        End If
        'Zeiger kommen als letztes ins Bild
        Grafik.TranslateTransform(-UhrMPx, -UhrMPy)
        Grafik.RotateTransform(-90 + Stunde * 30 + Minute \ 2, MatrixOrder.Append)
        Grafik.TranslateTransform(UhrMPx, UhrMPy, MatrixOrder.Append)
        ZeigerS.Width = ZeigerHBreite
        Grafik.DrawLine(ZeigerS, UhrMPx, UhrMPy, UhrMPx + hLang, UhrMPy)

        'Minutenzeiger
        Grafik.ResetTransform()
        Grafik.TranslateTransform(-UhrMPx, -UhrMPy)
        ' Six degrees per minute plus one per ten seconds; 20 min 45 s gives -90 + 120 + 4 = 34.
        Grafik.RotateTransform((-90 + Minute * 6 + Sekunde \ 10), MatrixOrder.Append)
        Grafik.TranslateTransform(UhrMPx, UhrMPy, MatrixOrder.Append)
        ZeigerM.Width = ZeigerMBreite
        Grafik.DrawLine(ZeigerM, UhrMPx, UhrMPy, UhrMPx + mLang, UhrMPy)
        ZeigerM.Dispose()

        Grafik.ResetTransform()

        'Sekundenzeiger
        If SekZeigerAn Then
            Grafik.TranslateTransform(-UhrMPx, -UhrMPy)
            ' Six degrees per second, with no fractional part.
            Grafik.RotateTransform(-90 + Sekunde * 6, MatrixOrder.Append)
            Grafik.TranslateTransform(UhrMPx, UhrMPy, MatrixOrder.Append)
            ZeigerH.Width = ZeigerSBreite
            Grafik.DrawLine(ZeigerH, UhrMPx, UhrMPy, UhrMPx + sLang, UhrMPy)
            ZeigerH.Dispose()
        End If
        ' The old image is released before being replaced, so bitmaps from earlier ticks do not
        ' pile up.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Bild
        Grafik.Dispose()
        Font1.Dispose()
        ZeigerS.Dispose()
        ZeigerH.Dispose()
        Strich.Dispose()
        StrichMin.Dispose()

    End Sub

    Private Sub Uhr_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Drawing starts when the form is first activated.
        Timer1.Enabled = True
    End Sub

    Private Sub Uhr_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops ticks so no drawing happens while the form closes.
        Timer1.Enabled = False
    End Sub

    Private Sub Uhr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Any error jumps to L0, which reports nonzero errors and resumes at the next statement,
        ' so positioning goes on.
        On Error GoTo L0

        SchirmErmitteln()
        ' The offset is kept within 0 and screen size minus one radius, so at least half of the
        ' 2-radius-wide form stays on screen; with width 1920 and radius 100 the left offset is at
        ' most 1820.
        If UhrPosLinks > UhrSchirmBreite - UhrRadius Then
            UhrPosLinks = UhrSchirmBreite - UhrRadius
        End If
        If UhrPosLinks < 0 Then
            UhrPosLinks = 0
        End If
        If UhrPosOben > UhrSchirmHoehe - UhrRadius Then
            UhrPosOben = UhrSchirmHoehe - UhrRadius
        End If
        If UhrPosOben < 0 Then
            UhrPosOben = 0
        End If
        ' Initial size only; the first tick resizes the form to fit the picture box.
        Me.Width = UhrRadius * 2
        Me.Height = UhrRadius * 2

        ' Stored positions are relative to UhrSchirmLinks and UhrSchirmOben.
        Me.Left = UhrSchirmLinks + UhrPosLinks
        Me.Top = UhrSchirmOben + UhrPosOben
Exit Sub

L0:
Select Case Err.Number

Case 0


Case Else

        sw_MsgBox("Fehler Nummer " & Err.Number & ": " & Err.Description, "Fehler", vbOKOnly, 1)

End Select
Resume Next
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        MXDiff = MousePosition.X - Me.Left
        MYDiff = MousePosition.Y - Me.Top
        LetzterPosBtn = 1
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' Only a left-button drag moves the form.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Top = MousePosition.Y - MYDiff
            Me.Left = MousePosition.X - MXDiff
            LetzterPosBtn = 1
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Converts back to a screen-relative offset, the reverse of Load, so the next load can
        ' clamp and restore it.
        UhrPosLinks = Me.Left - UhrSchirmLinks
        UhrPosOben = Me.Top - UhrSchirmOben
    End Sub

End Class
