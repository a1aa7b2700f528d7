' Draws a countdown into a fresh bitmap shown in the picture box pb_cntdwn, either as a pie on a
' circle or as a shrinking bar in a rounded rectangle, and sizes the form to match. Each tick of
' tmr_cntdwn takes 0.1 off the shared remaining time and calls CntDwn_Anzeigen again. When the
' remaining time is exactly zero, CntDwn_Anzeigen stops the timer, may play a signal sound,
' switches the mode to "Runout" and resets a button image on the editor window. Mouse handlers let
' the user drag the window. The position is stored relative to the CntDwnSchirm origin on mouse
' up, focus loss and closing, and it is clamped on load.
Option Explicit On
Imports gTrackBar.CustomControls
Public Class CountDown

#Region "Klassendeklaration"
    Private CDFarbe As New SolidBrush(Color.DarkGreen)
    Private CDPen As New Pen(Color.DarkGreen)
    ''' <summary>
    ''' Cursor offset from the form's left and top edges, captured on mouse down, so that dragging
    ''' keeps the grabbed point under the cursor.
    ''' </summary>
    Private MXDiff As Integer
    Private MYDiff As Integer
#End Region

#Region "CntDwn_Anzeigen"

    ''' <summary>
    ''' Builds a closed rounded rectangle from four corner arcs; GraphicsPath joins consecutive arcs
    ''' with straight edges. Diameter is the size of each corner's arc box.
    ''' </summary>
    Friend Shared Function CreateRoundedRectPath(ByVal Rect As RectangleF, _
                                          ByVal Diameter As Integer) As Drawing2D.GraphicsPath
        Dim Path As New Drawing2D.GraphicsPath
        ' Shrinks the corners when the rectangle is too small for them, e.g. a 100x30 rectangle
        ' with Diameter 20 gives 30 < 40, so Diameter becomes 15; the floor of 1 keeps the arc
        ' boxes non-empty.
        If Math.Min(Rect.Height, Rect.Width) < Diameter * 2 Then
            Diameter = CInt(Math.Min(Rect.Height, Rect.Width) / 2)
        End If
        If Diameter <= 0 Then Diameter = 1

        With Path
            .StartFigure()

            ' GDI+ measures angles clockwise from the positive x axis, so the arcs run top-left
            ' (180), top-right (270), bottom-right (0), bottom-left (90), which traces the outline
            ' clockwise.
            .AddArc(New RectangleF(Rect.X, Rect.Y, Diameter, Diameter), 180, 90)
            .AddArc(New RectangleF(Rect.X + Rect.Width _
                    - Diameter, Rect.Y, Diameter, Diameter), 270, 90)
            .AddArc(New RectangleF(Rect.X + Rect.Width - Diameter, _
                    Rect.Y + Rect.Height - Diameter, _
                    Diameter, Diameter), 0, 90)
            .AddArc(New RectangleF(Rect.X, Rect.Y + Rect.Height - _
                                   Diameter, Diameter, Diameter), _
                                   90, 90)
            .CloseFigure()
        End With

        Return Path
    End Function

    ''' <summary>
    ''' Builds the filled part of the bar, with its left end always rounded and its right end chosen
    ''' by how close Rect.Width is to the full inner width CntDwn_Breite - 2*CntDwn_Stark. The cases
    ''' cover widths up to the full inner width; a negative or larger width leaves the path empty.
    ''' </summary>
    Friend Shared Function CreateRoundedZaehler(ByVal Rect As RectangleF, _
                                           ByVal Diameter As Integer) As Drawing2D.GraphicsPath
        Dim Path As New Drawing2D.GraphicsPath
        Dim DeltaZaehler As Single
        Dim Radius As Single = Diameter / 2
        Dim PhiGrad As Single

        'Fall 1a
        If Rect.Width > CntDwn_Breite - (CntDwn_Stark * 2) - (Diameter / 2) And _
        Rect.Width <= CntDwn_Breite - (CntDwn_Stark * 2) Then
            ' Let g be the gap between the full inner width and Rect.Width (0 to Radius). The
            ' right arc box sits at the full-width corner, and sweeping asin(1 - g/Radius) from
            ' 270 stops exactly at x = Rect.X + Rect.Width, e.g. Radius 10 with g 5 gives 30
            ' degrees, and g 0 gives a full 90-degree corner.
            PhiGrad = Math.Asin(1 - ((CntDwn_Breite - (CntDwn_Stark * 2) - Rect.Width) / Radius)) * 180 / Math.PI
            With Path
                .StartFigure()
                .AddArc(New RectangleF(Rect.X, Rect.Y, Diameter, Diameter), 180, 90)
                .AddArc(New RectangleF(Rect.X + (CntDwn_Breite - (CntDwn_Stark * 2)) - Diameter, _
                        Rect.Y, Diameter, Diameter), _
                        270, PhiGrad)

                ' Mirror of the top-right arc: it starts PhiGrad before the bottom point (90
                ' degrees) and ends there, so the right side is cut at the same x.
                .AddArc(New RectangleF(Rect.X + (CntDwn_Breite - (CntDwn_Stark * 2)) - Diameter, _
                        Rect.Y + Rect.Height - Diameter, _
                        Diameter, Diameter), 90 - PhiGrad, PhiGrad)
                .AddArc(New RectangleF(Rect.X, Rect.Bottom - Diameter, _
                                       Diameter, Diameter), _
                                       90, 90)
                .CloseFigure()
            End With
        End If

        'Fall 2
        If Rect.Width <= CntDwn_Breite - (CntDwn_Stark * 2) - (Diameter / 2) And _
         Rect.Width > Diameter / 2 Then
            DeltaZaehler = (1 - (Rect.Width / 2 / Radius)) * Diameter
            With Path
                .StartFigure()
                .AddArc(New RectangleF(Rect.X, Rect.Y, _
                                       Diameter, Diameter), 180, 90)
                ' The x coordinate is Rect.Width + CntDwn_Stark rather than Rect.X + Rect.Width,
                ' so the vertical edge lands on the bar's end only when Rect.X equals
                ' CntDwn_Stark, as CntDwn_Anzeigen passes it.
                .AddLine(Rect.Width + CntDwn_Stark, Rect.Y, Rect.Width + CntDwn_Stark, Rect.Y + Rect.Height)

                .AddArc(New RectangleF(Rect.X, Rect.Y + Rect.Height - Diameter, _
                                       Diameter, Diameter), 90, 90)
                .CloseFigure()
            End With
        End If

        'Fall 3
        If (Rect.Width > 0) And (Rect.Width <= (Diameter / 2)) Then
            ' Only the left arcs fit; sweeping acos(1 - w/Radius) from 180 ends at x = Rect.X + w,
            ' e.g. Radius 10 with width 5 gives 60 degrees, and the top and bottom slivers are
            ' joined by straight lines.
            PhiGrad = Math.Acos(1 - (Rect.Width / Radius)) * 180 / Math.PI
            With Path
                .StartFigure()
                .AddArc(New RectangleF(Rect.X, Rect.Y, Diameter, Diameter), 180, PhiGrad)
                .AddArc(New RectangleF(Rect.X, Rect.Y + Rect.Height - Diameter, Diameter, Diameter), _
                        180 - PhiGrad, PhiGrad)
                .CloseFigure()
            End With
        End If

        'Fall 4
        If Rect.Width = 0 Then
            With Path
                .StartFigure()
                .CloseFigure()
            End With
        End If

        Return Path
    End Function

    ''' <summary>
    ''' Variant of the bar shape that makes a full rounded rectangle once the width reaches Diameter
    ''' and otherwise overlaps two pairs of partial arcs.
    ''' </summary>
    Friend Shared Function CreateRoundedZaehler_alt(ByVal Rect As RectangleF, _
                                           ByVal Diameter As Integer) As Drawing2D.GraphicsPath
        Dim Path As New Drawing2D.GraphicsPath
        Dim DeltaZaehler As Single
        Dim Radius As Single
        Dim PhiGrad As Single

        'Fall 1
        If Rect.Width >= Diameter Then
            With Path
                .StartFigure()

                .AddArc(New RectangleF(Rect.X, Rect.Y, Diameter, _
                        Diameter), 180, 90)
                .AddArc(New RectangleF(Rect.X + Rect.Width - _
                        Diameter, Rect.Y, Diameter, Diameter), _
                        270, 90)
                .AddArc(New RectangleF(Rect.X + Rect.Width - Diameter, _
                        Rect.Y + Rect.Height - Diameter, _
                        Diameter, Diameter), 0, 90)
                .AddArc(New RectangleF(Rect.X, Rect.Y + Rect.Height - _
                        Diameter, Diameter, Diameter), _
                        90, 90)
                .CloseFigure()
            End With
        End If

        'Fall 2
        If Rect.Width < Diameter Then
            ' With half the width as depth, e.g. Diameter 20 and width 10: PhiGrad is acos(1 -
            ' 5/10) = 60 degrees, and the right-hand arc pair is shifted left by (1 - 0.5) * 20 =
            ' 10 so that both pairs meet.
            DeltaZaehler = Rect.Width / 2
            Radius = Diameter / 2
            PhiGrad = Math.Acos(1 - (DeltaZaehler / Radius)) * 180 / Math.PI
            DeltaZaehler = (1 - (DeltaZaehler / Radius)) * Diameter
            With Path
                .StartFigure()
                .AddArc(New RectangleF(Rect.X, Rect.Y, Diameter, _
                        Diameter), 180, PhiGrad)
                .AddArc(New RectangleF(Rect.X - DeltaZaehler, Rect.Y, _
                        Diameter, Diameter), 360 - PhiGrad, PhiGrad)
                .AddArc(New RectangleF(Rect.X - DeltaZaehler, Rect.Y _
                    + Rect.Height - Diameter, Diameter, Diameter), 0, _
                    PhiGrad)
                .AddArc(New RectangleF(Rect.X, Rect.Y + Rect.Height - _
                        Diameter, Diameter, Diameter), 180 - PhiGrad, _
                        PhiGrad)
                .CloseFigure()
            End With
        End If

        'Fall 3
        If Rect.Width = 0 Then
            With Path
                .StartFigure()
                .CloseFigure()
            End With
        End If

        Return Path
    End Function

    ''' <summary>
    ''' Brightens or darkens a color by adding Spread to each RGB channel and clamping the result to
    ''' 0..255, e.g. (240,10,100) with +33 gives (255,43,133). The three-argument FromArgb returns
    ''' an opaque color.
    ''' </summary>
    Private Function FarbeAEndern(ByVal qFarbe As Color, ByVal Spread As Integer) As Color
        Dim TempRot As Integer = qFarbe.R + Spread
        Dim TempGruen As Integer = qFarbe.G + Spread
        Dim TempBlau As Integer = qFarbe.B + Spread

        If TempRot > 255 Then TempRot = 255
        If TempGruen > 255 Then TempGruen = 255
        If TempBlau > 255 Then TempBlau = 255

        If TempRot < 0 Then TempRot = 0
        If TempGruen < 0 Then TempGruen = 0
        If TempBlau < 0 Then TempBlau = 0

        Return Color.FromArgb(TempRot, TempGruen, TempBlau)
    End Function

    Public Sub CntDwn_Anzeigen()

        ' Nothing is drawn while the countdown settings are loading.
        If Not LaedtCntDwnEinstellungen Then

            Dim HgBrush As New SolidBrush(CntDwn_Hg)
            Dim VgBrush As New SolidBrush(CntDwn_Vg)
            Dim RahmenStift As New Pen(CntDwn_Rahmen)
            ' Das Bild hat gleich die Größe, die das Fenster unten je nach Form bekommt
            Dim Bmp As New Bitmap(If(CntDwn_Typ, CntDwn_Radius * 2, CntDwn_Breite) + 2, If(CntDwn_Typ, CntDwn_Radius * 2, CntDwn_Hoehe) + 2)
            Dim Grafik As Graphics = Graphics.FromImage(Bmp)
            Dim CntDwn_Win As Single
            Dim CntDwn_act As Single
            Dim CntDwn_Groesse As Integer
            Dim CntDwnZeit_Texthoehe As Single

            With Grafik
                .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                .TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                .PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
                .InterpolationMode = Drawing2D.InterpolationMode.HighQualityBilinear
                .CompositingQuality = Drawing2D.CompositingQuality.HighQuality
            End With

            ' The mode picks the pie angle and the bar fraction, e.g. CntDwn_Zeit 60 with 15
            ' remaining gives 90 degrees and 0.25. "Stop" and "Runout" show a full display, and
            ' "Aus" shows a fixed third.
            Select Case CntDwn_Modus
                Case "Play", "Pause"
                    ' Repeated 0.1 subtractions on a Single rarely hit zero exactly, so clamping
                    ' to 0 keeps the drawing non-negative and lets the end-of-time check below
                    ' match.
                    If CntDwn_RestZeit <= 0 Then CntDwn_RestZeit = 0
                    CntDwn_Win = (CntDwn_RestZeit / CntDwn_Zeit) * 360
                    CntDwn_act = CntDwn_RestZeit / CntDwn_Zeit
                Case "Stop", "Runout"
                    CntDwn_Win = 360
                    CntDwn_act = 1
                Case "Aus"
                    CntDwn_Win = 120
                    CntDwn_act = 0.33
            End Select

            ' CntDwn_Typ True selects the circular form; otherwise the rounded-rectangle bar is
            ' drawn.
            If CntDwn_Typ Then ' Kreis
                Me.Width = CntDwn_Radius * 2 + 2
                Me.Height = CntDwn_Radius * 2 + 2
                Me.Opacity = CntDwn_Opacity / 100
                pb_cntdwn.Top = 1
                pb_cntdwn.Left = 1
                pb_cntdwn.Width = CntDwn_Radius * 2
                pb_cntdwn.Height = CntDwn_Radius * 2
                Dim RectPic As New Rectangle(0, 0, pb_cntdwn.Width, pb_cntdwn.Height)
                With Grafik
                    Dim Farbe1, Farbe2 As Color
                    Dim Verlauf_Vg, Verlauf_Hg, Verlauf_Zaehler As Drawing2D.LinearGradientBrush

                    'Rahmen
                    If CntDwn_RahmenAn Then
                        Farbe1 = FarbeAEndern(RahmenStift.Color, -33)
                        Farbe2 = FarbeAEndern(RahmenStift.Color, 33)
                        ' At angle 90 the gradient runs from Farbe1 at the top to Farbe2 at the
                        ' bottom. The border goes dark to light, while background and foreground
                        ' go light to dark, giving a raised-in-a-frame look.
                        Verlauf_Zaehler = New Drawing2D.LinearGradientBrush(RectPic, Farbe1, Farbe2, 90, True)
                        .FillEllipse(Verlauf_Zaehler, 0, 0, pb_cntdwn.Width, pb_cntdwn.Height)
                    End If

                    'Hg
                    Farbe1 = FarbeAEndern(HgBrush.Color, 33)
                    Farbe2 = FarbeAEndern(HgBrush.Color, -33)
                    Verlauf_Hg = New Drawing2D.LinearGradientBrush(RectPic, Farbe1, Farbe2, 90, True)
                    ' Insetting by CntDwn_Stark on every side leaves a ring of border colour of
                    ' that width.
                    .FillEllipse(Verlauf_Hg, CntDwn_Stark, CntDwn_Stark, pb_cntdwn.Width - CntDwn_Stark * 2, _
                        pb_cntdwn.Height - CntDwn_Stark * 2)

                    'Vg
                    Farbe1 = FarbeAEndern(VgBrush.Color, 33)
                    Farbe2 = FarbeAEndern(VgBrush.Color, -33)
                    Verlauf_Vg = New Drawing2D.LinearGradientBrush(RectPic, Farbe1, Farbe2, 90, True)

                    ' The pie starts at the top (270) and sweeps CntDwn_Win degrees clockwise, so
                    ' it shrinks counterclockwise as time runs down.
                    .FillPie(Verlauf_Vg, CntDwn_Stark, CntDwn_Stark, pb_cntdwn.Width - CntDwn_Stark * 2, _
                       pb_cntdwn.Height - CntDwn_Stark * 2, 270, CntDwn_Win)
                End With
                ' The time text is one fifth of the circle's diameter, and a zero extra offset
                ' keeps it vertically centred.
                CntDwn_Groesse = pb_cntdwn.Width / 5
                CntDwnZeit_Texthoehe = 0
            Else 'Rechteck
                Me.Width = CntDwn_Breite + 2
                Me.Height = CntDwn_Hoehe + 2
                Me.Opacity = CntDwn_Opacity / 100
                pb_cntdwn.Top = 1
                pb_cntdwn.Left = 1
                pb_cntdwn.Width = CntDwn_Breite + 1
                pb_cntdwn.Height = CntDwn_Hoehe + 1
                ' Used as the arc-box diameter passed to both path helpers.
                Dim Radius As Integer = 20
                Dim RectPic As New Rectangle(0, 0, pb_cntdwn.Width, pb_cntdwn.Height)
                Dim Rahmen As New RectangleF
                Dim Flaeche_Vg As New RectangleF
                With Grafik

                    'Rahmen
                    Dim Farbe1, Farbe2 As Color
                    Dim Verlauf_Vg, Verlauf_Hg, Verlauf_Zaehler As Drawing2D.LinearGradientBrush

                    Rahmen.X = 0
                    Rahmen.Y = 0
                    Rahmen.Width = CntDwn_Breite
                    Rahmen.Height = CntDwn_Hoehe

                    Farbe1 = FarbeAEndern(RahmenStift.Color, -33)
                    Farbe2 = FarbeAEndern(RahmenStift.Color, 33)
                    Verlauf_Zaehler = New Drawing2D.LinearGradientBrush(RectPic, Farbe1, Farbe2, 90, True)
                    ' The gradient is built in any case, but the border is filled only when
                    ' CntDwn_RahmenAn is set.
                    If CntDwn_RahmenAn Then .FillPath(Verlauf_Zaehler, CreateRoundedRectPath(Rahmen, Radius))

                    'Hg
                    Dim Flaeche_Hg As New RectangleF

                    Flaeche_Hg.X = CntDwn_Stark
                    Flaeche_Hg.Y = CntDwn_Stark
                    Flaeche_Hg.Width = CntDwn_Breite - (CntDwn_Stark * 2)
                    Flaeche_Hg.Height = CntDwn_Hoehe - (CntDwn_Stark * 2)

                    Farbe1 = FarbeAEndern(HgBrush.Color, 33)
                    Farbe2 = FarbeAEndern(HgBrush.Color, -33)

                    Verlauf_Hg = New Drawing2D.LinearGradientBrush(RectPic, Farbe1, Farbe2, 90, True)
                    .FillPath(Verlauf_Hg, CreateRoundedRectPath(Flaeche_Hg, Radius))

                    'Vg - Zähler voll
                    Flaeche_Vg.X = CntDwn_Stark
                    Flaeche_Vg.Y = CntDwn_Stark
                    ' The bar width scales with the remaining fraction, e.g. an inner width of 200
                    ' at 0.25 gives 50.
                    Flaeche_Vg.Width = (CntDwn_Breite - (CntDwn_Stark * 2)) * CntDwn_act
                    Flaeche_Vg.Height = CntDwn_Hoehe - (CntDwn_Stark * 2)

                    Farbe1 = FarbeAEndern(VgBrush.Color, 33)
                    Farbe2 = FarbeAEndern(VgBrush.Color, -33)

                    Verlauf_Vg = New Drawing2D.LinearGradientBrush(RectPic, Farbe1, Farbe2, 90, True)
                    .FillPath(Verlauf_Vg, CreateRoundedZaehler(Flaeche_Vg, Radius))
                End With
                ' Text height is 90% of the inner height, kept at least 1 because Font needs a
                ' positive size.
                CntDwn_Groesse = Flaeche_Vg.Height * 0.9
                If CntDwn_Groesse <= 0 Then CntDwn_Groesse = 1
                ' Shifts the text 20/8 = 2.5 pixels down from centre.
                CntDwnZeit_Texthoehe = Radius / 8
            End If

            If CntDwn_ZeitAnzAn Then
                ' Sekunden is a Single remainder rounded into a Short, so 119.6 seconds gives
                ' Minuten 1 and Sekunden 60. The check below turns this into 02:00.
                Dim Minuten As Short = Int(CntDwn_RestZeit / 60)
                Dim Sekunden As Short = CntDwn_RestZeit Mod 60
                If Sekunden = 60 Then
                    Sekunden = 0
                    Minuten += 1
                End If
                Dim rText As String = Format(Minuten, "00") & ":" & Format(Sekunden, "00")
                Dim CntDwnZeit_Font As New Font("Trebuchet MS", CntDwn_Groesse, FontStyle.Regular)
                Dim CntDwnZeit_Col As New SolidBrush(CntDwn_FarbeZeit)
                Dim LposZeit As Short
                Dim OPosZeit As Short

                ' The label gets the font and text so that its auto-sized Width and Height can
                ' centre the string drawn into the bitmap.
                With Me.lbl_Zeit
                    .Font = CntDwnZeit_Font
                    .Text = rText
                    .AutoSize = True
                    LposZeit = CShort((Me.Width / 2) - (.Width / 2))
                    OPosZeit = CShort((Me.Height / 2) - (.Height / 2) + CntDwnZeit_Texthoehe)
                End With

                Grafik.DrawString(rText, CntDwnZeit_Font, CntDwnZeit_Col, LposZeit, OPosZeit)
            End If

            ' The previous bitmap is disposed before being replaced, so each redraw does not leave
            ' a GDI image behind.
            If pb_cntdwn.Image IsNot Nothing Then pb_cntdwn.Image.Dispose()
            pb_cntdwn.Image = Bmp
            Grafik.Dispose()
            HgBrush.Dispose()
            VgBrush.Dispose()
            RahmenStift.Dispose()

            ' Zeit abgelaufen
            If CntDwn_RestZeit = 0 Then
                Me.tmr_cntdwn.Enabled = False
                If CntDwn_TonAmEnde And CntDwn_Modus = "Play" Then
                    ' Any sound under the same alias is stopped before the signal file, built from
                    ' folder and file name, is played.
                    MP3_Stop("MyAlias")
                    MP3_Play(CntDwn_SignalDateiPfad & "\" & CntDwn_SignalDatei, "MyAlias")
                End If

                If CntDwn_Modus <> "Aus" Then CntDwn_Modus = "Runout"

                EditorFenster.btn_cntdwnplaypause.Image = My.Resources.ico_CtDn_start
            End If
        End If
    End Sub

#End Region

    Private Sub tmr_cntdwn_Tick(ByVal sender As System.Object, ByVal e As EventArgs) Handles tmr_cntdwn.Tick
        ' Time falls by 0.1 per tick regardless of the timer interval, and every tick redraws the
        ' display.
        CntDwn_RestZeit -= 0.1
        CntDwn_Anzeigen()
    End Sub

    Private Sub CountDown_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The position is saved relative to the CntDwnSchirm origin so that the window reopens at
        ' the same place.
        CntDwn_PosLinks = CShort(Me.Left) - CntDwnSchirmLinks
        CntDwn_PosOben = CShort(Me.Top) - CntDwnSchirmOben
    End Sub

    Private Sub CountDown_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Runs before the clamping below, which reads the CntDwnSchirm values.
        SchirmErmitteln()
        ' Keeps at least CntDwn_Radius pixels of the window on screen, e.g. width 1920, radius 50
        ' and a saved left of 1900 give 1870, while negative values become 0.
        If CntDwn_PosLinks > (CntDwnSchirmBreite - CntDwn_Radius) Then CntDwn_PosLinks = CShort(CntDwnSchirmBreite - CntDwn_Radius)
        If CntDwn_PosLinks < 0 Then CntDwn_PosLinks = 0
        If CntDwn_PosOben > (CntDwnSchirmHoehe - CntDwn_Radius) Then CntDwn_PosOben = CShort(CntDwnSchirmHoehe - CntDwn_Radius)
        If CntDwn_PosOben < 0 Then CntDwn_PosOben = 0
        ' The initial size comes from the radius; CntDwn_Anzeigen then resizes the form for the
        ' chosen shape.
        Me.Width = CntDwn_Radius * 2
        Me.Height = CntDwn_Radius * 2
        Me.Left = CntDwn_PosLinks + CntDwnSchirmLinks
        Me.Top = CntDwn_PosOben + CntDwnSchirmOben
        Me.Opacity = CntDwn_Opacity / 100

        CntDwn_Anzeigen()


    End Sub

    Private Sub pb_cntdwn_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_cntdwn.MouseDown
        MXDiff = Control.MousePosition.X - Me.Left
        MYDiff = Control.MousePosition.Y - Me.Top
        CntDwn_LetzterPosBtn = 1
    End Sub

    Private Sub pb_cntdwn_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_cntdwn.MouseMove
        ' The window only moves while the left button is held. Because the offsets from mouse down
        ' are used, the grab point stays under the cursor.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Me.Top = Control.MousePosition.Y - MYDiff
        Me.Left = Control.MousePosition.X - MXDiff
        CntDwn_LetzterPosBtn = 1
    End Sub

    Private Sub pb_cntdwn_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_cntdwn.MouseUp
        ' Saves the dragged position and clears CntDwn_PresetGespeichert, marking the preset as
        ' changed.
        CntDwn_PosLinks = CShort(Me.Left - CntDwnSchirmLinks)
        CntDwn_PosOben = CShort(Me.Top - CntDwnSchirmOben)
        CntDwn_PresetGespeichert = False
    End Sub

    Private Sub CountDown_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LostFocus
        ' Same position save as on closing, but without touching the preset flag.
        CntDwn_PosLinks = Me.Left - CntDwnSchirmLinks
        CntDwn_PosOben = Me.Top - CntDwnSchirmOben
    End Sub

End Class
