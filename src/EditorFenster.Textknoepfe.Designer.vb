Partial Class EditorFenster
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_akt As System.Windows.Forms.Button
    Friend WithEvents btn_zeigen As System.Windows.Forms.Button

    Private btn_PreSet(8) As System.Windows.Forms.Button
    Private Stift As New System.Drawing.Pen(System.Drawing.Color.Black, 1)

    Public Sub New()
        InitializeComponent()
    End Sub
    Friend WithEvents btn_SchriftGroesser As System.Windows.Forms.Button
    Friend WithEvents btn_SchriftKleiner As System.Windows.Forms.Button
    Friend WithEvents btn_links As System.Windows.Forms.Button
    Friend WithEvents btn_zentriert As System.Windows.Forms.Button
    Friend WithEvents btn_rechts As System.Windows.Forms.Button
    Friend WithEvents btn_rand As System.Windows.Forms.Button
    Friend WithEvents RichEditText As System.Windows.Forms.RichTextBox


    Friend WithEvents btn_bgcol5 As System.Windows.Forms.Button

    Friend WithEvents btn_bgcol4 As System.Windows.Forms.Button

    Friend WithEvents btn_bgcol3 As System.Windows.Forms.Button

    Friend WithEvents btn_bgcol2 As System.Windows.Forms.Button

    Friend WithEvents btn_bgcol1 As System.Windows.Forms.Button

    Friend WithEvents PaddingBox As System.Windows.Forms.PictureBox

    Friend WithEvents btn_bgcol7 As System.Windows.Forms.Button


    Friend WithEvents btn_bgcol6 As System.Windows.Forms.Button


    Friend WithEvents btn_bgcol8 As System.Windows.Forms.Button


    Friend WithEvents btn_bgcol9 As System.Windows.Forms.Button


    Friend WithEvents btn_bgcol10 As System.Windows.Forms.Button


    Friend WithEvents btn_txtcol10 As System.Windows.Forms.Button


    Friend WithEvents btn_txtcol9 As System.Windows.Forms.Button

    Friend WithEvents btn_txtcol8 As System.Windows.Forms.Button

    Friend WithEvents btn_txtcol6 As System.Windows.Forms.Button

    Friend WithEvents btn_txtcol7 As System.Windows.Forms.Button

    Friend WithEvents btn_txtcol1 As System.Windows.Forms.Button

    Friend WithEvents btn_txtcol2 As System.Windows.Forms.Button

    Friend WithEvents btn_txtcol5 As System.Windows.Forms.Button

    Friend WithEvents btn_txtcol4 As System.Windows.Forms.Button

    Friend WithEvents btn_txtcol3 As System.Windows.Forms.Button


    Friend WithEvents btn_EinzugMehr As System.Windows.Forms.Button

    Friend WithEvents btn_EinzugWeniger As System.Windows.Forms.Button

End Class
