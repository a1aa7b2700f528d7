Partial Class EditorFenster
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_fett As System.Windows.Forms.Button
    Friend WithEvents btn_kursiv As System.Windows.Forms.Button
    Friend WithEvents btn_unterstrichen As System.Windows.Forms.Button
    Friend WithEvents btn_durchgestrichen As System.Windows.Forms.Button
    Friend WithEvents btn_hilfe As System.Windows.Forms.Button
    Friend WithEvents btn_optionen As System.Windows.Forms.Button
    Friend WithEvents btn_info As System.Windows.Forms.Button
    Friend WithEvents btn_ende As System.Windows.Forms.Button
    Friend WithEvents btn_formatweg As System.Windows.Forms.Button
    Friend WithEvents Titel As System.Windows.Forms.Label
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonImageList As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuBg As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxt_FarbeAEndernBg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FarbDialogBg As System.Windows.Forms.ColorDialog
    Friend WithEvents ContextMenuTxt As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Ctxt_FarbeAEndernTxt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_zu As System.Windows.Forms.Button
    Friend WithEvents btn_min As System.Windows.Forms.Button
    Friend WithEvents combo_SchriftGroesse As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Schriften As System.Windows.Forms.ComboBox
    Friend WithEvents btn_bulleton As System.Windows.Forms.Button
    Friend WithEvents btn_Vordergrund As System.Windows.Forms.Button
    Friend WithEvents btn_sperren As System.Windows.Forms.Button
    Friend WithEvents btn_uhr As System.Windows.Forms.Button
    Friend WithEvents btn_zoomup As System.Windows.Forms.Button
    Friend WithEvents btn_zoomdown As System.Windows.Forms.Button
    Friend WithEvents btn_zoom1 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuPresets As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreSetToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents tmr_BackToPPT As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn_uhrjustieren As System.Windows.Forms.Button
    Friend WithEvents btn_Notify As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
End Class
