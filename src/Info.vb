Public Class Info
    Private Sub btn_InfoOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_InfoOk.Click
        ' Stopping the timer first halts the scrolling before the form closes.
        Me.tmr_InfoTxt.Enabled = False
        Me.Close()
        EditorFenster.Focus()
    End Sub
    Private Sub Info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lbl_Copyright.Text = My.Application.Info.Copyright
        ' The designer text serves as the format string, so any {0} and {1} placeholders receive
        ' the major and minor version numbers.
        Me.lbl_Version.Text = String.Format(Me.lbl_Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        ' Runs after the text is set, so the label's current width puts its right edge on Label5's
        ' right edge.
        Me.lbl_Version.Left = (Me.Label5.Left + Me.Label5.Width) - Me.lbl_Version.Width
        ' Same start position that the tick handler resets to.
        Me.InfoTxt.Top = 90
        Me.InfoTxt.Text = _
        "Salve," & ControlChars.Cr & _
        ControlChars.Cr & _
        "schön, dass Sie iPelveza·I nutzen - das freut mich." & ControlChars.Cr & _
        ControlChars.Cr & _
        "Falls Sie Verbesserungs- vorschläge oder " & _
        "vielleicht noch einen kleinen Programmfehler " & _
        "entdeckt haben, würde ich " & _
        "mich über eine kurze Nachricht sehr freuen." & ControlChars.Cr & _
        ControlChars.Cr & _
        "Mailen Sie mir einfach an " & _
        "max@muster.example oder besuchen Sie meine " & _
        "Homepage." & ControlChars.Cr & _
        ControlChars.Cr & _
        "Weiterhin viel Freude mit dem Progrämmli wünscht" & ControlChars.Cr & _
        ControlChars.Cr & _
        "Max Muster" & ControlChars.Cr & _
        ControlChars.Cr & _
        ControlChars.Cr & _
        ControlChars.Cr & _
        ControlChars.Cr & _
        ControlChars.Cr & _
        ControlChars.Cr
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("http://www.muster.example/miraTra")
        Me.Focus()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("mailto:max@muster.example")
    End Sub
    Private Sub Rahmen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub tmr_InfoTxt_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_InfoTxt.Tick
        ' The first tick uses the designer interval; every later tick comes 100 ms apart.
        tmr_InfoTxt.Interval = 100
        InfoTxt.Top -= 1
        ' Top only ever drops by 1, so the equality test is reached exactly: from 90 that takes
        ' 390 ticks, about 39 seconds.
        If InfoTxt.Top = -300 Then
            InfoTxt.Top = 90
        End If
    End Sub
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub
End Class
