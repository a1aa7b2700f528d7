Partial Class EditorFenster
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditorFenster))
        Me.btn_akt = New System.Windows.Forms.Button()
        Me.btn_zeigen = New System.Windows.Forms.Button()
        Me.ButtonImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_SchriftGroesser = New System.Windows.Forms.Button()
        Me.btn_SchriftKleiner = New System.Windows.Forms.Button()
        Me.btn_links = New System.Windows.Forms.Button()
        Me.btn_zentriert = New System.Windows.Forms.Button()
        Me.btn_rechts = New System.Windows.Forms.Button()
        Me.btn_rand = New System.Windows.Forms.Button()
        Me.RichEditText = New System.Windows.Forms.RichTextBox()
        Me.btn_bgcol5 = New System.Windows.Forms.Button()
        Me.btn_bgcol4 = New System.Windows.Forms.Button()
        Me.btn_bgcol3 = New System.Windows.Forms.Button()
        Me.btn_bgcol2 = New System.Windows.Forms.Button()
        Me.btn_bgcol1 = New System.Windows.Forms.Button()
        Me.PaddingBox = New System.Windows.Forms.PictureBox()
        Me.btn_bgcol7 = New System.Windows.Forms.Button()
        Me.btn_bgcol6 = New System.Windows.Forms.Button()
        Me.btn_bgcol8 = New System.Windows.Forms.Button()
        Me.btn_bgcol9 = New System.Windows.Forms.Button()
        Me.btn_bgcol10 = New System.Windows.Forms.Button()
        Me.btn_txtcol10 = New System.Windows.Forms.Button()
        Me.btn_txtcol9 = New System.Windows.Forms.Button()
        Me.btn_txtcol8 = New System.Windows.Forms.Button()
        Me.btn_txtcol6 = New System.Windows.Forms.Button()
        Me.btn_txtcol7 = New System.Windows.Forms.Button()
        Me.btn_txtcol1 = New System.Windows.Forms.Button()
        Me.btn_txtcol2 = New System.Windows.Forms.Button()
        Me.btn_txtcol5 = New System.Windows.Forms.Button()
        Me.btn_txtcol4 = New System.Windows.Forms.Button()
        Me.btn_txtcol3 = New System.Windows.Forms.Button()
        Me.btn_EinzugMehr = New System.Windows.Forms.Button()
        Me.btn_EinzugWeniger = New System.Windows.Forms.Button()
        Me.btn_fett = New System.Windows.Forms.Button()
        Me.btn_kursiv = New System.Windows.Forms.Button()
        Me.btn_unterstrichen = New System.Windows.Forms.Button()
        Me.btn_durchgestrichen = New System.Windows.Forms.Button()
        Me.btn_hilfe = New System.Windows.Forms.Button()
        Me.btn_optionen = New System.Windows.Forms.Button()
        Me.btn_info = New System.Windows.Forms.Button()
        Me.btn_ende = New System.Windows.Forms.Button()
        Me.btn_formatweg = New System.Windows.Forms.Button()
        Me.Titel = New System.Windows.Forms.Label()
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_ZoomReset = New System.Windows.Forms.Button()
        Me.btn_cntdwnopt = New System.Windows.Forms.Button()
        Me.btn_cntdwnshow = New System.Windows.Forms.Button()
        Me.btn_cntdwnplaypause = New System.Windows.Forms.Button()
        Me.btn_cntdwnstop = New System.Windows.Forms.Button()
        Me.btn_play = New System.Windows.Forms.Button()
        Me.btn_stop = New System.Windows.Forms.Button()
        Me.btn_mp3auf = New System.Windows.Forms.Button()
        Me.btn_TonAmEnde = New System.Windows.Forms.Button()
        Me.btn_CntDwn_ZeitAnAus = New System.Windows.Forms.Button()
        Me.txt_cntdwnTime = New System.Windows.Forms.TextBox()
        Me.gTBar_Ed_CntDwnOpac = New gTrackBar.gTrackBar()
        Me.gTBar_Volume = New gTrackBar.gTrackBar()
        Me.gTBar_eZettelTransparenz = New gTrackBar.gTrackBar()
        Me.gTBar_Zom = New gTrackBar.gTrackBar()
        Me.ContextMenuBg = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxt_FarbeAEndernBg = New System.Windows.Forms.ToolStripMenuItem()
        Me.FarbDialogBg = New System.Windows.Forms.ColorDialog()
        Me.ContextMenuTxt = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Ctxt_FarbeAEndernTxt = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_zu = New System.Windows.Forms.Button()
        Me.btn_min = New System.Windows.Forms.Button()
        Me.combo_SchriftGroesse = New System.Windows.Forms.ComboBox()
        Me.combo_Schriften = New System.Windows.Forms.ComboBox()
        Me.btn_bulleton = New System.Windows.Forms.Button()
        Me.btn_Vordergrund = New System.Windows.Forms.Button()
        Me.btn_sperren = New System.Windows.Forms.Button()
        Me.btn_uhr = New System.Windows.Forms.Button()
        Me.btn_zoomup = New System.Windows.Forms.Button()
        Me.btn_zoomdown = New System.Windows.Forms.Button()
        Me.btn_zoom1 = New System.Windows.Forms.Button()
        Me.ContextMenuPresets = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreSetToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmr_BackToPPT = New System.Windows.Forms.Timer(Me.components)
        Me.btn_uhrjustieren = New System.Windows.Forms.Button()
        Me.btn_Notify = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuNotify = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miraTraAnzeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UhrAnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SekundenzeigerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UhrAnpassenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComputerSperrenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_help = New System.Windows.Forms.Button()
        Me.hp_iW1Hilfe = New System.Windows.Forms.HelpProvider()
        Me.lbl_Zoom = New System.Windows.Forms.Label()
        Me.btn_pause = New System.Windows.Forms.Button()
        Me.lbl_TrnspCntDwn = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_DisplaySwitch = New System.Windows.Forms.Button()
        Me.btn_ScreenRes = New System.Windows.Forms.Button()
        Me.des_Navi = New System.Windows.Forms.Button()
        Me.des_LinieUnten = New System.Windows.Forms.Label()
        Me.des_RahmenRechts = New System.Windows.Forms.Label()
        Me.des_RahmenLinks = New System.Windows.Forms.Label()
        Me.des_RahmenUnten = New System.Windows.Forms.Label()
        Me.des_RahmenOben = New System.Windows.Forms.Label()
        Me.des_Fuss = New System.Windows.Forms.Button()
        Me.des_Titel = New System.Windows.Forms.Button()
        Me.des_LinieOben = New System.Windows.Forms.Label()
        Me.BGBox = New System.Windows.Forms.PictureBox()
        Me.tmr_UpdateCheck = New System.Windows.Forms.Timer(Me.components)
        Me.pb_PoseZ = New System.Windows.Forms.PictureBox()
        Me.txt_mp3 = New System.Windows.Forms.TextBox()
        Me.oft_OpenAudio = New System.Windows.Forms.OpenFileDialog()
        Me.il_ZettelPos = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.PaddingBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuBg.SuspendLayout()
        Me.ContextMenuTxt.SuspendLayout()
        Me.ContextMenuPresets.SuspendLayout()
        Me.ContextMenuNotify.SuspendLayout()
        CType(Me.BGBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_PoseZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_akt
        '
        Me.btn_akt.BackColor = System.Drawing.Color.Transparent
        Me.btn_akt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_akt.Enabled = False
        Me.btn_akt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_akt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_akt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_akt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_akt, "html/Editor.html#Aktualisieren")
        Me.btn_akt.Image = My.Resources.Resources.eZettelAkt
        Me.btn_akt.Location = New System.Drawing.Point(305, 284)
        Me.btn_akt.Name = "btn_akt"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_akt, True)
        Me.btn_akt.Size = New System.Drawing.Size(26, 26)
        Me.btn_akt.TabIndex = 20
        Me.btn_akt.UseVisualStyleBackColor = False
        '
        'btn_zeigen
        '
        Me.btn_zeigen.BackColor = System.Drawing.Color.Transparent
        Me.btn_zeigen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_zeigen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_zeigen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_zeigen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_zeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_zeigen, "html/Editor.html#Anzeigen")
        Me.btn_zeigen.ImageKey = "eZettelEin.png"
        Me.btn_zeigen.ImageList = Me.ButtonImageList
        Me.btn_zeigen.Location = New System.Drawing.Point(330, 284)
        Me.btn_zeigen.Name = "btn_zeigen"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_zeigen, True)
        Me.btn_zeigen.Size = New System.Drawing.Size(26, 26)
        Me.btn_zeigen.TabIndex = 21
        Me.btn_zeigen.UseVisualStyleBackColor = False
        '
        'ButtonImageList
        '
        Me.ButtonImageList.ImageStream = CType(resources.GetObject("ButtonImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ButtonImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ButtonImageList.Images.SetKeyName(0, "eZettelAus.png")
        Me.ButtonImageList.Images.SetKeyName(1, "eZettelEin.png")
        Me.ButtonImageList.Images.SetKeyName(2, "ico_uhr.png")
        Me.ButtonImageList.Images.SetKeyName(3, "ico_uhr.png")
        '
        'btn_SchriftGroesser
        '
        Me.btn_SchriftGroesser.BackColor = System.Drawing.Color.Transparent
        Me.btn_SchriftGroesser.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_SchriftGroesser.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SchriftGroesser.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_SchriftGroesser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_SchriftGroesser, "html/Editor.html#Textformatierung")
        Me.btn_SchriftGroesser.Image = CType(resources.GetObject("btn_SchriftGroesser.Image"), System.Drawing.Image)
        Me.btn_SchriftGroesser.Location = New System.Drawing.Point(112, 256)
        Me.btn_SchriftGroesser.Name = "btn_SchriftGroesser"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_SchriftGroesser, True)
        Me.btn_SchriftGroesser.Size = New System.Drawing.Size(26, 26)
        Me.btn_SchriftGroesser.TabIndex = 5
        Me.btn_SchriftGroesser.UseVisualStyleBackColor = False
        '
        'btn_SchriftKleiner
        '
        Me.btn_SchriftKleiner.BackColor = System.Drawing.Color.Transparent
        Me.btn_SchriftKleiner.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_SchriftKleiner.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SchriftKleiner.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_SchriftKleiner.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_SchriftKleiner, "html/Editor.html#Textformatierung")
        Me.btn_SchriftKleiner.Image = My.Resources.Resources.ico_SchriftKleiner
        Me.btn_SchriftKleiner.Location = New System.Drawing.Point(137, 256)
        Me.btn_SchriftKleiner.Name = "btn_SchriftKleiner"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_SchriftKleiner, True)
        Me.btn_SchriftKleiner.Size = New System.Drawing.Size(26, 26)
        Me.btn_SchriftKleiner.TabIndex = 6
        Me.btn_SchriftKleiner.UseVisualStyleBackColor = False
        '
        'btn_links
        '
        Me.btn_links.BackColor = System.Drawing.Color.Transparent
        Me.btn_links.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_links.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_links.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_links.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_links, "html/Editor.html#Textformatierung")
        Me.btn_links.Image = CType(resources.GetObject("btn_links.Image"), System.Drawing.Image)
        Me.btn_links.Location = New System.Drawing.Point(6, 284)
        Me.btn_links.Name = "btn_links"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_links, True)
        Me.btn_links.Size = New System.Drawing.Size(26, 26)
        Me.btn_links.TabIndex = 9
        Me.btn_links.Tag = "links"
        Me.btn_links.UseVisualStyleBackColor = False
        '
        'btn_zentriert
        '
        Me.btn_zentriert.BackColor = System.Drawing.Color.Transparent
        Me.btn_zentriert.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_zentriert.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_zentriert.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_zentriert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_zentriert, "html/Editor.html#Textformatierung")
        Me.btn_zentriert.Image = CType(resources.GetObject("btn_zentriert.Image"), System.Drawing.Image)
        Me.btn_zentriert.Location = New System.Drawing.Point(31, 284)
        Me.btn_zentriert.Name = "btn_zentriert"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_zentriert, True)
        Me.btn_zentriert.Size = New System.Drawing.Size(26, 26)
        Me.btn_zentriert.TabIndex = 10
        Me.btn_zentriert.Tag = "zentriert"
        Me.btn_zentriert.UseVisualStyleBackColor = False
        '
        'btn_rechts
        '
        Me.btn_rechts.BackColor = System.Drawing.Color.Transparent
        Me.btn_rechts.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_rechts.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_rechts.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_rechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_rechts, "html/Editor.html#Textformatierung")
        Me.btn_rechts.Image = CType(resources.GetObject("btn_rechts.Image"), System.Drawing.Image)
        Me.btn_rechts.Location = New System.Drawing.Point(56, 284)
        Me.btn_rechts.Name = "btn_rechts"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_rechts, True)
        Me.btn_rechts.Size = New System.Drawing.Size(26, 26)
        Me.btn_rechts.TabIndex = 11
        Me.btn_rechts.Tag = "rechts"
        Me.btn_rechts.UseVisualStyleBackColor = False
        '
        'btn_rand
        '
        Me.btn_rand.BackColor = System.Drawing.Color.Transparent
        Me.btn_rand.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_rand.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_rand.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_rand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_rand, "html/Editor.html#Rand")
        Me.btn_rand.Image = CType(resources.GetObject("btn_rand.Image"), System.Drawing.Image)
        Me.btn_rand.Location = New System.Drawing.Point(192, 284)
        Me.btn_rand.Name = "btn_rand"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_rand, True)
        Me.btn_rand.Size = New System.Drawing.Size(26, 26)
        Me.btn_rand.TabIndex = 16
        Me.btn_rand.UseVisualStyleBackColor = False
        '
        'RichEditText
        '
        Me.RichEditText.AutoWordSelection = True
        Me.RichEditText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RichEditText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichEditText.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_iW1Hilfe.SetHelpString(Me.RichEditText, "html/Editor.html#Texteditor")
        Me.RichEditText.Location = New System.Drawing.Point(30, 67)
        Me.RichEditText.Name = "RichEditText"
        Me.RichEditText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.hp_iW1Hilfe.SetShowHelp(Me.RichEditText, True)
        Me.RichEditText.Size = New System.Drawing.Size(284, 180)
        Me.RichEditText.TabIndex = 0
        Me.RichEditText.Text = ""
        '
        'btn_bgcol5
        '
        Me.btn_bgcol5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_bgcol5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bgcol5, "html/Editor.html#Farbfelder")
        Me.btn_bgcol5.Location = New System.Drawing.Point(317, 138)
        Me.btn_bgcol5.Name = "btn_bgcol5"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bgcol5, True)
        Me.btn_bgcol5.Size = New System.Drawing.Size(20, 20)
        Me.btn_bgcol5.TabIndex = 32
        Me.btn_bgcol5.UseVisualStyleBackColor = False
        '
        'btn_bgcol4
        '
        Me.btn_bgcol4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_bgcol4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bgcol4, "html/Editor.html#Farbfelder")
        Me.btn_bgcol4.Location = New System.Drawing.Point(317, 119)
        Me.btn_bgcol4.Name = "btn_bgcol4"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bgcol4, True)
        Me.btn_bgcol4.Size = New System.Drawing.Size(20, 20)
        Me.btn_bgcol4.TabIndex = 30
        Me.btn_bgcol4.UseVisualStyleBackColor = False
        '
        'btn_bgcol3
        '
        Me.btn_bgcol3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_bgcol3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bgcol3, "html/Editor.html#Farbfelder")
        Me.btn_bgcol3.Location = New System.Drawing.Point(317, 100)
        Me.btn_bgcol3.Name = "btn_bgcol3"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bgcol3, True)
        Me.btn_bgcol3.Size = New System.Drawing.Size(20, 20)
        Me.btn_bgcol3.TabIndex = 28
        Me.btn_bgcol3.UseVisualStyleBackColor = False
        '
        'btn_bgcol2
        '
        Me.btn_bgcol2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_bgcol2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bgcol2, "html/Editor.html#Farbfelder")
        Me.btn_bgcol2.Location = New System.Drawing.Point(317, 81)
        Me.btn_bgcol2.Name = "btn_bgcol2"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bgcol2, True)
        Me.btn_bgcol2.Size = New System.Drawing.Size(20, 20)
        Me.btn_bgcol2.TabIndex = 26
        Me.btn_bgcol2.UseVisualStyleBackColor = False
        '
        'btn_bgcol1
        '
        Me.btn_bgcol1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_bgcol1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bgcol1, "html/Editor.html#Farbfelder")
        Me.btn_bgcol1.Location = New System.Drawing.Point(317, 62)
        Me.btn_bgcol1.Name = "btn_bgcol1"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bgcol1, True)
        Me.btn_bgcol1.Size = New System.Drawing.Size(20, 20)
        Me.btn_bgcol1.TabIndex = 24
        Me.btn_bgcol1.UseVisualStyleBackColor = False
        '
        'PaddingBox
        '
        Me.PaddingBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PaddingBox.Location = New System.Drawing.Point(26, 62)
        Me.PaddingBox.Name = "PaddingBox"
        Me.PaddingBox.Size = New System.Drawing.Size(292, 191)
        Me.PaddingBox.TabIndex = 25
        Me.PaddingBox.TabStop = False
        '
        'btn_bgcol7
        '
        Me.btn_bgcol7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_bgcol7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bgcol7, "html/Editor.html#Farbfelder")
        Me.btn_bgcol7.Location = New System.Drawing.Point(317, 176)
        Me.btn_bgcol7.Name = "btn_bgcol7"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bgcol7, True)
        Me.btn_bgcol7.Size = New System.Drawing.Size(20, 20)
        Me.btn_bgcol7.TabIndex = 36
        Me.btn_bgcol7.UseVisualStyleBackColor = False
        '
        'btn_bgcol6
        '
        Me.btn_bgcol6.BackColor = System.Drawing.Color.White
        Me.btn_bgcol6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bgcol6, "html/Editor.html#Farbfelder")
        Me.btn_bgcol6.Location = New System.Drawing.Point(317, 157)
        Me.btn_bgcol6.Name = "btn_bgcol6"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bgcol6, True)
        Me.btn_bgcol6.Size = New System.Drawing.Size(20, 20)
        Me.btn_bgcol6.TabIndex = 34
        Me.btn_bgcol6.UseVisualStyleBackColor = False
        '
        'btn_bgcol8
        '
        Me.btn_bgcol8.BackColor = System.Drawing.Color.Silver
        Me.btn_bgcol8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bgcol8, "html/Editor.html#Farbfelder")
        Me.btn_bgcol8.Location = New System.Drawing.Point(317, 195)
        Me.btn_bgcol8.Name = "btn_bgcol8"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bgcol8, True)
        Me.btn_bgcol8.Size = New System.Drawing.Size(20, 20)
        Me.btn_bgcol8.TabIndex = 38
        Me.btn_bgcol8.UseVisualStyleBackColor = False
        '
        'btn_bgcol9
        '
        Me.btn_bgcol9.BackColor = System.Drawing.Color.Gray
        Me.btn_bgcol9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bgcol9, "html/Editor.html#Farbfelder")
        Me.btn_bgcol9.Location = New System.Drawing.Point(317, 214)
        Me.btn_bgcol9.Name = "btn_bgcol9"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bgcol9, True)
        Me.btn_bgcol9.Size = New System.Drawing.Size(20, 20)
        Me.btn_bgcol9.TabIndex = 40
        Me.btn_bgcol9.UseVisualStyleBackColor = False
        '
        'btn_bgcol10
        '
        Me.btn_bgcol10.BackColor = System.Drawing.Color.Black
        Me.btn_bgcol10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_bgcol10.ForeColor = System.Drawing.Color.Black
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bgcol10, "html/Editor.html#Farbfelder")
        Me.btn_bgcol10.Location = New System.Drawing.Point(317, 233)
        Me.btn_bgcol10.Name = "btn_bgcol10"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bgcol10, True)
        Me.btn_bgcol10.Size = New System.Drawing.Size(20, 20)
        Me.btn_bgcol10.TabIndex = 42
        Me.btn_bgcol10.UseVisualStyleBackColor = False
        '
        'btn_txtcol10
        '
        Me.btn_txtcol10.BackColor = System.Drawing.Color.Black
        Me.btn_txtcol10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_txtcol10.ForeColor = System.Drawing.Color.White
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_txtcol10, "html/Editor.html#Farbfelder")
        Me.btn_txtcol10.Location = New System.Drawing.Point(336, 233)
        Me.btn_txtcol10.Name = "btn_txtcol10"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_txtcol10, True)
        Me.btn_txtcol10.Size = New System.Drawing.Size(20, 20)
        Me.btn_txtcol10.TabIndex = 43
        Me.btn_txtcol10.Text = "T"
        Me.btn_txtcol10.UseVisualStyleBackColor = False
        '
        'btn_txtcol9
        '
        Me.btn_txtcol9.BackColor = System.Drawing.Color.Gray
        Me.btn_txtcol9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_txtcol9.ForeColor = System.Drawing.Color.White
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_txtcol9, "html/Editor.html#Farbfelder")
        Me.btn_txtcol9.Location = New System.Drawing.Point(336, 214)
        Me.btn_txtcol9.Name = "btn_txtcol9"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_txtcol9, True)
        Me.btn_txtcol9.Size = New System.Drawing.Size(20, 20)
        Me.btn_txtcol9.TabIndex = 41
        Me.btn_txtcol9.Text = "T"
        Me.btn_txtcol9.UseVisualStyleBackColor = False
        '
        'btn_txtcol8
        '
        Me.btn_txtcol8.BackColor = System.Drawing.Color.Silver
        Me.btn_txtcol8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_txtcol8, "html/Editor.html#Farbfelder")
        Me.btn_txtcol8.Location = New System.Drawing.Point(336, 195)
        Me.btn_txtcol8.Name = "btn_txtcol8"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_txtcol8, True)
        Me.btn_txtcol8.Size = New System.Drawing.Size(20, 20)
        Me.btn_txtcol8.TabIndex = 39
        Me.btn_txtcol8.Text = "T"
        Me.btn_txtcol8.UseVisualStyleBackColor = False
        '
        'btn_txtcol6
        '
        Me.btn_txtcol6.BackColor = System.Drawing.Color.White
        Me.btn_txtcol6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_txtcol6, "html/Editor.html#Farbfelder")
        Me.btn_txtcol6.Location = New System.Drawing.Point(336, 157)
        Me.btn_txtcol6.Name = "btn_txtcol6"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_txtcol6, True)
        Me.btn_txtcol6.Size = New System.Drawing.Size(20, 20)
        Me.btn_txtcol6.TabIndex = 35
        Me.btn_txtcol6.Text = "T"
        Me.btn_txtcol6.UseVisualStyleBackColor = False
        '
        'btn_txtcol7
        '
        Me.btn_txtcol7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_txtcol7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_txtcol7, "html/Editor.html#Farbfelder")
        Me.btn_txtcol7.Location = New System.Drawing.Point(336, 176)
        Me.btn_txtcol7.Name = "btn_txtcol7"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_txtcol7, True)
        Me.btn_txtcol7.Size = New System.Drawing.Size(20, 20)
        Me.btn_txtcol7.TabIndex = 37
        Me.btn_txtcol7.Text = "T"
        Me.btn_txtcol7.UseVisualStyleBackColor = False
        '
        'btn_txtcol1
        '
        Me.btn_txtcol1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_txtcol1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_txtcol1, "html/Editor.html#Farbfelder")
        Me.btn_txtcol1.Location = New System.Drawing.Point(336, 62)
        Me.btn_txtcol1.Name = "btn_txtcol1"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_txtcol1, True)
        Me.btn_txtcol1.Size = New System.Drawing.Size(20, 20)
        Me.btn_txtcol1.TabIndex = 25
        Me.btn_txtcol1.Text = "T"
        Me.btn_txtcol1.UseVisualStyleBackColor = False
        '
        'btn_txtcol2
        '
        Me.btn_txtcol2.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_txtcol2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_txtcol2, "html/Editor.html#Farbfelder")
        Me.btn_txtcol2.Location = New System.Drawing.Point(336, 81)
        Me.btn_txtcol2.Name = "btn_txtcol2"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_txtcol2, True)
        Me.btn_txtcol2.Size = New System.Drawing.Size(20, 20)
        Me.btn_txtcol2.TabIndex = 27
        Me.btn_txtcol2.Text = "T"
        Me.btn_txtcol2.UseVisualStyleBackColor = False
        '
        'btn_txtcol5
        '
        Me.btn_txtcol5.BackColor = System.Drawing.Color.Blue
        Me.btn_txtcol5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_txtcol5.ForeColor = System.Drawing.Color.White
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_txtcol5, "html/Editor.html#Farbfelder")
        Me.btn_txtcol5.Location = New System.Drawing.Point(336, 138)
        Me.btn_txtcol5.Name = "btn_txtcol5"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_txtcol5, True)
        Me.btn_txtcol5.Size = New System.Drawing.Size(20, 20)
        Me.btn_txtcol5.TabIndex = 33
        Me.btn_txtcol5.Text = "T"
        Me.btn_txtcol5.UseVisualStyleBackColor = False
        '
        'btn_txtcol4
        '
        Me.btn_txtcol4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_txtcol4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_txtcol4.ForeColor = System.Drawing.Color.White
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_txtcol4, "html/Editor.html#Farbfelder")
        Me.btn_txtcol4.Location = New System.Drawing.Point(336, 119)
        Me.btn_txtcol4.Name = "btn_txtcol4"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_txtcol4, True)
        Me.btn_txtcol4.Size = New System.Drawing.Size(20, 20)
        Me.btn_txtcol4.TabIndex = 31
        Me.btn_txtcol4.Text = "T"
        Me.btn_txtcol4.UseVisualStyleBackColor = False
        '
        'btn_txtcol3
        '
        Me.btn_txtcol3.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_txtcol3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_txtcol3.ForeColor = System.Drawing.Color.White
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_txtcol3, "html/Editor.html#Farbfelder")
        Me.btn_txtcol3.Location = New System.Drawing.Point(336, 100)
        Me.btn_txtcol3.Name = "btn_txtcol3"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_txtcol3, True)
        Me.btn_txtcol3.Size = New System.Drawing.Size(20, 20)
        Me.btn_txtcol3.TabIndex = 29
        Me.btn_txtcol3.Text = "T"
        Me.btn_txtcol3.UseVisualStyleBackColor = False
        '
        'btn_EinzugMehr
        '
        Me.btn_EinzugMehr.BackColor = System.Drawing.Color.Transparent
        Me.btn_EinzugMehr.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_EinzugMehr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EinzugMehr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_EinzugMehr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_EinzugMehr, "html/Editor.html#Textformatierung")
        Me.btn_EinzugMehr.Image = CType(resources.GetObject("btn_EinzugMehr.Image"), System.Drawing.Image)
        Me.btn_EinzugMehr.Location = New System.Drawing.Point(87, 284)
        Me.btn_EinzugMehr.Name = "btn_EinzugMehr"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_EinzugMehr, True)
        Me.btn_EinzugMehr.Size = New System.Drawing.Size(26, 26)
        Me.btn_EinzugMehr.TabIndex = 12
        Me.btn_EinzugMehr.UseVisualStyleBackColor = False
        '
        'btn_EinzugWeniger
        '
        Me.btn_EinzugWeniger.BackColor = System.Drawing.Color.Transparent
        Me.btn_EinzugWeniger.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_EinzugWeniger.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EinzugWeniger.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_EinzugWeniger.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_EinzugWeniger, "html/Editor.html#Textformatierung")
        Me.btn_EinzugWeniger.Image = CType(resources.GetObject("btn_EinzugWeniger.Image"), System.Drawing.Image)
        Me.btn_EinzugWeniger.Location = New System.Drawing.Point(112, 284)
        Me.btn_EinzugWeniger.Name = "btn_EinzugWeniger"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_EinzugWeniger, True)
        Me.btn_EinzugWeniger.Size = New System.Drawing.Size(26, 26)
        Me.btn_EinzugWeniger.TabIndex = 13
        Me.btn_EinzugWeniger.UseVisualStyleBackColor = False
        '
        'btn_fett
        '
        Me.btn_fett.BackColor = System.Drawing.Color.Transparent
        Me.btn_fett.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_fett.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_fett.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_fett.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_fett, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_fett, "html/Editor.html#Textformatierung")
        Me.btn_fett.Image = CType(resources.GetObject("btn_fett.Image"), System.Drawing.Image)
        Me.btn_fett.Location = New System.Drawing.Point(6, 256)
        Me.btn_fett.Name = "btn_fett"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_fett, True)
        Me.btn_fett.Size = New System.Drawing.Size(26, 26)
        Me.btn_fett.TabIndex = 1
        Me.btn_fett.Tag = "fett"
        Me.btn_fett.UseVisualStyleBackColor = False
        '
        'btn_kursiv
        '
        Me.btn_kursiv.BackColor = System.Drawing.Color.Transparent
        Me.btn_kursiv.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_kursiv.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_kursiv.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_kursiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_kursiv, "html/Editor.html#Textformatierung")
        Me.btn_kursiv.Image = CType(resources.GetObject("btn_kursiv.Image"), System.Drawing.Image)
        Me.btn_kursiv.Location = New System.Drawing.Point(31, 256)
        Me.btn_kursiv.Name = "btn_kursiv"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_kursiv, True)
        Me.btn_kursiv.Size = New System.Drawing.Size(26, 26)
        Me.btn_kursiv.TabIndex = 2
        Me.btn_kursiv.Tag = "kursiv"
        Me.btn_kursiv.UseVisualStyleBackColor = False
        '
        'btn_unterstrichen
        '
        Me.btn_unterstrichen.BackColor = System.Drawing.Color.Transparent
        Me.btn_unterstrichen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_unterstrichen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_unterstrichen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_unterstrichen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_unterstrichen, "html/Editor.html#Textformatierung")
        Me.btn_unterstrichen.Image = CType(resources.GetObject("btn_unterstrichen.Image"), System.Drawing.Image)
        Me.btn_unterstrichen.Location = New System.Drawing.Point(56, 256)
        Me.btn_unterstrichen.Name = "btn_unterstrichen"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_unterstrichen, True)
        Me.btn_unterstrichen.Size = New System.Drawing.Size(26, 26)
        Me.btn_unterstrichen.TabIndex = 3
        Me.btn_unterstrichen.Tag = "unterstrichen"
        Me.btn_unterstrichen.UseVisualStyleBackColor = False
        '
        'btn_durchgestrichen
        '
        Me.btn_durchgestrichen.BackColor = System.Drawing.Color.Transparent
        Me.btn_durchgestrichen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_durchgestrichen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_durchgestrichen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_durchgestrichen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_durchgestrichen, "html/Editor.html#Textformatierung")
        Me.btn_durchgestrichen.Image = CType(resources.GetObject("btn_durchgestrichen.Image"), System.Drawing.Image)
        Me.btn_durchgestrichen.Location = New System.Drawing.Point(81, 256)
        Me.btn_durchgestrichen.Name = "btn_durchgestrichen"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_durchgestrichen, True)
        Me.btn_durchgestrichen.Size = New System.Drawing.Size(26, 26)
        Me.btn_durchgestrichen.TabIndex = 4
        Me.btn_durchgestrichen.Tag = "durchgestrichen"
        Me.btn_durchgestrichen.UseVisualStyleBackColor = False
        '
        'btn_hilfe
        '
        Me.btn_hilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_hilfe.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_hilfe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_hilfe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_hilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_hilfe.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_hilfe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_hilfe, "html/Editor.html#Hilfe")
        Me.btn_hilfe.Location = New System.Drawing.Point(187, 405)
        Me.btn_hilfe.Name = "btn_hilfe"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_hilfe, True)
        Me.btn_hilfe.Size = New System.Drawing.Size(80, 30)
        Me.btn_hilfe.TabIndex = 41
        Me.btn_hilfe.Text = "&Hilfe"
        Me.btn_hilfe.UseVisualStyleBackColor = False
        '
        'btn_optionen
        '
        Me.btn_optionen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_optionen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_optionen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_optionen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_optionen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_optionen.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_optionen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_optionen, "html/Editor.html#Optionen")
        Me.btn_optionen.Location = New System.Drawing.Point(6, 405)
        Me.btn_optionen.Name = "btn_optionen"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_optionen, True)
        Me.btn_optionen.Size = New System.Drawing.Size(80, 30)
        Me.btn_optionen.TabIndex = 39
        Me.btn_optionen.Text = "&Optionen"
        Me.btn_optionen.UseVisualStyleBackColor = False
        '
        'btn_info
        '
        Me.btn_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_info.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_info.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_info.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_info.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_info.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_info, "html/Editor.html#Info")
        Me.btn_info.Location = New System.Drawing.Point(95, 405)
        Me.btn_info.Name = "btn_info"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_info, True)
        Me.btn_info.Size = New System.Drawing.Size(80, 30)
        Me.btn_info.TabIndex = 40
        Me.btn_info.Text = "&Info"
        Me.btn_info.UseVisualStyleBackColor = False
        '
        'btn_ende
        '
        Me.btn_ende.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_ende.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_ende.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_ende.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_ende.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ende.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ende.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_ende, "html/Editor.html#Schliessen")
        Me.btn_ende.Location = New System.Drawing.Point(273, 405)
        Me.btn_ende.Name = "btn_ende"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_ende, True)
        Me.btn_ende.Size = New System.Drawing.Size(80, 30)
        Me.btn_ende.TabIndex = 42
        Me.btn_ende.Text = "&Ende"
        Me.btn_ende.UseVisualStyleBackColor = False
        '
        'btn_formatweg
        '
        Me.btn_formatweg.BackColor = System.Drawing.Color.Transparent
        Me.btn_formatweg.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_formatweg.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_formatweg.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_formatweg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_formatweg, "html/Editor.html#FormatierungWeg")
        Me.btn_formatweg.Image = My.Resources.Resources.ico_schriftweg
        Me.btn_formatweg.Location = New System.Drawing.Point(167, 284)
        Me.btn_formatweg.Name = "btn_formatweg"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_formatweg, True)
        Me.btn_formatweg.Size = New System.Drawing.Size(26, 26)
        Me.btn_formatweg.TabIndex = 15
        Me.btn_formatweg.UseVisualStyleBackColor = False
        '
        'Titel
        '
        Me.Titel.AutoSize = True
        Me.Titel.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.Titel.Font = New System.Drawing.Font("Trebuchet MS", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titel.ForeColor = System.Drawing.Color.White
        Me.Titel.Location = New System.Drawing.Point(12, 26)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(95, 27)
        Me.Titel.TabIndex = 45
        Me.Titel.Text = "iPelveza·I"
        '
        'ToolTips
        '
        Me.ToolTips.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(67, Byte), Integer))
        '
        'btn_ZoomReset
        '
        Me.btn_ZoomReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ZoomReset.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_ZoomReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ZoomReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_ZoomReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ZoomReset.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ZoomReset.ForeColor = System.Drawing.Color.Black
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_ZoomReset, "html/Editor.html#Schliessen")
        Me.btn_ZoomReset.Location = New System.Drawing.Point(322, 344)
        Me.btn_ZoomReset.Name = "btn_ZoomReset"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_ZoomReset, True)
        Me.btn_ZoomReset.Size = New System.Drawing.Size(34, 27)
        Me.btn_ZoomReset.TabIndex = 87
        Me.btn_ZoomReset.Text = "1:1"
        Me.ToolTips.SetToolTip(Me.btn_ZoomReset, "Zoom des eZettels auf 1:1 zurücksetzen")
        Me.btn_ZoomReset.UseVisualStyleBackColor = False
        '
        'btn_cntdwnopt
        '
        Me.btn_cntdwnopt.BackColor = System.Drawing.Color.Transparent
        Me.btn_cntdwnopt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_cntdwnopt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_cntdwnopt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_cntdwnopt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_cntdwnopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_cntdwnopt, "html/Editor.html#Textformatierung")
        Me.btn_cntdwnopt.Image = My.Resources.Resources.ico_CtDn_opts
        Me.btn_cntdwnopt.Location = New System.Drawing.Point(251, 312)
        Me.btn_cntdwnopt.Name = "btn_cntdwnopt"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_cntdwnopt, True)
        Me.btn_cntdwnopt.Size = New System.Drawing.Size(26, 26)
        Me.btn_cntdwnopt.TabIndex = 91
        Me.btn_cntdwnopt.Tag = "links"
        Me.ToolTips.SetToolTip(Me.btn_cntdwnopt, "CountDown Optionen einstellen")
        Me.btn_cntdwnopt.UseVisualStyleBackColor = False
        '
        'btn_cntdwnshow
        '
        Me.btn_cntdwnshow.BackColor = System.Drawing.Color.Transparent
        Me.btn_cntdwnshow.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_cntdwnshow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_cntdwnshow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_cntdwnshow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_cntdwnshow.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_cntdwnshow, "html/Editor.html#Textformatierung")
        Me.btn_cntdwnshow.Image = My.Resources.Resources.ico_CtDn_hidden
        Me.btn_cntdwnshow.Location = New System.Drawing.Point(276, 312)
        Me.btn_cntdwnshow.Name = "btn_cntdwnshow"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_cntdwnshow, True)
        Me.btn_cntdwnshow.Size = New System.Drawing.Size(26, 26)
        Me.btn_cntdwnshow.TabIndex = 92
        Me.btn_cntdwnshow.Tag = "links"
        Me.ToolTips.SetToolTip(Me.btn_cntdwnshow, "CountDown ein-/ausblenden")
        Me.btn_cntdwnshow.UseVisualStyleBackColor = False
        '
        'btn_cntdwnplaypause
        '
        Me.btn_cntdwnplaypause.BackColor = System.Drawing.Color.Transparent
        Me.btn_cntdwnplaypause.Enabled = False
        Me.btn_cntdwnplaypause.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_cntdwnplaypause.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_cntdwnplaypause.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_cntdwnplaypause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_cntdwnplaypause.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_cntdwnplaypause, "html/Editor.html#Textformatierung")
        Me.btn_cntdwnplaypause.Image = My.Resources.Resources.ico_CtDn_start
        Me.btn_cntdwnplaypause.Location = New System.Drawing.Point(305, 312)
        Me.btn_cntdwnplaypause.Name = "btn_cntdwnplaypause"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_cntdwnplaypause, True)
        Me.btn_cntdwnplaypause.Size = New System.Drawing.Size(26, 26)
        Me.btn_cntdwnplaypause.TabIndex = 93
        Me.btn_cntdwnplaypause.Tag = "links"
        Me.ToolTips.SetToolTip(Me.btn_cntdwnplaypause, "CountDown Start/Pause/Weiter")
        Me.btn_cntdwnplaypause.UseVisualStyleBackColor = False
        '
        'btn_cntdwnstop
        '
        Me.btn_cntdwnstop.BackColor = System.Drawing.Color.Transparent
        Me.btn_cntdwnstop.Enabled = False
        Me.btn_cntdwnstop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_cntdwnstop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_cntdwnstop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_cntdwnstop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_cntdwnstop.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_cntdwnstop, "html/Editor.html#Textformatierung")
        Me.btn_cntdwnstop.Image = My.Resources.Resources.ico_CtDn_stop
        Me.btn_cntdwnstop.Location = New System.Drawing.Point(330, 312)
        Me.btn_cntdwnstop.Name = "btn_cntdwnstop"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_cntdwnstop, True)
        Me.btn_cntdwnstop.Size = New System.Drawing.Size(26, 26)
        Me.btn_cntdwnstop.TabIndex = 94
        Me.btn_cntdwnstop.Tag = "links"
        Me.ToolTips.SetToolTip(Me.btn_cntdwnstop, "CountDown Stop")
        Me.btn_cntdwnstop.UseVisualStyleBackColor = False
        '
        'btn_play
        '
        Me.btn_play.BackColor = System.Drawing.Color.Transparent
        Me.btn_play.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_play.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_play.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_play.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_play, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_play, "html/Editor.html#Textformatierung")
        Me.btn_play.Image = My.Resources.Resources.icois_play
        Me.btn_play.Location = New System.Drawing.Point(62, 312)
        Me.btn_play.Name = "btn_play"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_play, True)
        Me.btn_play.Size = New System.Drawing.Size(26, 26)
        Me.btn_play.TabIndex = 100
        Me.btn_play.Tag = "fett"
        Me.ToolTips.SetToolTip(Me.btn_play, "mp3 Play (zum Testen)")
        Me.btn_play.UseVisualStyleBackColor = False
        '
        'btn_stop
        '
        Me.btn_stop.BackColor = System.Drawing.Color.Transparent
        Me.btn_stop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_stop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_stop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_stop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_stop, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_stop, "html/Editor.html#Textformatierung")
        Me.btn_stop.Image = My.Resources.Resources.icois_stop
        Me.btn_stop.Location = New System.Drawing.Point(112, 312)
        Me.btn_stop.Name = "btn_stop"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_stop, True)
        Me.btn_stop.Size = New System.Drawing.Size(26, 26)
        Me.btn_stop.TabIndex = 102
        Me.btn_stop.Tag = "fett"
        Me.ToolTips.SetToolTip(Me.btn_stop, "mp3 Stop (zum Testen)")
        Me.btn_stop.UseVisualStyleBackColor = False
        '
        'btn_mp3auf
        '
        Me.btn_mp3auf.BackColor = System.Drawing.Color.Transparent
        Me.btn_mp3auf.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mp3auf.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_mp3auf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_mp3auf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_mp3auf, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_mp3auf, "html/Editor.html#Textformatierung")
        Me.btn_mp3auf.Image = My.Resources.Resources.speakerfolder24
        Me.btn_mp3auf.Location = New System.Drawing.Point(6, 312)
        Me.btn_mp3auf.Name = "btn_mp3auf"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_mp3auf, True)
        Me.btn_mp3auf.Size = New System.Drawing.Size(26, 26)
        Me.btn_mp3auf.TabIndex = 103
        Me.btn_mp3auf.Tag = "fett"
        Me.ToolTips.SetToolTip(Me.btn_mp3auf, "mp3-Datei laden")
        Me.btn_mp3auf.UseVisualStyleBackColor = False
        '
        'btn_TonAmEnde
        '
        Me.btn_TonAmEnde.BackColor = System.Drawing.Color.Transparent
        Me.btn_TonAmEnde.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_TonAmEnde.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_TonAmEnde.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_TonAmEnde.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_TonAmEnde, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_TonAmEnde, "html/Editor.html#Textformatierung")
        Me.btn_TonAmEnde.Image = My.Resources.Resources.ico_CtDn_AmEndeTon
        Me.btn_TonAmEnde.Location = New System.Drawing.Point(223, 312)
        Me.btn_TonAmEnde.Name = "btn_TonAmEnde"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_TonAmEnde, True)
        Me.btn_TonAmEnde.Size = New System.Drawing.Size(26, 26)
        Me.btn_TonAmEnde.TabIndex = 104
        Me.btn_TonAmEnde.Tag = "fett"
        Me.ToolTips.SetToolTip(Me.btn_TonAmEnde, "CountDown: Signal (mp3) am Ende?")
        Me.btn_TonAmEnde.UseVisualStyleBackColor = False
        '
        'btn_CntDwn_ZeitAnAus
        '
        Me.btn_CntDwn_ZeitAnAus.BackColor = System.Drawing.Color.Transparent
        Me.btn_CntDwn_ZeitAnAus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_CntDwn_ZeitAnAus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_CntDwn_ZeitAnAus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_CntDwn_ZeitAnAus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_CntDwn_ZeitAnAus, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_CntDwn_ZeitAnAus, "html/Editor.html#Textformatierung")
        Me.btn_CntDwn_ZeitAnAus.Image = My.Resources.Resources.ico_CtDn_ZeitAnzEin
        Me.btn_CntDwn_ZeitAnAus.Location = New System.Drawing.Point(198, 312)
        Me.btn_CntDwn_ZeitAnAus.Name = "btn_CntDwn_ZeitAnAus"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_CntDwn_ZeitAnAus, True)
        Me.btn_CntDwn_ZeitAnAus.Size = New System.Drawing.Size(26, 26)
        Me.btn_CntDwn_ZeitAnAus.TabIndex = 105
        Me.btn_CntDwn_ZeitAnAus.Tag = "fett"
        Me.ToolTips.SetToolTip(Me.btn_CntDwn_ZeitAnAus, "CountDown Zeit ein-/ausblenden")
        Me.btn_CntDwn_ZeitAnAus.UseVisualStyleBackColor = False
        '
        'txt_cntdwnTime
        '
        Me.txt_cntdwnTime.AcceptsReturn = True
        Me.txt_cntdwnTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txt_cntdwnTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cntdwnTime.Location = New System.Drawing.Point(141, 312)
        Me.txt_cntdwnTime.MaximumSize = New System.Drawing.Size(52, 26)
        Me.txt_cntdwnTime.MaxLength = 5
        Me.txt_cntdwnTime.MinimumSize = New System.Drawing.Size(35, 26)
        Me.txt_cntdwnTime.Name = "txt_cntdwnTime"
        Me.txt_cntdwnTime.Size = New System.Drawing.Size(52, 26)
        Me.txt_cntdwnTime.TabIndex = 95
        Me.txt_cntdwnTime.Text = "02:00"
        Me.txt_cntdwnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTips.SetToolTip(Me.txt_cntdwnTime, "CountDown Zeit einstellen")
        Me.txt_cntdwnTime.WordWrap = False
        '
        'gTBar_Ed_CntDwnOpac
        '
        Me.gTBar_Ed_CntDwnOpac.AButColorA = System.Drawing.Color.Transparent
        Me.gTBar_Ed_CntDwnOpac.AButColorB = System.Drawing.Color.Transparent
        Me.gTBar_Ed_CntDwnOpac.AButColorBorder = System.Drawing.Color.Transparent
        Me.gTBar_Ed_CntDwnOpac.ArrowColorDown = System.Drawing.Color.Transparent
        Me.gTBar_Ed_CntDwnOpac.ArrowColorHover = System.Drawing.Color.Transparent
        Me.gTBar_Ed_CntDwnOpac.ArrowColorUp = System.Drawing.Color.Transparent
        Me.gTBar_Ed_CntDwnOpac.BackColor = System.Drawing.Color.Transparent
        Me.gTBar_Ed_CntDwnOpac.BorderColor = System.Drawing.Color.Black
        Me.gTBar_Ed_CntDwnOpac.BorderShow = False
        Me.gTBar_Ed_CntDwnOpac.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.gTBar_Ed_CntDwnOpac.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.Gradient
        Me.gTBar_Ed_CntDwnOpac.ChangeLarge = 10
        Me.gTBar_Ed_CntDwnOpac.ChangeSmall = 1
        Me.gTBar_Ed_CntDwnOpac.ColorDown = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.ColorDownBorder = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.ColorDownHiLt = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.ColorHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.ColorHoverBorder = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.ColorHoverHiLt = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.ColorUp = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.ColorUpBorder = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.ColorUpHiLt = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.FloatValue = False
        Me.gTBar_Ed_CntDwnOpac.FloatValueFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gTBar_Ed_CntDwnOpac.FloatValueFontColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.Label = Nothing
        Me.gTBar_Ed_CntDwnOpac.LabelAlighnment = System.Drawing.StringAlignment.Near
        Me.gTBar_Ed_CntDwnOpac.LabelColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gTBar_Ed_CntDwnOpac.LabelPadding = New System.Windows.Forms.Padding(3)
        Me.gTBar_Ed_CntDwnOpac.LabelShow = False
        Me.gTBar_Ed_CntDwnOpac.Location = New System.Drawing.Point(-18, 357)
        Me.gTBar_Ed_CntDwnOpac.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gTBar_Ed_CntDwnOpac.MaxValue = 100
        Me.gTBar_Ed_CntDwnOpac.MinValue = 0
        Me.gTBar_Ed_CntDwnOpac.Name = "gTBar_Ed_CntDwnOpac"
        Me.gTBar_Ed_CntDwnOpac.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.gTBar_Ed_CntDwnOpac.ShowFocus = False
        Me.gTBar_Ed_CntDwnOpac.Size = New System.Drawing.Size(135, 14)
        Me.gTBar_Ed_CntDwnOpac.SliderCapEnd = System.Drawing.Drawing2D.LineCap.RoundAnchor
        Me.gTBar_Ed_CntDwnOpac.SliderCapStart = System.Drawing.Drawing2D.LineCap.RoundAnchor
        Me.gTBar_Ed_CntDwnOpac.SliderColorHigh = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.SliderColorLow = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_Ed_CntDwnOpac.SliderFocalPt = CType(resources.GetObject("gTBar_Ed_CntDwnOpac.SliderFocalPt"), System.Drawing.PointF)
        Me.gTBar_Ed_CntDwnOpac.SliderHighlightPt = CType(resources.GetObject("gTBar_Ed_CntDwnOpac.SliderHighlightPt"), System.Drawing.PointF)
        Me.gTBar_Ed_CntDwnOpac.SliderShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.gTBar_Ed_CntDwnOpac.SliderSize = New System.Drawing.Size(10, 10)
        Me.gTBar_Ed_CntDwnOpac.SliderWidth = 2
        Me.gTBar_Ed_CntDwnOpac.TabIndex = 108
        Me.gTBar_Ed_CntDwnOpac.TickColor = System.Drawing.Color.DarkGray
        Me.gTBar_Ed_CntDwnOpac.TickInterval = 10
        Me.gTBar_Ed_CntDwnOpac.TickType = gTrackBar.gTrackBar.eTickType.Both
        Me.gTBar_Ed_CntDwnOpac.TickWidth = 1
        Me.ToolTips.SetToolTip(Me.gTBar_Ed_CntDwnOpac, "Transparenz des CountDowns einstellen")
        Me.gTBar_Ed_CntDwnOpac.UpDownAutoWidth = True
        Me.gTBar_Ed_CntDwnOpac.UpDownWidth = 16
        Me.gTBar_Ed_CntDwnOpac.Value = 100
        Me.gTBar_Ed_CntDwnOpac.ValueBox = gTrackBar.gTrackBar.eValueBox.Static
        Me.gTBar_Ed_CntDwnOpac.ValueBoxBackColor = System.Drawing.Color.White
        Me.gTBar_Ed_CntDwnOpac.ValueBoxBorder = System.Drawing.Color.MediumBlue
        Me.gTBar_Ed_CntDwnOpac.ValueBoxFont = New System.Drawing.Font("Arial", 8.25!)
        Me.gTBar_Ed_CntDwnOpac.ValueBoxFontColor = System.Drawing.Color.MediumBlue
        Me.gTBar_Ed_CntDwnOpac.ValueBoxShape = gTrackBar.gTrackBar.eShape.BevelRectangle
        Me.gTBar_Ed_CntDwnOpac.ValueBoxSize = New System.Drawing.Size(0, 0)
        '
        'gTBar_Volume
        '
        Me.gTBar_Volume.AButColorA = System.Drawing.Color.Transparent
        Me.gTBar_Volume.AButColorB = System.Drawing.Color.Transparent
        Me.gTBar_Volume.AButColorBorder = System.Drawing.Color.Transparent
        Me.gTBar_Volume.ArrowColorDown = System.Drawing.Color.Transparent
        Me.gTBar_Volume.ArrowColorHover = System.Drawing.Color.Transparent
        Me.gTBar_Volume.ArrowColorUp = System.Drawing.Color.Transparent
        Me.gTBar_Volume.BackColor = System.Drawing.Color.Transparent
        Me.gTBar_Volume.BorderColor = System.Drawing.Color.Black
        Me.gTBar_Volume.BorderShow = False
        Me.gTBar_Volume.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.gTBar_Volume.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.Gradient
        Me.gTBar_Volume.ChangeLarge = 250
        Me.gTBar_Volume.ChangeSmall = 100
        Me.gTBar_Volume.ColorDown = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.gTBar_Volume.ColorDownBorder = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.gTBar_Volume.ColorDownHiLt = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.gTBar_Volume.ColorHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gTBar_Volume.ColorHoverBorder = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.gTBar_Volume.ColorHoverHiLt = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.gTBar_Volume.ColorUp = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_Volume.ColorUpBorder = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_Volume.ColorUpHiLt = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.gTBar_Volume.FloatValue = False
        Me.gTBar_Volume.FloatValueFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gTBar_Volume.FloatValueFontColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.gTBar_Volume.Label = Nothing
        Me.gTBar_Volume.LabelAlighnment = System.Drawing.StringAlignment.Near
        Me.gTBar_Volume.LabelColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.gTBar_Volume.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gTBar_Volume.LabelPadding = New System.Windows.Forms.Padding(3)
        Me.gTBar_Volume.LabelShow = False
        Me.gTBar_Volume.Location = New System.Drawing.Point(34, 289)
        Me.gTBar_Volume.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gTBar_Volume.MaxValue = 1000
        Me.gTBar_Volume.MinValue = 0
        Me.gTBar_Volume.Name = "gTBar_Volume"
        Me.gTBar_Volume.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.gTBar_Volume.ShowFocus = False
        Me.gTBar_Volume.Size = New System.Drawing.Size(20, 72)
        Me.gTBar_Volume.SliderCapEnd = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.gTBar_Volume.SliderCapStart = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.gTBar_Volume.SliderColorHigh = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gTBar_Volume.SliderColorLow = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_Volume.SliderFocalPt = CType(resources.GetObject("gTBar_Volume.SliderFocalPt"), System.Drawing.PointF)
        Me.gTBar_Volume.SliderHighlightPt = CType(resources.GetObject("gTBar_Volume.SliderHighlightPt"), System.Drawing.PointF)
        Me.gTBar_Volume.SliderShape = gTrackBar.gTrackBar.eShape.BevelRectangle
        Me.gTBar_Volume.SliderSize = New System.Drawing.Size(14, 3)
        Me.gTBar_Volume.SliderWidth = 2
        Me.gTBar_Volume.TabIndex = 110
        Me.gTBar_Volume.TickColor = System.Drawing.Color.DarkGray
        Me.gTBar_Volume.TickInterval = 250
        Me.gTBar_Volume.TickType = gTrackBar.gTrackBar.eTickType.TopLeft
        Me.gTBar_Volume.TickWidth = 4
        Me.ToolTips.SetToolTip(Me.gTBar_Volume, "mp3 Lautstärke (justieren)")
        Me.gTBar_Volume.UpDownAutoWidth = True
        Me.gTBar_Volume.UpDownWidth = 16
        Me.gTBar_Volume.Value = 1000
        Me.gTBar_Volume.ValueBox = gTrackBar.gTrackBar.eValueBox.Static
        Me.gTBar_Volume.ValueBoxBackColor = System.Drawing.Color.White
        Me.gTBar_Volume.ValueBoxBorder = System.Drawing.Color.MediumBlue
        Me.gTBar_Volume.ValueBoxFont = New System.Drawing.Font("Arial", 8.25!)
        Me.gTBar_Volume.ValueBoxFontColor = System.Drawing.Color.MediumBlue
        Me.gTBar_Volume.ValueBoxShape = gTrackBar.gTrackBar.eShape.BevelRectangle
        Me.gTBar_Volume.ValueBoxSize = New System.Drawing.Size(50, 20)
        '
        'gTBar_eZettelTransparenz
        '
        Me.gTBar_eZettelTransparenz.AButColorA = System.Drawing.Color.Transparent
        Me.gTBar_eZettelTransparenz.AButColorB = System.Drawing.Color.Transparent
        Me.gTBar_eZettelTransparenz.AButColorBorder = System.Drawing.Color.Transparent
        Me.gTBar_eZettelTransparenz.ArrowColorDown = System.Drawing.Color.Transparent
        Me.gTBar_eZettelTransparenz.ArrowColorHover = System.Drawing.Color.Transparent
        Me.gTBar_eZettelTransparenz.ArrowColorUp = System.Drawing.Color.Transparent
        Me.gTBar_eZettelTransparenz.BackColor = System.Drawing.Color.Transparent
        Me.gTBar_eZettelTransparenz.BorderColor = System.Drawing.Color.Black
        Me.gTBar_eZettelTransparenz.BorderShow = False
        Me.gTBar_eZettelTransparenz.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.gTBar_eZettelTransparenz.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.Gradient
        Me.gTBar_eZettelTransparenz.ChangeLarge = 10
        Me.gTBar_eZettelTransparenz.ChangeSmall = 1
        Me.gTBar_eZettelTransparenz.ColorDown = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.gTBar_eZettelTransparenz.ColorDownBorder = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.gTBar_eZettelTransparenz.ColorDownHiLt = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.gTBar_eZettelTransparenz.ColorHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gTBar_eZettelTransparenz.ColorHoverBorder = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.gTBar_eZettelTransparenz.ColorHoverHiLt = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.gTBar_eZettelTransparenz.ColorUp = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_eZettelTransparenz.ColorUpBorder = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_eZettelTransparenz.ColorUpHiLt = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.gTBar_eZettelTransparenz.FloatValue = False
        Me.gTBar_eZettelTransparenz.FloatValueFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gTBar_eZettelTransparenz.FloatValueFontColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.gTBar_eZettelTransparenz.Label = Nothing
        Me.gTBar_eZettelTransparenz.LabelAlighnment = System.Drawing.StringAlignment.Near
        Me.gTBar_eZettelTransparenz.LabelColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.gTBar_eZettelTransparenz.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gTBar_eZettelTransparenz.LabelPadding = New System.Windows.Forms.Padding(3)
        Me.gTBar_eZettelTransparenz.LabelShow = False
        Me.gTBar_eZettelTransparenz.Location = New System.Drawing.Point(96, 357)
        Me.gTBar_eZettelTransparenz.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gTBar_eZettelTransparenz.MaxValue = 100
        Me.gTBar_eZettelTransparenz.MinValue = 0
        Me.gTBar_eZettelTransparenz.Name = "gTBar_eZettelTransparenz"
        Me.gTBar_eZettelTransparenz.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.gTBar_eZettelTransparenz.ShowFocus = False
        Me.gTBar_eZettelTransparenz.Size = New System.Drawing.Size(135, 14)
        Me.gTBar_eZettelTransparenz.SliderCapEnd = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.gTBar_eZettelTransparenz.SliderCapStart = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.gTBar_eZettelTransparenz.SliderColorHigh = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gTBar_eZettelTransparenz.SliderColorLow = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_eZettelTransparenz.SliderFocalPt = CType(resources.GetObject("gTBar_eZettelTransparenz.SliderFocalPt"), System.Drawing.PointF)
        Me.gTBar_eZettelTransparenz.SliderHighlightPt = CType(resources.GetObject("gTBar_eZettelTransparenz.SliderHighlightPt"), System.Drawing.PointF)
        Me.gTBar_eZettelTransparenz.SliderShape = gTrackBar.gTrackBar.eShape.BevelRectangle
        Me.gTBar_eZettelTransparenz.SliderSize = New System.Drawing.Size(10, 10)
        Me.gTBar_eZettelTransparenz.SliderWidth = 2
        Me.gTBar_eZettelTransparenz.TabIndex = 106
        Me.gTBar_eZettelTransparenz.TickColor = System.Drawing.Color.DarkGray
        Me.gTBar_eZettelTransparenz.TickInterval = 10
        Me.gTBar_eZettelTransparenz.TickType = gTrackBar.gTrackBar.eTickType.Both
        Me.gTBar_eZettelTransparenz.TickWidth = 1
        Me.ToolTips.SetToolTip(Me.gTBar_eZettelTransparenz, "Transparenz des eZettels einstellen")
        Me.gTBar_eZettelTransparenz.UpDownAutoWidth = True
        Me.gTBar_eZettelTransparenz.UpDownWidth = 16
        Me.gTBar_eZettelTransparenz.Value = 100
        Me.gTBar_eZettelTransparenz.ValueBox = gTrackBar.gTrackBar.eValueBox.Static
        Me.gTBar_eZettelTransparenz.ValueBoxBackColor = System.Drawing.Color.White
        Me.gTBar_eZettelTransparenz.ValueBoxBorder = System.Drawing.Color.MediumBlue
        Me.gTBar_eZettelTransparenz.ValueBoxFont = New System.Drawing.Font("Arial", 8.25!)
        Me.gTBar_eZettelTransparenz.ValueBoxFontColor = System.Drawing.Color.MediumBlue
        Me.gTBar_eZettelTransparenz.ValueBoxShape = gTrackBar.gTrackBar.eShape.BevelRectangle
        Me.gTBar_eZettelTransparenz.ValueBoxSize = New System.Drawing.Size(0, 0)
        '
        'gTBar_Zom
        '
        Me.gTBar_Zom.AButColorA = System.Drawing.Color.Transparent
        Me.gTBar_Zom.AButColorB = System.Drawing.Color.Transparent
        Me.gTBar_Zom.AButColorBorder = System.Drawing.Color.Transparent
        Me.gTBar_Zom.ArrowColorDown = System.Drawing.Color.Transparent
        Me.gTBar_Zom.ArrowColorHover = System.Drawing.Color.Transparent
        Me.gTBar_Zom.ArrowColorUp = System.Drawing.Color.Transparent
        Me.gTBar_Zom.BackColor = System.Drawing.Color.Transparent
        Me.gTBar_Zom.BorderColor = System.Drawing.Color.Black
        Me.gTBar_Zom.BorderShow = False
        Me.gTBar_Zom.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.gTBar_Zom.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.Gradient
        Me.gTBar_Zom.ChangeLarge = 10
        Me.gTBar_Zom.ChangeSmall = 1
        Me.gTBar_Zom.ColorDown = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.gTBar_Zom.ColorDownBorder = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.gTBar_Zom.ColorDownHiLt = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.gTBar_Zom.ColorHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gTBar_Zom.ColorHoverBorder = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.gTBar_Zom.ColorHoverHiLt = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.gTBar_Zom.ColorUp = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_Zom.ColorUpBorder = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_Zom.ColorUpHiLt = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.gTBar_Zom.FloatValue = False
        Me.gTBar_Zom.FloatValueFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gTBar_Zom.FloatValueFontColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.gTBar_Zom.Label = Nothing
        Me.gTBar_Zom.LabelAlighnment = System.Drawing.StringAlignment.Near
        Me.gTBar_Zom.LabelColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.gTBar_Zom.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gTBar_Zom.LabelPadding = New System.Windows.Forms.Padding(3)
        Me.gTBar_Zom.LabelShow = False
        Me.gTBar_Zom.Location = New System.Drawing.Point(207, 357)
        Me.gTBar_Zom.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gTBar_Zom.MaxValue = 200
        Me.gTBar_Zom.MinValue = 0
        Me.gTBar_Zom.Name = "gTBar_Zom"
        Me.gTBar_Zom.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.gTBar_Zom.ShowFocus = False
        Me.gTBar_Zom.Size = New System.Drawing.Size(135, 14)
        Me.gTBar_Zom.SliderCapEnd = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.gTBar_Zom.SliderCapStart = System.Drawing.Drawing2D.LineCap.SquareAnchor
        Me.gTBar_Zom.SliderColorHigh = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gTBar_Zom.SliderColorLow = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_Zom.SliderFocalPt = CType(resources.GetObject("gTBar_Zom.SliderFocalPt"), System.Drawing.PointF)
        Me.gTBar_Zom.SliderHighlightPt = CType(resources.GetObject("gTBar_Zom.SliderHighlightPt"), System.Drawing.PointF)
        Me.gTBar_Zom.SliderShape = gTrackBar.gTrackBar.eShape.BevelRectangle
        Me.gTBar_Zom.SliderSize = New System.Drawing.Size(10, 10)
        Me.gTBar_Zom.SliderWidth = 2
        Me.gTBar_Zom.TabIndex = 107
        Me.gTBar_Zom.TickColor = System.Drawing.Color.DarkGray
        Me.gTBar_Zom.TickInterval = 100
        Me.gTBar_Zom.TickType = gTrackBar.gTrackBar.eTickType.TopLeft
        Me.gTBar_Zom.TickWidth = 0
        Me.ToolTips.SetToolTip(Me.gTBar_Zom, "Zoom des eZettels einstellen")
        Me.gTBar_Zom.UpDownAutoWidth = True
        Me.gTBar_Zom.UpDownWidth = 16
        Me.gTBar_Zom.Value = 100
        Me.gTBar_Zom.ValueBox = gTrackBar.gTrackBar.eValueBox.Static
        Me.gTBar_Zom.ValueBoxBackColor = System.Drawing.Color.White
        Me.gTBar_Zom.ValueBoxBorder = System.Drawing.Color.MediumBlue
        Me.gTBar_Zom.ValueBoxFont = New System.Drawing.Font("Arial", 8.25!)
        Me.gTBar_Zom.ValueBoxFontColor = System.Drawing.Color.MediumBlue
        Me.gTBar_Zom.ValueBoxShape = gTrackBar.gTrackBar.eShape.BevelRectangle
        Me.gTBar_Zom.ValueBoxSize = New System.Drawing.Size(0, 0)
        '
        'ContextMenuBg
        '
        Me.ContextMenuBg.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxt_FarbeAEndernBg})
        Me.ContextMenuBg.Name = "ContextMenuS"
        Me.ContextMenuBg.Size = New System.Drawing.Size(144, 26)
        '
        'ctxt_FarbeAEndernBg
        '
        Me.ctxt_FarbeAEndernBg.Name = "ctxt_FarbeAEndernBg"
        Me.ctxt_FarbeAEndernBg.Size = New System.Drawing.Size(143, 22)
        Me.ctxt_FarbeAEndernBg.Text = "Farbe ändern"
        '
        'ContextMenuTxt
        '
        Me.ContextMenuTxt.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ctxt_FarbeAEndernTxt})
        Me.ContextMenuTxt.Name = "ContextMenuTxt"
        Me.ContextMenuTxt.Size = New System.Drawing.Size(144, 26)
        '
        'Ctxt_FarbeAEndernTxt
        '
        Me.Ctxt_FarbeAEndernTxt.Name = "Ctxt_FarbeAEndernTxt"
        Me.Ctxt_FarbeAEndernTxt.Size = New System.Drawing.Size(143, 22)
        Me.Ctxt_FarbeAEndernTxt.Text = "Farbe ändern"
        '
        'btn_zu
        '
        Me.btn_zu.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btn_zu.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.btn_zu.FlatAppearance.BorderSize = 2
        Me.btn_zu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_zu.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_zu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_zu, "html/Editor.html#Schliessen")
        Me.btn_zu.Location = New System.Drawing.Point(340, 2)
        Me.btn_zu.Name = "btn_zu"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_zu, True)
        Me.btn_zu.Size = New System.Drawing.Size(20, 20)
        Me.btn_zu.TabIndex = 50
        Me.btn_zu.Text = "X"
        Me.btn_zu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_zu.UseVisualStyleBackColor = False
        '
        'btn_min
        '
        Me.btn_min.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btn_min.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.btn_min.FlatAppearance.BorderSize = 2
        Me.btn_min.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.btn_min.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_min.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_min.ForeColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_min, "html/Editor.html#Fenstersteuerung")
        Me.btn_min.Location = New System.Drawing.Point(322, 2)
        Me.btn_min.Name = "btn_min"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_min, True)
        Me.btn_min.Size = New System.Drawing.Size(20, 20)
        Me.btn_min.TabIndex = 49
        Me.btn_min.Text = "_"
        Me.btn_min.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_min.UseVisualStyleBackColor = False
        '
        'combo_SchriftGroesse
        '
        Me.combo_SchriftGroesse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.combo_SchriftGroesse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.combo_SchriftGroesse.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.combo_SchriftGroesse.ForeColor = System.Drawing.Color.Black
        Me.combo_SchriftGroesse.FormatString = "N2"
        Me.combo_SchriftGroesse.FormattingEnabled = True
        Me.hp_iW1Hilfe.SetHelpString(Me.combo_SchriftGroesse, "html/Editor.html#Textformatierung")
        Me.combo_SchriftGroesse.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.combo_SchriftGroesse.Location = New System.Drawing.Point(289, 256)
        Me.combo_SchriftGroesse.Name = "combo_SchriftGroesse"
        Me.hp_iW1Hilfe.SetShowHelp(Me.combo_SchriftGroesse, True)
        Me.combo_SchriftGroesse.Size = New System.Drawing.Size(38, 26)
        Me.combo_SchriftGroesse.TabIndex = 8
        Me.combo_SchriftGroesse.Text = "14"
        '
        'combo_Schriften
        '
        Me.combo_Schriften.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.combo_Schriften.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.combo_Schriften.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.combo_Schriften.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.combo_Schriften.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combo_Schriften.FormattingEnabled = True
        Me.hp_iW1Hilfe.SetHelpString(Me.combo_Schriften, "html/Editor.html#Textformatierung")
        Me.combo_Schriften.Location = New System.Drawing.Point(183, 256)
        Me.combo_Schriften.Name = "combo_Schriften"
        Me.hp_iW1Hilfe.SetShowHelp(Me.combo_Schriften, True)
        Me.combo_Schriften.Size = New System.Drawing.Size(105, 26)
        Me.combo_Schriften.TabIndex = 7
        Me.combo_Schriften.Text = "Trebuchet MS"
        '
        'btn_bulleton
        '
        Me.btn_bulleton.BackColor = System.Drawing.Color.Transparent
        Me.btn_bulleton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_bulleton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_bulleton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_bulleton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_bulleton, "html/Editor.html#Textformatierung")
        Me.btn_bulleton.Image = My.Resources.Resources.ico_bullet
        Me.btn_bulleton.Location = New System.Drawing.Point(137, 284)
        Me.btn_bulleton.Name = "btn_bulleton"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_bulleton, True)
        Me.btn_bulleton.Size = New System.Drawing.Size(26, 26)
        Me.btn_bulleton.TabIndex = 14
        Me.btn_bulleton.UseVisualStyleBackColor = False
        '
        'btn_Vordergrund
        '
        Me.btn_Vordergrund.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btn_Vordergrund.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.btn_Vordergrund.FlatAppearance.BorderSize = 2
        Me.btn_Vordergrund.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.btn_Vordergrund.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Vordergrund.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Vordergrund.ForeColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_Vordergrund, "html/Editor.html#Fenstersteuerung")
        Me.btn_Vordergrund.Location = New System.Drawing.Point(286, 2)
        Me.btn_Vordergrund.Name = "btn_Vordergrund"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_Vordergrund, True)
        Me.btn_Vordergrund.Size = New System.Drawing.Size(20, 20)
        Me.btn_Vordergrund.TabIndex = 47
        Me.btn_Vordergrund.Text = "|"
        Me.btn_Vordergrund.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Vordergrund.UseVisualStyleBackColor = False
        '
        'btn_sperren
        '
        Me.btn_sperren.BackColor = System.Drawing.Color.Transparent
        Me.btn_sperren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_sperren.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_sperren.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_sperren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_sperren, "html/Editor.html#Sperren")
        Me.btn_sperren.Image = My.Resources.Resources.ico_lock24
        Me.btn_sperren.Location = New System.Drawing.Point(223, 284)
        Me.btn_sperren.Name = "btn_sperren"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_sperren, True)
        Me.btn_sperren.Size = New System.Drawing.Size(26, 26)
        Me.btn_sperren.TabIndex = 17
        Me.btn_sperren.UseVisualStyleBackColor = False
        '
        'btn_uhr
        '
        Me.btn_uhr.BackColor = System.Drawing.Color.Transparent
        Me.btn_uhr.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_uhr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_uhr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_uhr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_uhr, "html/Editor.html#Uhr")
        Me.btn_uhr.Image = My.Resources.Resources.ico_uhr
        Me.btn_uhr.Location = New System.Drawing.Point(276, 284)
        Me.btn_uhr.Name = "btn_uhr"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_uhr, True)
        Me.btn_uhr.Size = New System.Drawing.Size(26, 26)
        Me.btn_uhr.TabIndex = 18
        Me.btn_uhr.UseVisualStyleBackColor = False
        '
        'btn_zoomup
        '
        Me.btn_zoomup.BackColor = System.Drawing.Color.Transparent
        Me.btn_zoomup.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_zoomup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_zoomup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_zoomup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_zoomup.Image = My.Resources.Resources.ico_zoomup
        Me.btn_zoomup.Location = New System.Drawing.Point(165, 256)
        Me.btn_zoomup.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_zoomup.Name = "btn_zoomup"
        Me.btn_zoomup.Size = New System.Drawing.Size(15, 9)
        Me.btn_zoomup.TabIndex = 71
        Me.btn_zoomup.Tag = "up"
        Me.btn_zoomup.UseVisualStyleBackColor = False
        '
        'btn_zoomdown
        '
        Me.btn_zoomdown.BackColor = System.Drawing.Color.Transparent
        Me.btn_zoomdown.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_zoomdown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_zoomdown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_zoomdown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_zoomdown.Image = My.Resources.Resources.ico_zoomdown
        Me.btn_zoomdown.Location = New System.Drawing.Point(165, 273)
        Me.btn_zoomdown.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_zoomdown.Name = "btn_zoomdown"
        Me.btn_zoomdown.Size = New System.Drawing.Size(15, 9)
        Me.btn_zoomdown.TabIndex = 72
        Me.btn_zoomdown.Tag = "down"
        Me.btn_zoomdown.UseVisualStyleBackColor = False
        '
        'btn_zoom1
        '
        Me.btn_zoom1.BackColor = System.Drawing.Color.Transparent
        Me.btn_zoom1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_zoom1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_zoom1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_zoom1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_zoom1.Image = My.Resources.Resources.ico_zoom1
        Me.btn_zoom1.Location = New System.Drawing.Point(165, 264)
        Me.btn_zoom1.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_zoom1.Name = "btn_zoom1"
        Me.btn_zoom1.Size = New System.Drawing.Size(15, 10)
        Me.btn_zoom1.TabIndex = 73
        Me.btn_zoom1.Tag = "1"
        Me.btn_zoom1.UseVisualStyleBackColor = False
        '
        'ContextMenuPresets
        '
        Me.ContextMenuPresets.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeichernToolStripMenuItem})
        Me.ContextMenuPresets.Name = "ContextMenuPresets"
        Me.ContextMenuPresets.Size = New System.Drawing.Size(127, 26)
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        '
        'PreSetToolTips
        '
        Me.PreSetToolTips.AutomaticDelay = 50
        Me.PreSetToolTips.AutoPopDelay = 5000
        Me.PreSetToolTips.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.PreSetToolTips.InitialDelay = 50
        Me.PreSetToolTips.ReshowDelay = 10
        '
        'tmr_BackToPPT
        '
        Me.tmr_BackToPPT.Enabled = True
        Me.tmr_BackToPPT.Interval = 1000
        '
        'btn_uhrjustieren
        '
        Me.btn_uhrjustieren.BackColor = System.Drawing.Color.Transparent
        Me.btn_uhrjustieren.Enabled = False
        Me.btn_uhrjustieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_uhrjustieren.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_uhrjustieren.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_uhrjustieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_uhrjustieren, "html/UhrAnpassen.html")
        Me.btn_uhrjustieren.Image = My.Resources.Resources.ico_uhrjust
        Me.btn_uhrjustieren.Location = New System.Drawing.Point(251, 284)
        Me.btn_uhrjustieren.Name = "btn_uhrjustieren"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_uhrjustieren, True)
        Me.btn_uhrjustieren.Size = New System.Drawing.Size(26, 26)
        Me.btn_uhrjustieren.TabIndex = 19
        Me.btn_uhrjustieren.UseVisualStyleBackColor = False
        '
        'btn_Notify
        '
        Me.btn_Notify.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btn_Notify.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.btn_Notify.FlatAppearance.BorderSize = 2
        Me.btn_Notify.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.btn_Notify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Notify.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Notify.ForeColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_Notify, "html/Editor.html#Fenstersteuerung")
        Me.btn_Notify.Location = New System.Drawing.Point(304, 2)
        Me.btn_Notify.Name = "btn_Notify"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_Notify, True)
        Me.btn_Notify.Size = New System.Drawing.Size(20, 20)
        Me.btn_Notify.TabIndex = 48
        Me.btn_Notify.Text = ".●"
        Me.btn_Notify.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Notify.UseVisualStyleBackColor = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuNotify
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "iPelveza·I"
        '
        'ContextMenuNotify
        '
        Me.ContextMenuNotify.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÖffnenToolStripMenuItem, Me.miraTraAnzeigenToolStripMenuItem, Me.UhrAnToolStripMenuItem, Me.ComputerSperrenToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.ContextMenuNotify.Name = "ContextMenuNotify"
        Me.ContextMenuNotify.Size = New System.Drawing.Size(172, 114)
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        Me.ÖffnenToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ÖffnenToolStripMenuItem.Text = "Wiederherstellen"
        '
        'miraTraAnzeigenToolStripMenuItem
        '
        Me.miraTraAnzeigenToolStripMenuItem.Name = "miraTraAnzeigenToolStripMenuItem"
        Me.miraTraAnzeigenToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.miraTraAnzeigenToolStripMenuItem.Text = "eZettel anzeigen"
        '
        'UhrAnToolStripMenuItem
        '
        Me.UhrAnToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SekundenzeigerToolStripMenuItem, Me.UhrAnpassenToolStripMenuItem})
        Me.UhrAnToolStripMenuItem.Name = "UhrAnToolStripMenuItem"
        Me.UhrAnToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.UhrAnToolStripMenuItem.Text = "Uhr anzeigen"
        '
        'SekundenzeigerToolStripMenuItem
        '
        Me.SekundenzeigerToolStripMenuItem.Name = "SekundenzeigerToolStripMenuItem"
        Me.SekundenzeigerToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.SekundenzeigerToolStripMenuItem.Text = "Sekundenzeiger"
        '
        'UhrAnpassenToolStripMenuItem
        '
        Me.UhrAnpassenToolStripMenuItem.Name = "UhrAnpassenToolStripMenuItem"
        Me.UhrAnpassenToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.UhrAnpassenToolStripMenuItem.Text = "Uhr anpassen ..."
        '
        'ComputerSperrenToolStripMenuItem
        '
        Me.ComputerSperrenToolStripMenuItem.Name = "ComputerSperrenToolStripMenuItem"
        Me.ComputerSperrenToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ComputerSperrenToolStripMenuItem.Text = "Computer sperren"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'btn_help
        '
        Me.btn_help.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btn_help.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.btn_help.FlatAppearance.BorderSize = 2
        Me.btn_help.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.btn_help.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_help.ForeColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_help, "html/Editor.html#dynHilfe")
        Me.btn_help.Image = My.Resources.Resources.ico_help
        Me.btn_help.Location = New System.Drawing.Point(226, 2)
        Me.btn_help.Name = "btn_help"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_help, True)
        Me.btn_help.Size = New System.Drawing.Size(20, 20)
        Me.btn_help.TabIndex = 74
        Me.btn_help.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_help.UseVisualStyleBackColor = False
        '
        'hp_iW1Hilfe
        '
        Me.hp_iW1Hilfe.HelpNamespace = ""
        '
        'lbl_Zoom
        '
        Me.lbl_Zoom.AutoSize = True
        Me.lbl_Zoom.BackColor = System.Drawing.Color.Transparent
        Me.hp_iW1Hilfe.SetHelpString(Me.lbl_Zoom, "html/Editor.html#Transparenz")
        Me.lbl_Zoom.Location = New System.Drawing.Point(231, 344)
        Me.lbl_Zoom.Name = "lbl_Zoom"
        Me.hp_iW1Hilfe.SetShowHelp(Me.lbl_Zoom, True)
        Me.lbl_Zoom.Size = New System.Drawing.Size(70, 13)
        Me.lbl_Zoom.TabIndex = 86
        Me.lbl_Zoom.Text = "Zoom eZettel"
        Me.lbl_Zoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_pause
        '
        Me.btn_pause.BackColor = System.Drawing.Color.Transparent
        Me.btn_pause.Enabled = False
        Me.btn_pause.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_pause.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_pause.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_pause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_pause, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_pause, "html/Editor.html#Textformatierung")
        Me.btn_pause.Image = My.Resources.Resources.icois_pause
        Me.btn_pause.Location = New System.Drawing.Point(87, 312)
        Me.btn_pause.Name = "btn_pause"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_pause, True)
        Me.btn_pause.Size = New System.Drawing.Size(26, 26)
        Me.btn_pause.TabIndex = 101
        Me.btn_pause.Tag = "fett"
        Me.btn_pause.UseVisualStyleBackColor = False
        '
        'lbl_TrnspCntDwn
        '
        Me.lbl_TrnspCntDwn.AutoSize = True
        Me.lbl_TrnspCntDwn.BackColor = System.Drawing.Color.Transparent
        Me.hp_iW1Hilfe.SetHelpString(Me.lbl_TrnspCntDwn, "html/Editor.html#Transparenz")
        Me.lbl_TrnspCntDwn.Location = New System.Drawing.Point(4, 344)
        Me.lbl_TrnspCntDwn.Name = "lbl_TrnspCntDwn"
        Me.hp_iW1Hilfe.SetShowHelp(Me.lbl_TrnspCntDwn, True)
        Me.lbl_TrnspCntDwn.Size = New System.Drawing.Size(63, 13)
        Me.lbl_TrnspCntDwn.TabIndex = 109
        Me.lbl_TrnspCntDwn.Text = "CountDown"
        Me.lbl_TrnspCntDwn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.hp_iW1Hilfe.SetHelpString(Me.Label1, "html/Editor.html#Transparenz")
        Me.Label1.Location = New System.Drawing.Point(172, 344)
        Me.Label1.Name = "Label1"
        Me.hp_iW1Hilfe.SetShowHelp(Me.Label1, True)
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "eZettel"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.hp_iW1Hilfe.SetHelpString(Me.Label2, "html/Editor.html#Transparenz")
        Me.Label2.Location = New System.Drawing.Point(70, 344)
        Me.Label2.Name = "Label2"
        Me.hp_iW1Hilfe.SetShowHelp(Me.Label2, True)
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "<---Transparenz--->"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_DisplaySwitch
        '
        Me.btn_DisplaySwitch.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btn_DisplaySwitch.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.btn_DisplaySwitch.FlatAppearance.BorderSize = 2
        Me.btn_DisplaySwitch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.btn_DisplaySwitch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_DisplaySwitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DisplaySwitch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_DisplaySwitch, "html/Editor.html#dynHilfe")
        Me.btn_DisplaySwitch.Image = My.Resources.Resources.ico_DispSwi
        Me.btn_DisplaySwitch.Location = New System.Drawing.Point(247, 2)
        Me.btn_DisplaySwitch.Name = "btn_DisplaySwitch"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_DisplaySwitch, True)
        Me.btn_DisplaySwitch.Size = New System.Drawing.Size(20, 20)
        Me.btn_DisplaySwitch.TabIndex = 115
        Me.btn_DisplaySwitch.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_DisplaySwitch.UseVisualStyleBackColor = False
        '
        'btn_ScreenRes
        '
        Me.btn_ScreenRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btn_ScreenRes.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.btn_ScreenRes.FlatAppearance.BorderSize = 2
        Me.btn_ScreenRes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.btn_ScreenRes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ScreenRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ScreenRes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_ScreenRes, "html/Editor.html#dynHilfe")
        Me.btn_ScreenRes.Image = My.Resources.Resources.ico_DispRes
        Me.btn_ScreenRes.Location = New System.Drawing.Point(265, 2)
        Me.btn_ScreenRes.Name = "btn_ScreenRes"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_ScreenRes, True)
        Me.btn_ScreenRes.Size = New System.Drawing.Size(20, 20)
        Me.btn_ScreenRes.TabIndex = 116
        Me.btn_ScreenRes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_ScreenRes.UseVisualStyleBackColor = False
        '
        'des_Navi
        '
        Me.des_Navi.BackgroundImage = My.Resources.Resources.sw_bgnavi
        Me.des_Navi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Navi.FlatAppearance.BorderSize = 0
        Me.des_Navi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Navi.Location = New System.Drawing.Point(1, 376)
        Me.des_Navi.Name = "des_Navi"
        Me.des_Navi.Size = New System.Drawing.Size(361, 15)
        Me.des_Navi.TabIndex = 81
        Me.des_Navi.UseVisualStyleBackColor = True
        '
        'des_LinieUnten
        '
        Me.des_LinieUnten.BackColor = System.Drawing.Color.White
        Me.des_LinieUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_LinieUnten.Location = New System.Drawing.Point(1, 391)
        Me.des_LinieUnten.Name = "des_LinieUnten"
        Me.des_LinieUnten.Size = New System.Drawing.Size(361, 1)
        Me.des_LinieUnten.TabIndex = 79
        Me.des_LinieUnten.Text = "Label2"
        '
        'des_RahmenRechts
        '
        Me.des_RahmenRechts.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenRechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenRechts.Location = New System.Drawing.Point(362, 0)
        Me.des_RahmenRechts.Name = "des_RahmenRechts"
        Me.des_RahmenRechts.Size = New System.Drawing.Size(1, 474)
        Me.des_RahmenRechts.TabIndex = 78
        Me.des_RahmenRechts.Text = "Label2"
        '
        'des_RahmenLinks
        '
        Me.des_RahmenLinks.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenLinks.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenLinks.Name = "des_RahmenLinks"
        Me.des_RahmenLinks.Size = New System.Drawing.Size(1, 474)
        Me.des_RahmenLinks.TabIndex = 77
        Me.des_RahmenLinks.Text = "Label2"
        '
        'des_RahmenUnten
        '
        Me.des_RahmenUnten.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenUnten.Location = New System.Drawing.Point(0, 449)
        Me.des_RahmenUnten.Name = "des_RahmenUnten"
        Me.des_RahmenUnten.Size = New System.Drawing.Size(363, 1)
        Me.des_RahmenUnten.TabIndex = 76
        Me.des_RahmenUnten.Text = "Label2"
        '
        'des_RahmenOben
        '
        Me.des_RahmenOben.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenOben.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenOben.Name = "des_RahmenOben"
        Me.des_RahmenOben.Size = New System.Drawing.Size(363, 1)
        Me.des_RahmenOben.TabIndex = 75
        Me.des_RahmenOben.Text = "Label2"
        '
        'des_Fuss
        '
        Me.des_Fuss.BackgroundImage = My.Resources.Resources.sw_bgfuss
        Me.des_Fuss.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Fuss.FlatAppearance.BorderSize = 0
        Me.des_Fuss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Fuss.Location = New System.Drawing.Point(1, 391)
        Me.des_Fuss.Name = "des_Fuss"
        Me.des_Fuss.Size = New System.Drawing.Size(361, 58)
        Me.des_Fuss.TabIndex = 80
        Me.des_Fuss.UseVisualStyleBackColor = True
        '
        'des_Titel
        '
        Me.des_Titel.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.des_Titel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Titel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.des_Titel.FlatAppearance.BorderSize = 0
        Me.des_Titel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.des_Titel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.des_Titel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Titel.Location = New System.Drawing.Point(1, 1)
        Me.des_Titel.Name = "des_Titel"
        Me.des_Titel.Size = New System.Drawing.Size(361, 58)
        Me.des_Titel.TabIndex = 82
        Me.des_Titel.UseVisualStyleBackColor = False
        '
        'des_LinieOben
        '
        Me.des_LinieOben.BackColor = System.Drawing.Color.White
        Me.des_LinieOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_LinieOben.Location = New System.Drawing.Point(1, 59)
        Me.des_LinieOben.Name = "des_LinieOben"
        Me.des_LinieOben.Size = New System.Drawing.Size(361, 1)
        Me.des_LinieOben.TabIndex = 83
        Me.des_LinieOben.Text = "Label2"
        '
        'BGBox
        '
        Me.BGBox.BackColor = System.Drawing.Color.Transparent
        Me.BGBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BGBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.BGBox.Location = New System.Drawing.Point(26, 62)
        Me.BGBox.Name = "BGBox"
        Me.BGBox.Size = New System.Drawing.Size(290, 191)
        Me.BGBox.TabIndex = 84
        Me.BGBox.TabStop = False
        '
        'tmr_UpdateCheck
        '
        Me.tmr_UpdateCheck.Enabled = True
        Me.tmr_UpdateCheck.Interval = 5000
        '
        'pb_PoseZ
        '
        Me.pb_PoseZ.BackColor = System.Drawing.Color.Transparent
        Me.pb_PoseZ.Image = My.Resources.Resources.ico_positionieren
        Me.pb_PoseZ.ImageLocation = ""
        Me.pb_PoseZ.Location = New System.Drawing.Point(330, 256)
        Me.pb_PoseZ.Name = "pb_PoseZ"
        Me.pb_PoseZ.Size = New System.Drawing.Size(26, 26)
        Me.pb_PoseZ.TabIndex = 90
        Me.pb_PoseZ.TabStop = False
        '
        'txt_mp3
        '
        Me.txt_mp3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txt_mp3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_mp3.ForeColor = System.Drawing.Color.Gray
        Me.txt_mp3.Location = New System.Drawing.Point(153, 36)
        Me.txt_mp3.Name = "txt_mp3"
        Me.txt_mp3.ReadOnly = True
        Me.txt_mp3.Size = New System.Drawing.Size(184, 13)
        Me.txt_mp3.TabIndex = 99
        Me.txt_mp3.Text = "D:\...\dingdong.mp3"
        Me.txt_mp3.Visible = False
        '
        'oft_OpenAudio
        '
        Me.oft_OpenAudio.FileName = "OpenFileDialog1"
        '
        'il_ZettelPos
        '
        Me.il_ZettelPos.ImageStream = CType(resources.GetObject("il_ZettelPos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il_ZettelPos.TransparentColor = System.Drawing.Color.Transparent
        Me.il_ZettelPos.Images.SetKeyName(0, "UhrPos0.png")
        Me.il_ZettelPos.Images.SetKeyName(1, "UhrPos1.png")
        Me.il_ZettelPos.Images.SetKeyName(2, "UhrPos2.png")
        Me.il_ZettelPos.Images.SetKeyName(3, "UhrPos3.png")
        Me.il_ZettelPos.Images.SetKeyName(4, "UhrPos4.png")
        Me.il_ZettelPos.Images.SetKeyName(5, "UhrPos5.png")
        Me.il_ZettelPos.Images.SetKeyName(6, "UhrPos6.png")
        Me.il_ZettelPos.Images.SetKeyName(7, "UhrPos7.png")
        Me.il_ZettelPos.Images.SetKeyName(8, "UhrPos8.png")
        Me.il_ZettelPos.Images.SetKeyName(9, "UhrPos9.png")
        Me.il_ZettelPos.Images.SetKeyName(10, "UhrPos10.png")
        Me.il_ZettelPos.Images.SetKeyName(11, "UhrPos11.png")
        Me.il_ZettelPos.Images.SetKeyName(12, "UhrPos12.png")
        '
        'EditorFenster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.FensterHintergrund
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(363, 450)
        Me.Controls.Add(Me.des_RahmenLinks)
        Me.Controls.Add(Me.gTBar_Ed_CntDwnOpac)
        Me.Controls.Add(Me.lbl_TrnspCntDwn)
        Me.Controls.Add(Me.btn_rechts)
        Me.Controls.Add(Me.btn_zentriert)
        Me.Controls.Add(Me.btn_links)
        Me.Controls.Add(Me.gTBar_Volume)
        Me.Controls.Add(Me.btn_bgcol10)
        Me.Controls.Add(Me.btn_bgcol9)
        Me.Controls.Add(Me.btn_bgcol8)
        Me.Controls.Add(Me.btn_bgcol6)
        Me.Controls.Add(Me.btn_bgcol7)
        Me.Controls.Add(Me.btn_bgcol2)
        Me.Controls.Add(Me.btn_bgcol3)
        Me.Controls.Add(Me.btn_bgcol4)
        Me.Controls.Add(Me.btn_bgcol5)
        Me.Controls.Add(Me.btn_bgcol1)
        Me.Controls.Add(Me.btn_ScreenRes)
        Me.Controls.Add(Me.btn_DisplaySwitch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.des_RahmenUnten)
        Me.Controls.Add(Me.gTBar_eZettelTransparenz)
        Me.Controls.Add(Me.btn_cntdwnstop)
        Me.Controls.Add(Me.btn_cntdwnplaypause)
        Me.Controls.Add(Me.btn_pause)
        Me.Controls.Add(Me.btn_play)
        Me.Controls.Add(Me.btn_cntdwnshow)
        Me.Controls.Add(Me.btn_CntDwn_ZeitAnAus)
        Me.Controls.Add(Me.txt_mp3)
        Me.Controls.Add(Me.btn_TonAmEnde)
        Me.Controls.Add(Me.btn_ZoomReset)
        Me.Controls.Add(Me.pb_PoseZ)
        Me.Controls.Add(Me.des_Navi)
        Me.Controls.Add(Me.des_LinieOben)
        Me.Controls.Add(Me.btn_cntdwnopt)
        Me.Controls.Add(Me.des_LinieUnten)
        Me.Controls.Add(Me.btn_mp3auf)
        Me.Controls.Add(Me.des_RahmenRechts)
        Me.Controls.Add(Me.des_RahmenOben)
        Me.Controls.Add(Me.btn_help)
        Me.Controls.Add(Me.btn_Notify)
        Me.Controls.Add(Me.btn_sperren)
        Me.Controls.Add(Me.btn_zoom1)
        Me.Controls.Add(Me.btn_Vordergrund)
        Me.Controls.Add(Me.btn_bulleton)
        Me.Controls.Add(Me.btn_uhrjustieren)
        Me.Controls.Add(Me.btn_zoomdown)
        Me.Controls.Add(Me.btn_zoomup)
        Me.Controls.Add(Me.btn_min)
        Me.Controls.Add(Me.btn_zu)
        Me.Controls.Add(Me.btn_uhr)
        Me.Controls.Add(Me.combo_Schriften)
        Me.Controls.Add(Me.btn_ende)
        Me.Controls.Add(Me.btn_info)
        Me.Controls.Add(Me.btn_optionen)
        Me.Controls.Add(Me.combo_SchriftGroesse)
        Me.Controls.Add(Me.btn_zeigen)
        Me.Controls.Add(Me.btn_akt)
        Me.Controls.Add(Me.btn_hilfe)
        Me.Controls.Add(Me.btn_durchgestrichen)
        Me.Controls.Add(Me.btn_unterstrichen)
        Me.Controls.Add(Me.btn_kursiv)
        Me.Controls.Add(Me.btn_fett)
        Me.Controls.Add(Me.btn_EinzugWeniger)
        Me.Controls.Add(Me.btn_EinzugMehr)
        Me.Controls.Add(Me.btn_txtcol10)
        Me.Controls.Add(Me.btn_txtcol9)
        Me.Controls.Add(Me.btn_txtcol8)
        Me.Controls.Add(Me.btn_txtcol6)
        Me.Controls.Add(Me.btn_txtcol7)
        Me.Controls.Add(Me.btn_txtcol1)
        Me.Controls.Add(Me.btn_txtcol2)
        Me.Controls.Add(Me.btn_txtcol5)
        Me.Controls.Add(Me.btn_txtcol4)
        Me.Controls.Add(Me.btn_txtcol3)
        Me.Controls.Add(Me.RichEditText)
        Me.Controls.Add(Me.btn_rand)
        Me.Controls.Add(Me.btn_SchriftKleiner)
        Me.Controls.Add(Me.btn_SchriftGroesser)
        Me.Controls.Add(Me.Titel)
        Me.Controls.Add(Me.btn_formatweg)
        Me.Controls.Add(Me.des_Titel)
        Me.Controls.Add(Me.des_Fuss)
        Me.Controls.Add(Me.lbl_Zoom)
        Me.Controls.Add(Me.gTBar_Zom)
        Me.Controls.Add(Me.txt_cntdwnTime)
        Me.Controls.Add(Me.btn_stop)
        Me.Controls.Add(Me.PaddingBox)
        Me.Controls.Add(Me.BGBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditorFenster"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "höhe war 423"
        Me.Text = "iPelveza·I - Editor"
        CType(Me.PaddingBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuBg.ResumeLayout(False)
        Me.ContextMenuTxt.ResumeLayout(False)
        Me.ContextMenuPresets.ResumeLayout(False)
        Me.ContextMenuNotify.ResumeLayout(False)
        CType(Me.BGBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_PoseZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
