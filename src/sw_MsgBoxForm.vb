''' <summary>
''' A message box form that adds a drop shadow to its window class, can be dragged by its title
''' label or title area, and writes the number of whichever of its three buttons is clicked to
''' sw_MsgBox_GeklickterButton before closing and disposing itself.
''' </summary>
Public Class sw_MsgBoxForm
#Region "Drop-Schatten"
    Private Const CS_DROPSHADOW = &H20000
#End Region

    Private Sub sw_MsgBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

#Region "Drop-Schatten"
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim CParams As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' OR-ing the bit keeps every class style the base form already set.
            CParams.ClassStyle = CParams.ClassStyle Or CS_DROPSHADOW
            Return CParams
        End Get
    End Property
#End Region

#Region "Fenster verschieben"
    ''' <summary>
    ''' Cursor offset from the form's top-left corner, captured on mouse down.
    ''' </summary>
    Private MXDiff, MYDiff As Integer
    Private Sub des_Titel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl_Titel.MouseDown, des_Titel.MouseDown
        ' Example: cursor at screen X 500 with Left 420 gives 80, so the drag keeps that grip
        ' point.
        Me.MXDiff = MousePosition.X - Me.Left
        Me.MYDiff = MousePosition.Y - Me.Top
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub des_Titel_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl_Titel.MouseMove, des_Titel.MouseMove
        ' Only a held left button moves the form.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Top = MousePosition.Y - Me.MYDiff
            Me.Left = MousePosition.X - Me.MXDiff
        End If
    End Sub
#End Region

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btn_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1.Click
        ' Each button stores its own number (1, 2 or 3) before closing.
        sw_MsgBox_GeklickterButton = 1
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub btn_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_2.Click
        sw_MsgBox_GeklickterButton = 2
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub btn_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_3.Click
        sw_MsgBox_GeklickterButton = 3
        Me.Close()
        Me.Dispose()
    End Sub
End Class
