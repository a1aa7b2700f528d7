' Stand-in for the third-party slider control gTrackBar (no registry serves it).
' Only the members that miraTra's designer files and code use: a plain working slider
' (track and thumb, mouse, arrow keys and PageUp/PageDown); the look properties are kept as plain values.
Imports System.Drawing.Drawing2D

Namespace gTrackBar
    Public Class gTrackBar
        Inherits Control

        Public Enum eBrushStyle
            Solid
            Gradient
        End Enum
        Public Enum eShape
            Rectangle
            BevelRectangle
            Circle
        End Enum
        Public Enum eTickType
            None
            TopLeft
            BottomRight
            Both
        End Enum
        Public Enum eValueBox
            None
            [Static]
            Above
        End Enum

        Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        Private mWert As Integer, mMin As Integer, mMax As Integer = 100, mRichtung As Orientation = Orientation.Horizontal
        Private MausGedrueckt As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            ChangeSmall = 1
            ChangeLarge = 10
            SliderColorLow = Color.Orange
            ColorUp = Color.Orange
            ColorUpBorder = Color.DarkOrange
        End Sub

        Public Property Value As Integer
            Get
                Return mWert
            End Get
            Set(ByVal Wert As Integer)
                Wert = Math.Max(mMin, Math.Min(mMax, Wert))
                If Wert <> mWert Then
                    mWert = Wert
                    Invalidate()
                    RaiseEvent ValueChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return mMin
            End Get
            Set(ByVal Wert As Integer)
                mMin = Wert
                If mMax < mMin Then mMax = mMin
                Value = mWert
                Invalidate()
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return mMax
            End Get
            Set(ByVal Wert As Integer)
                mMax = Wert
                If mMin > mMax Then mMin = mMax
                Value = mWert
                Invalidate()
            End Set
        End Property

        Public Property Orientation As Orientation
            Get
                Return mRichtung
            End Get
            Set(ByVal Wert As Orientation)
                mRichtung = Wert
                Invalidate()
            End Set
        End Property

        Public Property ChangeSmall As Integer
        Public Property ChangeLarge As Integer
        Public Property SliderFocalPt As PointF
        Public Property SliderHighlightPt As PointF
        Public Property SliderSize As Size = New Size(10, 10)
        Public Property SliderWidth As Integer = 2
        Public Property SliderColorLow As Color
        Public Property SliderColorHigh As Color
        Public Property SliderShape As eShape
        Public Property SliderCapStart As LineCap
        Public Property SliderCapEnd As LineCap
        Public Property ColorUp As Color
        Public Property ColorUpBorder As Color
        Public Property ColorUpHiLt As Color
        Public Property ColorDown As Color
        Public Property ColorDownBorder As Color
        Public Property ColorDownHiLt As Color
        Public Property ColorHover As Color
        Public Property ColorHoverBorder As Color
        Public Property ColorHoverHiLt As Color
        Public Property AButColorA As Color
        Public Property AButColorB As Color
        Public Property AButColorBorder As Color
        Public Property ArrowColorUp As Color
        Public Property ArrowColorDown As Color
        Public Property ArrowColorHover As Color
        Public Property BorderColor As Color
        Public Property BorderShow As Boolean
        Public Property BrushDirection As LinearGradientMode
        Public Property BrushStyle As eBrushStyle
        Public Property FloatValue As Boolean
        Public Property FloatValueFont As Font
        Public Property FloatValueFontColor As Color
        Public Property Label As String
        Public Property LabelAlighnment As StringAlignment
        Public Property LabelColor As Color
        Public Property LabelFont As Font
        Public Property LabelPadding As Padding
        Public Property LabelShow As Boolean
        Public Property ShowFocus As Boolean
        Public Property TickColor As Color
        Public Property TickInterval As Integer
        Public Property TickType As eTickType
        Public Property TickWidth As Integer
        Public Property UpDownAutoWidth As Boolean
        Public Property UpDownWidth As Integer
        Public Property ValueBox As eValueBox
        Public Property ValueBoxBackColor As Color
        Public Property ValueBoxBorder As Color
        Public Property ValueBoxFont As Font
        Public Property ValueBoxFontColor As Color
        Public Property ValueBoxShape As eShape
        Public Property ValueBoxSize As Size

        ' Länge der Schiene in Pixeln (ohne die halbe Schiebergröße an beiden Enden)
        Private ReadOnly Property SchienenLaenge As Integer
            Get
                If mRichtung = Orientation.Horizontal Then Return Math.Max(1, Width - SliderSize.Width)
                Return Math.Max(1, Height - SliderSize.Height)
            End Get
        End Property

        Private Function SchieberPosition() As Integer
            If mMax = mMin Then Return 0
            Dim Anteil As Double = (mWert - mMin) / (mMax - mMin)
            If mRichtung = Orientation.Vertical Then Anteil = 1 - Anteil
            Return CInt(Anteil * SchienenLaenge)
        End Function

        Private Sub WertAusPunkt(ByVal p As Point)
            Dim Pos As Double
            If mRichtung = Orientation.Horizontal Then
                Pos = (p.X - SliderSize.Width / 2) / SchienenLaenge
            Else
                Pos = 1 - (p.Y - SliderSize.Height / 2) / SchienenLaenge
            End If
            Pos = Math.Max(0, Math.Min(1, Pos))
            Value = mMin + CInt(Math.Round(Pos * (mMax - mMin)))
        End Sub

        ''' <summary>
        ''' Draws only a track and a thumb, either a rectangle or a circle. The tick marks, label
        ''' and value box that the third-party control draws from its Tick, Label and ValueBox
        ''' settings are never drawn in this stub.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim Pos As Integer = SchieberPosition()
            Dim Schiene As Rectangle, Schieber As Rectangle
            If mRichtung = Orientation.Horizontal Then
                Schiene = New Rectangle(SliderSize.Width \ 2, (Height - SliderWidth) \ 2, SchienenLaenge, Math.Max(1, SliderWidth))
                Schieber = New Rectangle(Pos, (Height - SliderSize.Height) \ 2, SliderSize.Width - 1, SliderSize.Height - 1)
            Else
                Schiene = New Rectangle((Width - SliderWidth) \ 2, SliderSize.Height \ 2, Math.Max(1, SliderWidth), SchienenLaenge)
                Schieber = New Rectangle((Width - SliderSize.Width) \ 2, Pos, SliderSize.Width - 1, SliderSize.Height - 1)
            End If
            Using Pinsel As New SolidBrush(If(SliderColorLow.A = 0, Color.Gray, SliderColorLow))
                e.Graphics.FillRectangle(Pinsel, Schiene)
            End Using
            Using Pinsel As New SolidBrush(If(ColorUp.A = 0, Color.Orange, ColorUp)), Stift As New Pen(If(ColorUpBorder.A = 0, Color.DarkOrange, ColorUpBorder))
                If SliderShape = eShape.Circle Then
                    e.Graphics.FillEllipse(Pinsel, Schieber)
                    e.Graphics.DrawEllipse(Stift, Schieber)
                Else
                    e.Graphics.FillRectangle(Pinsel, Schieber)
                    e.Graphics.DrawRectangle(Stift, Schieber)
                End If
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            ' Erst MouseDown melden, dann den Wert setzen: die Handler merken sich beim Drücken den Ausgangszustand
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then
                Focus()
                MausGedrueckt = True
                WertAusPunkt(e.Location)
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If MausGedrueckt Then WertAusPunkt(e.Location)
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MausGedrueckt = False
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Right, Keys.Up
                    Value = mWert + ChangeSmall
                Case Keys.Left, Keys.Down
                    Value = mWert - ChangeSmall
                Case Keys.PageUp
                    Value = mWert + ChangeLarge
                Case Keys.PageDown
                    Value = mWert - ChangeLarge
            End Select
            MyBase.OnKeyDown(e)
        End Sub
    End Class
End Namespace
