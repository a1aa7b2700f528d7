Partial Class EditorFenster
    Inherits System.Windows.Forms.Form

    Friend WithEvents ContextMenuNotify As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UhrAnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComputerSperrenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SekundenzeigerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UhrAnpassenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miraTraAnzeigenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_help As System.Windows.Forms.Button
    Friend WithEvents hp_iW1Hilfe As System.Windows.Forms.HelpProvider
    Friend WithEvents des_Navi As System.Windows.Forms.Button
    Friend WithEvents des_LinieUnten As System.Windows.Forms.Label
    Friend WithEvents des_RahmenRechts As System.Windows.Forms.Label
    Friend WithEvents des_RahmenLinks As System.Windows.Forms.Label
    Friend WithEvents des_RahmenUnten As System.Windows.Forms.Label
    Friend WithEvents des_RahmenOben As System.Windows.Forms.Label
    Friend WithEvents des_Fuss As System.Windows.Forms.Button
    Friend WithEvents des_Titel As System.Windows.Forms.Button
    Friend WithEvents des_LinieOben As System.Windows.Forms.Label
    Friend WithEvents BGBox As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Zoom As System.Windows.Forms.Label
    Friend WithEvents btn_ZoomReset As System.Windows.Forms.Button
    Friend WithEvents tmr_UpdateCheck As System.Windows.Forms.Timer
    Friend WithEvents pb_PoseZ As System.Windows.Forms.PictureBox
    Friend WithEvents btn_cntdwnopt As System.Windows.Forms.Button
    Friend WithEvents btn_cntdwnshow As System.Windows.Forms.Button
    Friend WithEvents btn_cntdwnplaypause As System.Windows.Forms.Button
    Friend WithEvents btn_cntdwnstop As System.Windows.Forms.Button
    Friend WithEvents txt_cntdwnTime As System.Windows.Forms.TextBox
    Friend WithEvents txt_mp3 As System.Windows.Forms.TextBox
    Friend WithEvents oft_OpenAudio As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btn_play As System.Windows.Forms.Button
    Friend WithEvents btn_pause As System.Windows.Forms.Button
    Friend WithEvents btn_stop As System.Windows.Forms.Button
    Friend WithEvents btn_mp3auf As System.Windows.Forms.Button
    Friend WithEvents btn_TonAmEnde As System.Windows.Forms.Button
    Friend WithEvents btn_CntDwn_ZeitAnAus As System.Windows.Forms.Button
    Friend WithEvents gTBar_eZettelTransparenz As gTrackBar.gTrackBar
    Friend WithEvents gTBar_Zom As gTrackBar.gTrackBar
    Friend WithEvents gTBar_Ed_CntDwnOpac As gTrackBar.gTrackBar
    Friend WithEvents lbl_TrnspCntDwn As System.Windows.Forms.Label
    Friend WithEvents gTBar_Volume As gTrackBar.gTrackBar
End Class
