<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CntDwnOptionen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CntDwnOptionen))
        Me.bx_Position = New System.Windows.Forms.GroupBox()
        Me.nud_CntDwnHoch = New System.Windows.Forms.NumericUpDown()
        Me.nud_CntDwnBreit = New System.Windows.Forms.NumericUpDown()
        Me.lbl_Groesse = New System.Windows.Forms.Label()
        Me.nud_CntDwnGroesse = New System.Windows.Forms.NumericUpDown()
        Me.chk_2terBildS = New System.Windows.Forms.CheckBox()
        Me.lbl_hoch = New System.Windows.Forms.Label()
        Me.lbl_breit = New System.Windows.Forms.Label()
        Me.lbl_x = New System.Windows.Forms.Label()
        Me.bx_Erscheinungsbild = New System.Windows.Forms.GroupBox()
        Me.lbl_zeit = New System.Windows.Forms.Label()
        Me.pb_FarbeZeit = New System.Windows.Forms.PictureBox()
        Me.btn_ZeitAnAus = New System.Windows.Forms.Button()
        Me.btn_up = New System.Windows.Forms.Button()
        Me.btn_down = New System.Windows.Forms.Button()
        Me.btn_balken = New System.Windows.Forms.Button()
        Me.btn_uhr = New System.Windows.Forms.Button()
        Me.pb_FarbeHG = New System.Windows.Forms.PictureBox()
        Me.nud_RahmenStark = New System.Windows.Forms.NumericUpDown()
        Me.lbl_Rahmenstaerke = New System.Windows.Forms.Label()
        Me.chk_Rahmen = New System.Windows.Forms.CheckBox()
        Me.pb_FarbeRahmen = New System.Windows.Forms.PictureBox()
        Me.pb_FarbeVG = New System.Windows.Forms.PictureBox()
        Me.lbl_Rahmen = New System.Windows.Forms.Label()
        Me.lbl_Vg = New System.Windows.Forms.Label()
        Me.lbl_Hg = New System.Windows.Forms.Label()
        Me.lbl_UpDown = New System.Windows.Forms.Label()
        Me.lbl_UhrBalken = New System.Windows.Forms.Label()
        Me.btn_ColorChange = New System.Windows.Forms.Button()
        Me.Titel = New System.Windows.Forms.Label()
        Me.il_CntPosBtns = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_Hilfe = New System.Windows.Forms.Button()
        Me.btn_help = New System.Windows.Forms.Button()
        Me.hp_iW1Hilfe = New System.Windows.Forms.HelpProvider()
        Me.btn_mp3auf = New System.Windows.Forms.Button()
        Me.btn_stop = New System.Windows.Forms.Button()
        Me.btn_pause = New System.Windows.Forms.Button()
        Me.btn_play = New System.Windows.Forms.Button()
        Me.des_LinieOben = New System.Windows.Forms.Label()
        Me.des_LinieUnten = New System.Windows.Forms.Label()
        Me.des_RahmenRechts = New System.Windows.Forms.Label()
        Me.des_RahmenLinks = New System.Windows.Forms.Label()
        Me.des_RahmenUnten = New System.Windows.Forms.Label()
        Me.des_RahmenOben = New System.Windows.Forms.Label()
        Me.des_Titel = New System.Windows.Forms.Button()
        Me.des_Navi = New System.Windows.Forms.Button()
        Me.des_Fuss = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_Entfernen = New System.Windows.Forms.Button()
        Me.btn_Merken = New System.Windows.Forms.Button()
        Me.cmb_CntDwnPresets = New System.Windows.Forms.ComboBox()
        Me.bx_signal = New System.Windows.Forms.GroupBox()
        Me.lbl_Dateiname = New System.Windows.Forms.Label()
        Me.chk_TonAmEnde = New System.Windows.Forms.CheckBox()
        Me.tt_CntDwnOpts = New System.Windows.Forms.ToolTip(Me.components)
        Me.oft_OpenAudio = New System.Windows.Forms.OpenFileDialog()
        Me.gTBar_CntDwnOpac = New gTrackBar.gTrackBar()
        Me.bx_Position.SuspendLayout()
        CType(Me.nud_CntDwnHoch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_CntDwnBreit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_CntDwnGroesse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bx_Erscheinungsbild.SuspendLayout()
        CType(Me.pb_FarbeZeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_FarbeHG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_RahmenStark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_FarbeRahmen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_FarbeVG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.bx_signal.SuspendLayout()
        Me.SuspendLayout()
        '
        'bx_Position
        '
        Me.bx_Position.BackColor = System.Drawing.Color.Transparent
        Me.bx_Position.Controls.Add(Me.nud_CntDwnHoch)
        Me.bx_Position.Controls.Add(Me.nud_CntDwnBreit)
        Me.bx_Position.Controls.Add(Me.lbl_Groesse)
        Me.bx_Position.Controls.Add(Me.nud_CntDwnGroesse)
        Me.bx_Position.Controls.Add(Me.chk_2terBildS)
        Me.bx_Position.Controls.Add(Me.lbl_hoch)
        Me.bx_Position.Controls.Add(Me.lbl_breit)
        Me.bx_Position.Controls.Add(Me.lbl_x)
        Me.bx_Position.Location = New System.Drawing.Point(12, 59)
        Me.bx_Position.Name = "bx_Position"
        Me.bx_Position.Size = New System.Drawing.Size(119, 168)
        Me.bx_Position.TabIndex = 0
        Me.bx_Position.TabStop = False
        Me.bx_Position.Text = "Position + Größe"
        '
        'nud_CntDwnHoch
        '
        Me.nud_CntDwnHoch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.nud_CntDwnHoch.Location = New System.Drawing.Point(61, 99)
        Me.nud_CntDwnHoch.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nud_CntDwnHoch.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_CntDwnHoch.Name = "nud_CntDwnHoch"
        Me.nud_CntDwnHoch.Size = New System.Drawing.Size(45, 20)
        Me.nud_CntDwnHoch.TabIndex = 97
        Me.nud_CntDwnHoch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tt_CntDwnOpts.SetToolTip(Me.nud_CntDwnHoch, "Höhe des CountDowns (Form: Balken)")
        Me.nud_CntDwnHoch.Value = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nud_CntDwnHoch.Visible = False
        '
        'nud_CntDwnBreit
        '
        Me.nud_CntDwnBreit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.nud_CntDwnBreit.Location = New System.Drawing.Point(6, 99)
        Me.nud_CntDwnBreit.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nud_CntDwnBreit.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_CntDwnBreit.Name = "nud_CntDwnBreit"
        Me.nud_CntDwnBreit.Size = New System.Drawing.Size(45, 20)
        Me.nud_CntDwnBreit.TabIndex = 96
        Me.nud_CntDwnBreit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tt_CntDwnOpts.SetToolTip(Me.nud_CntDwnBreit, "Breite des CountDowns (Form: Balken)")
        Me.nud_CntDwnBreit.Value = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nud_CntDwnBreit.Visible = False
        '
        'lbl_Groesse
        '
        Me.lbl_Groesse.AutoSize = True
        Me.lbl_Groesse.Location = New System.Drawing.Point(6, 105)
        Me.lbl_Groesse.Name = "lbl_Groesse"
        Me.lbl_Groesse.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Groesse.TabIndex = 2
        Me.lbl_Groesse.Text = "Größe:"
        '
        'nud_CntDwnGroesse
        '
        Me.nud_CntDwnGroesse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.nud_CntDwnGroesse.Location = New System.Drawing.Point(51, 103)
        Me.nud_CntDwnGroesse.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nud_CntDwnGroesse.Name = "nud_CntDwnGroesse"
        Me.nud_CntDwnGroesse.Size = New System.Drawing.Size(49, 20)
        Me.nud_CntDwnGroesse.TabIndex = 1
        Me.nud_CntDwnGroesse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tt_CntDwnOpts.SetToolTip(Me.nud_CntDwnGroesse, "Größe des CountDowns (Form: Uhr)")
        '
        'chk_2terBildS
        '
        Me.chk_2terBildS.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chk_2terBildS.Location = New System.Drawing.Point(6, 131)
        Me.chk_2terBildS.Name = "chk_2terBildS"
        Me.chk_2terBildS.Size = New System.Drawing.Size(107, 31)
        Me.chk_2terBildS.TabIndex = 1
        Me.chk_2terBildS.Text = "auf 2. Bildschirm (nicht verfügbar)"
        Me.chk_2terBildS.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.tt_CntDwnOpts.SetToolTip(Me.chk_2terBildS, "CountDown auf 1./2. Bildschirm einblenden")
        Me.chk_2terBildS.UseVisualStyleBackColor = True
        '
        'lbl_hoch
        '
        Me.lbl_hoch.AutoSize = True
        Me.lbl_hoch.Location = New System.Drawing.Point(65, 118)
        Me.lbl_hoch.Name = "lbl_hoch"
        Me.lbl_hoch.Size = New System.Drawing.Size(31, 13)
        Me.lbl_hoch.TabIndex = 100
        Me.lbl_hoch.Text = "hoch"
        Me.lbl_hoch.Visible = False
        '
        'lbl_breit
        '
        Me.lbl_breit.AutoSize = True
        Me.lbl_breit.Location = New System.Drawing.Point(7, 118)
        Me.lbl_breit.Name = "lbl_breit"
        Me.lbl_breit.Size = New System.Drawing.Size(27, 13)
        Me.lbl_breit.TabIndex = 99
        Me.lbl_breit.Text = "breit"
        Me.lbl_breit.Visible = False
        '
        'lbl_x
        '
        Me.lbl_x.AutoSize = True
        Me.lbl_x.Location = New System.Drawing.Point(51, 101)
        Me.lbl_x.Name = "lbl_x"
        Me.lbl_x.Size = New System.Drawing.Size(12, 13)
        Me.lbl_x.TabIndex = 98
        Me.lbl_x.Text = "x"
        Me.lbl_x.Visible = False
        '
        'bx_Erscheinungsbild
        '
        Me.bx_Erscheinungsbild.BackColor = System.Drawing.Color.Transparent
        Me.bx_Erscheinungsbild.Controls.Add(Me.gTBar_CntDwnOpac)
        Me.bx_Erscheinungsbild.Controls.Add(Me.lbl_zeit)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeZeit)
        Me.bx_Erscheinungsbild.Controls.Add(Me.btn_ZeitAnAus)
        Me.bx_Erscheinungsbild.Controls.Add(Me.btn_up)
        Me.bx_Erscheinungsbild.Controls.Add(Me.btn_down)
        Me.bx_Erscheinungsbild.Controls.Add(Me.btn_balken)
        Me.bx_Erscheinungsbild.Controls.Add(Me.btn_uhr)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeHG)
        Me.bx_Erscheinungsbild.Controls.Add(Me.nud_RahmenStark)
        Me.bx_Erscheinungsbild.Controls.Add(Me.lbl_Rahmenstaerke)
        Me.bx_Erscheinungsbild.Controls.Add(Me.chk_Rahmen)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeRahmen)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeVG)
        Me.bx_Erscheinungsbild.Controls.Add(Me.lbl_Rahmen)
        Me.bx_Erscheinungsbild.Controls.Add(Me.lbl_Vg)
        Me.bx_Erscheinungsbild.Controls.Add(Me.lbl_Hg)
        Me.bx_Erscheinungsbild.Controls.Add(Me.lbl_UpDown)
        Me.bx_Erscheinungsbild.Controls.Add(Me.lbl_UhrBalken)
        Me.bx_Erscheinungsbild.Controls.Add(Me.btn_ColorChange)
        Me.bx_Erscheinungsbild.Location = New System.Drawing.Point(137, 59)
        Me.bx_Erscheinungsbild.Name = "bx_Erscheinungsbild"
        Me.bx_Erscheinungsbild.Size = New System.Drawing.Size(199, 112)
        Me.bx_Erscheinungsbild.TabIndex = 1
        Me.bx_Erscheinungsbild.TabStop = False
        Me.bx_Erscheinungsbild.Text = "Layout"
        '
        'lbl_zeit
        '
        Me.lbl_zeit.AutoSize = True
        Me.lbl_zeit.Location = New System.Drawing.Point(76, 42)
        Me.lbl_zeit.Name = "lbl_zeit"
        Me.lbl_zeit.Size = New System.Drawing.Size(57, 13)
        Me.lbl_zeit.TabIndex = 108
        Me.lbl_zeit.Text = "Zeit/Farbe"
        '
        'pb_FarbeZeit
        '
        Me.pb_FarbeZeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pb_FarbeZeit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeZeit.Location = New System.Drawing.Point(111, 22)
        Me.pb_FarbeZeit.Name = "pb_FarbeZeit"
        Me.pb_FarbeZeit.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeZeit.TabIndex = 107
        Me.pb_FarbeZeit.TabStop = False
        Me.tt_CntDwnOpts.SetToolTip(Me.pb_FarbeZeit, "Farbe der Zeit (wenn eingeblendet)")
        '
        'btn_ZeitAnAus
        '
        Me.btn_ZeitAnAus.BackColor = System.Drawing.Color.Transparent
        Me.btn_ZeitAnAus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_ZeitAnAus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ZeitAnAus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_ZeitAnAus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_ZeitAnAus, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_ZeitAnAus, "html/Editor.html#Textformatierung")
        Me.btn_ZeitAnAus.Image = My.Resources.Resources.ico_CtDn_ZeitAnzEin
        Me.btn_ZeitAnAus.Location = New System.Drawing.Point(83, 16)
        Me.btn_ZeitAnAus.Name = "btn_ZeitAnAus"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_ZeitAnAus, True)
        Me.btn_ZeitAnAus.Size = New System.Drawing.Size(26, 26)
        Me.btn_ZeitAnAus.TabIndex = 106
        Me.btn_ZeitAnAus.Tag = "fett"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_ZeitAnAus, "Zeit in CountDown einblenden?")
        Me.btn_ZeitAnAus.UseVisualStyleBackColor = False
        '
        'btn_up
        '
        Me.btn_up.Enabled = False
        Me.btn_up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_up.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_up.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_up, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_up, "html/Editor.html#Textformatierung")
        Me.btn_up.Image = My.Resources.Resources.ico_CtDn_up
        Me.btn_up.Location = New System.Drawing.Point(164, 16)
        Me.btn_up.Name = "btn_up"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_up, True)
        Me.btn_up.Size = New System.Drawing.Size(26, 26)
        Me.btn_up.TabIndex = 70
        Me.btn_up.Tag = "fett"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_up, "CountDown zählt vorwärts")
        Me.btn_up.UseVisualStyleBackColor = False
        '
        'btn_down
        '
        Me.btn_down.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.btn_down.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_down.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_down.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_down, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_down, "html/Editor.html#Textformatierung")
        Me.btn_down.Image = My.Resources.Resources.ico_CtDn_down
        Me.btn_down.Location = New System.Drawing.Point(139, 16)
        Me.btn_down.Name = "btn_down"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_down, True)
        Me.btn_down.Size = New System.Drawing.Size(26, 26)
        Me.btn_down.TabIndex = 69
        Me.btn_down.Tag = "fett"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_down, "CountDown zählt rückwärts")
        Me.btn_down.UseVisualStyleBackColor = False
        '
        'btn_balken
        '
        Me.btn_balken.BackColor = System.Drawing.Color.Transparent
        Me.btn_balken.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_balken.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_balken.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_balken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_balken, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_balken, "html/Editor.html#Textformatierung")
        Me.btn_balken.Image = My.Resources.Resources.ico_CtDn_bar
        Me.btn_balken.Location = New System.Drawing.Point(40, 16)
        Me.btn_balken.Name = "btn_balken"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_balken, True)
        Me.btn_balken.Size = New System.Drawing.Size(26, 26)
        Me.btn_balken.TabIndex = 68
        Me.btn_balken.Tag = "fett"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_balken, "CountDown Form: Balken")
        Me.btn_balken.UseVisualStyleBackColor = False
        '
        'btn_uhr
        '
        Me.btn_uhr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.btn_uhr.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_uhr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_uhr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_uhr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_uhr, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_uhr, "html/Editor.html#Textformatierung")
        Me.btn_uhr.Image = My.Resources.Resources.ico_CtDn_clock
        Me.btn_uhr.Location = New System.Drawing.Point(15, 16)
        Me.btn_uhr.Name = "btn_uhr"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_uhr, True)
        Me.btn_uhr.Size = New System.Drawing.Size(26, 26)
        Me.btn_uhr.TabIndex = 67
        Me.btn_uhr.Tag = ""
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_uhr, "CountDown Form: Uhr")
        Me.btn_uhr.UseVisualStyleBackColor = False
        '
        'pb_FarbeHG
        '
        Me.pb_FarbeHG.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pb_FarbeHG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeHG.Location = New System.Drawing.Point(78, 59)
        Me.pb_FarbeHG.Name = "pb_FarbeHG"
        Me.pb_FarbeHG.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeHG.TabIndex = 55
        Me.pb_FarbeHG.TabStop = False
        Me.tt_CntDwnOpts.SetToolTip(Me.pb_FarbeHG, "Hintergrundfarbe des CountDowns einstellen")
        '
        'nud_RahmenStark
        '
        Me.nud_RahmenStark.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.nud_RahmenStark.Location = New System.Drawing.Point(156, 75)
        Me.nud_RahmenStark.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_RahmenStark.Name = "nud_RahmenStark"
        Me.nud_RahmenStark.Size = New System.Drawing.Size(34, 20)
        Me.nud_RahmenStark.TabIndex = 66
        Me.nud_RahmenStark.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tt_CntDwnOpts.SetToolTip(Me.nud_RahmenStark, "CountDown: Breite des Rahmens einstellen")
        Me.nud_RahmenStark.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_Rahmenstaerke
        '
        Me.lbl_Rahmenstaerke.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Rahmenstaerke.Location = New System.Drawing.Point(105, 77)
        Me.lbl_Rahmenstaerke.Name = "lbl_Rahmenstaerke"
        Me.lbl_Rahmenstaerke.Size = New System.Drawing.Size(47, 15)
        Me.lbl_Rahmenstaerke.TabIndex = 65
        Me.lbl_Rahmenstaerke.Text = "Stärke"
        '
        'chk_Rahmen
        '
        Me.chk_Rahmen.AutoSize = True
        Me.chk_Rahmen.Location = New System.Drawing.Point(175, 60)
        Me.chk_Rahmen.Name = "chk_Rahmen"
        Me.chk_Rahmen.Size = New System.Drawing.Size(15, 14)
        Me.chk_Rahmen.TabIndex = 4
        Me.tt_CntDwnOpts.SetToolTip(Me.chk_Rahmen, "Rahmen des CountDowns anzeigen")
        Me.chk_Rahmen.UseVisualStyleBackColor = True
        '
        'pb_FarbeRahmen
        '
        Me.pb_FarbeRahmen.BackColor = System.Drawing.Color.Gray
        Me.pb_FarbeRahmen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeRahmen.Location = New System.Drawing.Point(156, 59)
        Me.pb_FarbeRahmen.Name = "pb_FarbeRahmen"
        Me.pb_FarbeRahmen.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeRahmen.TabIndex = 60
        Me.pb_FarbeRahmen.TabStop = False
        Me.tt_CntDwnOpts.SetToolTip(Me.pb_FarbeRahmen, "CountDown: Farbe des Rahmens einstellen")
        '
        'pb_FarbeVG
        '
        Me.pb_FarbeVG.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.pb_FarbeVG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeVG.Location = New System.Drawing.Point(78, 76)
        Me.pb_FarbeVG.Name = "pb_FarbeVG"
        Me.pb_FarbeVG.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeVG.TabIndex = 59
        Me.pb_FarbeVG.TabStop = False
        Me.tt_CntDwnOpts.SetToolTip(Me.pb_FarbeVG, "Vordergrundfarbe des CountDowns einstellen")
        '
        'lbl_Rahmen
        '
        Me.lbl_Rahmen.AutoSize = True
        Me.lbl_Rahmen.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Rahmen.Location = New System.Drawing.Point(105, 59)
        Me.lbl_Rahmen.Name = "lbl_Rahmen"
        Me.lbl_Rahmen.Size = New System.Drawing.Size(47, 13)
        Me.lbl_Rahmen.TabIndex = 57
        Me.lbl_Rahmen.Text = "Rahmen"
        '
        'lbl_Vg
        '
        Me.lbl_Vg.Location = New System.Drawing.Point(13, 77)
        Me.lbl_Vg.Name = "lbl_Vg"
        Me.lbl_Vg.Size = New System.Drawing.Size(69, 15)
        Me.lbl_Vg.TabIndex = 58
        Me.lbl_Vg.Text = "Vordergrund"
        '
        'lbl_Hg
        '
        Me.lbl_Hg.Location = New System.Drawing.Point(12, 59)
        Me.lbl_Hg.Name = "lbl_Hg"
        Me.lbl_Hg.Size = New System.Drawing.Size(69, 15)
        Me.lbl_Hg.TabIndex = 56
        Me.lbl_Hg.Text = "Hintergrund"
        '
        'lbl_UpDown
        '
        Me.lbl_UpDown.AutoSize = True
        Me.lbl_UpDown.Location = New System.Drawing.Point(139, 42)
        Me.lbl_UpDown.Name = "lbl_UpDown"
        Me.lbl_UpDown.Size = New System.Drawing.Size(54, 13)
        Me.lbl_UpDown.TabIndex = 72
        Me.lbl_UpDown.Text = "Down/Up"
        '
        'lbl_UhrBalken
        '
        Me.lbl_UhrBalken.AutoSize = True
        Me.lbl_UhrBalken.Location = New System.Drawing.Point(12, 42)
        Me.lbl_UhrBalken.Name = "lbl_UhrBalken"
        Me.lbl_UhrBalken.Size = New System.Drawing.Size(62, 13)
        Me.lbl_UhrBalken.TabIndex = 71
        Me.lbl_UhrBalken.Text = "Uhr/Balken"
        '
        'btn_ColorChange
        '
        Me.btn_ColorChange.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_ColorChange.FlatAppearance.BorderSize = 0
        Me.btn_ColorChange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_ColorChange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ColorChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_ColorChange, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_ColorChange, "html/Editor.html#Textformatierung")
        Me.btn_ColorChange.Image = My.Resources.Resources.ico_ColChg
        Me.btn_ColorChange.Location = New System.Drawing.Point(92, 62)
        Me.btn_ColorChange.Name = "btn_ColorChange"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_ColorChange, True)
        Me.btn_ColorChange.Size = New System.Drawing.Size(10, 26)
        Me.btn_ColorChange.TabIndex = 110
        Me.btn_ColorChange.Tag = "fett"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_ColorChange, "Vor- und Hintergrundfarbe tauschen")
        Me.btn_ColorChange.UseVisualStyleBackColor = False
        '
        'Titel
        '
        Me.Titel.AutoSize = True
        Me.Titel.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.Titel.Font = New System.Drawing.Font("Trebuchet MS", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titel.ForeColor = System.Drawing.Color.White
        Me.Titel.Location = New System.Drawing.Point(12, 26)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(222, 27)
        Me.Titel.TabIndex = 4
        Me.Titel.Text = "CountDown Optionen"
        '
        'il_CntPosBtns
        '
        Me.il_CntPosBtns.ImageStream = CType(resources.GetObject("il_CntPosBtns.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il_CntPosBtns.TransparentColor = System.Drawing.Color.Transparent
        Me.il_CntPosBtns.Images.SetKeyName(0, "ico_uhr_ol.png")
        Me.il_CntPosBtns.Images.SetKeyName(1, "ico_uhr_oben.png")
        Me.il_CntPosBtns.Images.SetKeyName(2, "ico_uhr_or.png")
        Me.il_CntPosBtns.Images.SetKeyName(3, "ico_uhr_links.png")
        Me.il_CntPosBtns.Images.SetKeyName(4, "ico_uhr_mitte.png")
        Me.il_CntPosBtns.Images.SetKeyName(5, "ico_uhr_rechts.png")
        Me.il_CntPosBtns.Images.SetKeyName(6, "ico_uhr_ul.png")
        Me.il_CntPosBtns.Images.SetKeyName(7, "ico_uhr_unten.png")
        Me.il_CntPosBtns.Images.SetKeyName(8, "ico_uhr_ur.png")
        '
        'btn_ok
        '
        Me.btn_ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_ok.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_ok.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_ok.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_ok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ok.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_ok.Location = New System.Drawing.Point(91, 320)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(80, 30)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "&Ok"
        Me.btn_ok.UseVisualStyleBackColor = False
        '
        'btn_Hilfe
        '
        Me.btn_Hilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_Hilfe.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_Hilfe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_Hilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hilfe.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Hilfe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe.Location = New System.Drawing.Point(177, 320)
        Me.btn_Hilfe.Name = "btn_Hilfe"
        Me.btn_Hilfe.Size = New System.Drawing.Size(80, 30)
        Me.btn_Hilfe.TabIndex = 5
        Me.btn_Hilfe.Text = "&Hilfe"
        Me.btn_Hilfe.UseVisualStyleBackColor = False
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
        Me.btn_help.Image = My.Resources.Resources.ico_help
        Me.btn_help.Location = New System.Drawing.Point(326, 2)
        Me.btn_help.Name = "btn_help"
        Me.btn_help.Size = New System.Drawing.Size(20, 20)
        Me.btn_help.TabIndex = 50
        Me.btn_help.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_help, "Dynamische Hilfe")
        Me.btn_help.UseVisualStyleBackColor = False
        Me.btn_help.Visible = False
        '
        'hp_iW1Hilfe
        '
        Me.hp_iW1Hilfe.HelpNamespace = ""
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
        Me.btn_mp3auf.Location = New System.Drawing.Point(11, 15)
        Me.btn_mp3auf.Name = "btn_mp3auf"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_mp3auf, True)
        Me.btn_mp3auf.Size = New System.Drawing.Size(26, 26)
        Me.btn_mp3auf.TabIndex = 107
        Me.btn_mp3auf.Tag = "fett"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_mp3auf, "Datei für Signal laden (mp3)")
        Me.btn_mp3auf.UseVisualStyleBackColor = False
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
        Me.btn_stop.Location = New System.Drawing.Point(93, 15)
        Me.btn_stop.Name = "btn_stop"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_stop, True)
        Me.btn_stop.Size = New System.Drawing.Size(26, 26)
        Me.btn_stop.TabIndex = 106
        Me.btn_stop.Tag = "fett"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_stop, "mp3 Stop (zum Testen)")
        Me.btn_stop.UseVisualStyleBackColor = False
        '
        'btn_pause
        '
        Me.btn_pause.BackColor = System.Drawing.Color.Transparent
        Me.btn_pause.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_pause.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_pause.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_pause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_iW1Hilfe.SetHelpNavigator(Me.btn_pause, System.Windows.Forms.HelpNavigator.Topic)
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_pause, "html/Editor.html#Textformatierung")
        Me.btn_pause.Image = My.Resources.Resources.icois_pause
        Me.btn_pause.Location = New System.Drawing.Point(68, 15)
        Me.btn_pause.Name = "btn_pause"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_pause, True)
        Me.btn_pause.Size = New System.Drawing.Size(26, 26)
        Me.btn_pause.TabIndex = 105
        Me.btn_pause.Tag = "fett"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_pause, "mp3 Pause (zum Testen)")
        Me.btn_pause.UseVisualStyleBackColor = False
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
        Me.btn_play.Location = New System.Drawing.Point(43, 15)
        Me.btn_play.Name = "btn_play"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_play, True)
        Me.btn_play.Size = New System.Drawing.Size(26, 26)
        Me.btn_play.TabIndex = 104
        Me.btn_play.Tag = "fett"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_play, "mp3 Play (zum Testen)")
        Me.btn_play.UseMnemonic = False
        Me.btn_play.UseVisualStyleBackColor = False
        '
        'des_LinieOben
        '
        Me.des_LinieOben.BackColor = System.Drawing.Color.White
        Me.des_LinieOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_LinieOben.Location = New System.Drawing.Point(1, 59)
        Me.des_LinieOben.Name = "des_LinieOben"
        Me.des_LinieOben.Size = New System.Drawing.Size(347, 1)
        Me.des_LinieOben.TabIndex = 92
        Me.des_LinieOben.Text = "Label2"
        '
        'des_LinieUnten
        '
        Me.des_LinieUnten.BackColor = System.Drawing.Color.White
        Me.des_LinieUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_LinieUnten.Location = New System.Drawing.Point(1, 307)
        Me.des_LinieUnten.Name = "des_LinieUnten"
        Me.des_LinieUnten.Size = New System.Drawing.Size(347, 1)
        Me.des_LinieUnten.TabIndex = 88
        Me.des_LinieUnten.Text = "Label2"
        '
        'des_RahmenRechts
        '
        Me.des_RahmenRechts.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenRechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenRechts.Location = New System.Drawing.Point(348, 0)
        Me.des_RahmenRechts.Name = "des_RahmenRechts"
        Me.des_RahmenRechts.Size = New System.Drawing.Size(1, 364)
        Me.des_RahmenRechts.TabIndex = 87
        Me.des_RahmenRechts.Text = "Label2"
        '
        'des_RahmenLinks
        '
        Me.des_RahmenLinks.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenLinks.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenLinks.Name = "des_RahmenLinks"
        Me.des_RahmenLinks.Size = New System.Drawing.Size(1, 364)
        Me.des_RahmenLinks.TabIndex = 86
        Me.des_RahmenLinks.Text = "Label2"
        '
        'des_RahmenUnten
        '
        Me.des_RahmenUnten.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenUnten.Location = New System.Drawing.Point(0, 363)
        Me.des_RahmenUnten.Name = "des_RahmenUnten"
        Me.des_RahmenUnten.Size = New System.Drawing.Size(348, 1)
        Me.des_RahmenUnten.TabIndex = 85
        Me.des_RahmenUnten.Text = "Label2"
        '
        'des_RahmenOben
        '
        Me.des_RahmenOben.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenOben.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenOben.Name = "des_RahmenOben"
        Me.des_RahmenOben.Size = New System.Drawing.Size(348, 1)
        Me.des_RahmenOben.TabIndex = 84
        Me.des_RahmenOben.Text = "Label2"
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
        Me.des_Titel.Size = New System.Drawing.Size(347, 58)
        Me.des_Titel.TabIndex = 91
        Me.des_Titel.UseVisualStyleBackColor = False
        '
        'des_Navi
        '
        Me.des_Navi.BackgroundImage = My.Resources.Resources.sw_bgnavi
        Me.des_Navi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Navi.FlatAppearance.BorderSize = 0
        Me.des_Navi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Navi.Location = New System.Drawing.Point(1, 292)
        Me.des_Navi.Name = "des_Navi"
        Me.des_Navi.Size = New System.Drawing.Size(347, 15)
        Me.des_Navi.TabIndex = 90
        Me.des_Navi.UseVisualStyleBackColor = True
        '
        'des_Fuss
        '
        Me.des_Fuss.BackgroundImage = My.Resources.Resources.sw_bgfuss
        Me.des_Fuss.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Fuss.FlatAppearance.BorderSize = 0
        Me.des_Fuss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Fuss.Location = New System.Drawing.Point(1, 307)
        Me.des_Fuss.Name = "des_Fuss"
        Me.des_Fuss.Size = New System.Drawing.Size(347, 56)
        Me.des_Fuss.TabIndex = 89
        Me.des_Fuss.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btn_Entfernen)
        Me.GroupBox1.Controls.Add(Me.btn_Merken)
        Me.GroupBox1.Controls.Add(Me.cmb_CntDwnPresets)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 233)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(324, 52)
        Me.GroupBox1.TabIndex = 93
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Voreinstellungen"
        '
        'btn_Entfernen
        '
        Me.btn_Entfernen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_Entfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_Entfernen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Entfernen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_Entfernen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_Entfernen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Entfernen.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Entfernen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Entfernen.Location = New System.Drawing.Point(152, 16)
        Me.btn_Entfernen.Name = "btn_Entfernen"
        Me.btn_Entfernen.Size = New System.Drawing.Size(80, 26)
        Me.btn_Entfernen.TabIndex = 4
        Me.btn_Entfernen.Text = "&Entfernen"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_Entfernen, "Voreinstellung entfernen")
        Me.btn_Entfernen.UseVisualStyleBackColor = False
        '
        'btn_Merken
        '
        Me.btn_Merken.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_Merken.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_Merken.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Merken.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_Merken.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_Merken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Merken.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Merken.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Merken.Location = New System.Drawing.Point(238, 16)
        Me.btn_Merken.Name = "btn_Merken"
        Me.btn_Merken.Size = New System.Drawing.Size(80, 26)
        Me.btn_Merken.TabIndex = 3
        Me.btn_Merken.Text = "&Merken"
        Me.tt_CntDwnOpts.SetToolTip(Me.btn_Merken, "Voreinstellung merken")
        Me.btn_Merken.UseVisualStyleBackColor = False
        '
        'cmb_CntDwnPresets
        '
        Me.cmb_CntDwnPresets.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cmb_CntDwnPresets.FormattingEnabled = True
        Me.cmb_CntDwnPresets.Location = New System.Drawing.Point(9, 19)
        Me.cmb_CntDwnPresets.Name = "cmb_CntDwnPresets"
        Me.cmb_CntDwnPresets.Size = New System.Drawing.Size(137, 21)
        Me.cmb_CntDwnPresets.TabIndex = 0
        Me.tt_CntDwnOpts.SetToolTip(Me.cmb_CntDwnPresets, "Voreinstellungen wählen")
        '
        'bx_signal
        '
        Me.bx_signal.BackColor = System.Drawing.Color.Transparent
        Me.bx_signal.Controls.Add(Me.lbl_Dateiname)
        Me.bx_signal.Controls.Add(Me.btn_mp3auf)
        Me.bx_signal.Controls.Add(Me.btn_stop)
        Me.bx_signal.Controls.Add(Me.btn_pause)
        Me.bx_signal.Controls.Add(Me.btn_play)
        Me.bx_signal.Controls.Add(Me.chk_TonAmEnde)
        Me.bx_signal.Location = New System.Drawing.Point(137, 170)
        Me.bx_signal.Name = "bx_signal"
        Me.bx_signal.Size = New System.Drawing.Size(200, 66)
        Me.bx_signal.TabIndex = 94
        Me.bx_signal.TabStop = False
        Me.bx_signal.Text = "Signal"
        '
        'lbl_Dateiname
        '
        Me.lbl_Dateiname.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lbl_Dateiname.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Dateiname.Location = New System.Drawing.Point(12, 45)
        Me.lbl_Dateiname.Name = "lbl_Dateiname"
        Me.lbl_Dateiname.Size = New System.Drawing.Size(181, 15)
        Me.lbl_Dateiname.TabIndex = 108
        Me.lbl_Dateiname.Text = "Dateiname"
        Me.tt_CntDwnOpts.SetToolTip(Me.lbl_Dateiname, "Hier wird der Dateiname angezeigt, der als Signal (mp3) geladen ist.")
        '
        'chk_TonAmEnde
        '
        Me.chk_TonAmEnde.AutoSize = True
        Me.chk_TonAmEnde.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chk_TonAmEnde.Checked = True
        Me.chk_TonAmEnde.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TonAmEnde.Location = New System.Drawing.Point(124, 14)
        Me.chk_TonAmEnde.Name = "chk_TonAmEnde"
        Me.chk_TonAmEnde.Size = New System.Drawing.Size(71, 30)
        Me.chk_TonAmEnde.TabIndex = 109
        Me.chk_TonAmEnde.Text = "am Ende" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "abspielen"
        Me.tt_CntDwnOpts.SetToolTip(Me.chk_TonAmEnde, "mp3 am Ende des CountDowns abspielen?)")
        Me.chk_TonAmEnde.UseVisualStyleBackColor = True
        '
        'tt_CntDwnOpts
        '
        Me.tt_CntDwnOpts.AutoPopDelay = 5000
        Me.tt_CntDwnOpts.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.tt_CntDwnOpts.InitialDelay = 50
        Me.tt_CntDwnOpts.ReshowDelay = 10
        '
        'oft_OpenAudio
        '
        Me.oft_OpenAudio.FileName = "OpenFileDialog1"
        '
        'gTBar_CntDwnOpac
        '
        Me.gTBar_CntDwnOpac.AButColorA = System.Drawing.Color.Transparent
        Me.gTBar_CntDwnOpac.AButColorB = System.Drawing.Color.Transparent
        Me.gTBar_CntDwnOpac.AButColorBorder = System.Drawing.Color.Transparent
        Me.gTBar_CntDwnOpac.ArrowColorDown = System.Drawing.Color.Transparent
        Me.gTBar_CntDwnOpac.ArrowColorHover = System.Drawing.Color.Transparent
        Me.gTBar_CntDwnOpac.ArrowColorUp = System.Drawing.Color.Transparent
        Me.gTBar_CntDwnOpac.BackColor = System.Drawing.Color.Transparent
        Me.gTBar_CntDwnOpac.BorderColor = System.Drawing.Color.Black
        Me.gTBar_CntDwnOpac.BorderShow = False
        Me.gTBar_CntDwnOpac.BrushDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.gTBar_CntDwnOpac.BrushStyle = gTrackBar.gTrackBar.eBrushStyle.Solid
        Me.gTBar_CntDwnOpac.ChangeLarge = 10
        Me.gTBar_CntDwnOpac.ChangeSmall = 1
        Me.gTBar_CntDwnOpac.ColorDown = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.gTBar_CntDwnOpac.ColorDownBorder = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.gTBar_CntDwnOpac.ColorDownHiLt = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.gTBar_CntDwnOpac.ColorHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gTBar_CntDwnOpac.ColorHoverBorder = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.gTBar_CntDwnOpac.ColorHoverHiLt = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.gTBar_CntDwnOpac.ColorUp = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_CntDwnOpac.ColorUpBorder = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_CntDwnOpac.ColorUpHiLt = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.gTBar_CntDwnOpac.FloatValue = False
        Me.gTBar_CntDwnOpac.FloatValueFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gTBar_CntDwnOpac.FloatValueFontColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.gTBar_CntDwnOpac.Label = Nothing
        Me.gTBar_CntDwnOpac.LabelAlighnment = System.Drawing.StringAlignment.Near
        Me.gTBar_CntDwnOpac.LabelColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.gTBar_CntDwnOpac.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gTBar_CntDwnOpac.LabelPadding = New System.Windows.Forms.Padding(3)
        Me.gTBar_CntDwnOpac.LabelShow = False
        Me.gTBar_CntDwnOpac.Location = New System.Drawing.Point(-10, 96)
        Me.gTBar_CntDwnOpac.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gTBar_CntDwnOpac.MaxValue = 100
        Me.gTBar_CntDwnOpac.MinValue = 0
        Me.gTBar_CntDwnOpac.Name = "gTBar_CntDwnOpac"
        Me.gTBar_CntDwnOpac.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.gTBar_CntDwnOpac.ShowFocus = False
        Me.gTBar_CntDwnOpac.Size = New System.Drawing.Size(220, 14)
        Me.gTBar_CntDwnOpac.SliderCapEnd = System.Drawing.Drawing2D.LineCap.RoundAnchor
        Me.gTBar_CntDwnOpac.SliderCapStart = System.Drawing.Drawing2D.LineCap.RoundAnchor
        Me.gTBar_CntDwnOpac.SliderColorHigh = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gTBar_CntDwnOpac.SliderColorLow = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gTBar_CntDwnOpac.SliderFocalPt = CType(resources.GetObject("gTBar_CntDwnOpac.SliderFocalPt"), System.Drawing.PointF)
        Me.gTBar_CntDwnOpac.SliderHighlightPt = CType(resources.GetObject("gTBar_CntDwnOpac.SliderHighlightPt"), System.Drawing.PointF)
        Me.gTBar_CntDwnOpac.SliderShape = gTrackBar.gTrackBar.eShape.Circle
        Me.gTBar_CntDwnOpac.SliderSize = New System.Drawing.Size(10, 10)
        Me.gTBar_CntDwnOpac.SliderWidth = 2
        Me.gTBar_CntDwnOpac.TabIndex = 112
        Me.gTBar_CntDwnOpac.TickColor = System.Drawing.Color.DarkGray
        Me.gTBar_CntDwnOpac.TickInterval = 10
        Me.gTBar_CntDwnOpac.TickType = gTrackBar.gTrackBar.eTickType.Both
        Me.gTBar_CntDwnOpac.TickWidth = 1
        Me.tt_CntDwnOpts.SetToolTip(Me.gTBar_CntDwnOpac, "Transparenz des CountDowns")
        Me.gTBar_CntDwnOpac.UpDownAutoWidth = True
        Me.gTBar_CntDwnOpac.UpDownWidth = 16
        Me.gTBar_CntDwnOpac.Value = 100
        Me.gTBar_CntDwnOpac.ValueBox = gTrackBar.gTrackBar.eValueBox.Above
        Me.gTBar_CntDwnOpac.ValueBoxBackColor = System.Drawing.Color.White
        Me.gTBar_CntDwnOpac.ValueBoxBorder = System.Drawing.Color.MediumBlue
        Me.gTBar_CntDwnOpac.ValueBoxFont = New System.Drawing.Font("Arial", 8.25!)
        Me.gTBar_CntDwnOpac.ValueBoxFontColor = System.Drawing.Color.MediumBlue
        Me.gTBar_CntDwnOpac.ValueBoxShape = gTrackBar.gTrackBar.eShape.Rectangle
        Me.gTBar_CntDwnOpac.ValueBoxSize = New System.Drawing.Size(0, 0)
        '
        'CntDwnOptionen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.FensterHintergrund
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(349, 364)
        Me.Controls.Add(Me.des_LinieOben)
        Me.Controls.Add(Me.des_RahmenRechts)
        Me.Controls.Add(Me.des_RahmenLinks)
        Me.Controls.Add(Me.des_RahmenUnten)
        Me.Controls.Add(Me.des_RahmenOben)
        Me.Controls.Add(Me.btn_help)
        Me.Controls.Add(Me.btn_Hilfe)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.Titel)
        Me.Controls.Add(Me.bx_Position)
        Me.Controls.Add(Me.des_LinieUnten)
        Me.Controls.Add(Me.des_Navi)
        Me.Controls.Add(Me.des_Fuss)
        Me.Controls.Add(Me.des_Titel)
        Me.Controls.Add(Me.bx_Erscheinungsbild)
        Me.Controls.Add(Me.bx_signal)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CntDwnOptionen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CountDown einstellen"
        Me.bx_Position.ResumeLayout(False)
        Me.bx_Position.PerformLayout()
        CType(Me.nud_CntDwnHoch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_CntDwnBreit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_CntDwnGroesse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bx_Erscheinungsbild.ResumeLayout(False)
        Me.bx_Erscheinungsbild.PerformLayout()
        CType(Me.pb_FarbeZeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_FarbeHG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_RahmenStark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_FarbeRahmen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_FarbeVG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.bx_signal.ResumeLayout(False)
        Me.bx_signal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bx_Position As System.Windows.Forms.GroupBox
    Friend WithEvents chk_2terBildS As System.Windows.Forms.CheckBox
    Friend WithEvents nud_CntDwnGroesse As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Groesse As System.Windows.Forms.Label
    Friend WithEvents bx_Erscheinungsbild As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Rahmenstaerke As System.Windows.Forms.Label
    Friend WithEvents chk_Rahmen As System.Windows.Forms.CheckBox
    Friend WithEvents pb_FarbeRahmen As System.Windows.Forms.PictureBox
    Friend WithEvents pb_FarbeVG As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Rahmen As System.Windows.Forms.Label
    Friend WithEvents lbl_Vg As System.Windows.Forms.Label
    Friend WithEvents lbl_Hg As System.Windows.Forms.Label
    Friend WithEvents pb_FarbeHG As System.Windows.Forms.PictureBox
    Friend WithEvents Titel As System.Windows.Forms.Label
    Friend WithEvents il_CntPosBtns As System.Windows.Forms.ImageList
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_Hilfe As System.Windows.Forms.Button
    Friend WithEvents btn_help As System.Windows.Forms.Button
    Friend WithEvents hp_iW1Hilfe As System.Windows.Forms.HelpProvider
    Friend WithEvents des_LinieOben As System.Windows.Forms.Label
    Friend WithEvents des_LinieUnten As System.Windows.Forms.Label
    Friend WithEvents des_RahmenRechts As System.Windows.Forms.Label
    Friend WithEvents des_RahmenLinks As System.Windows.Forms.Label
    Friend WithEvents des_RahmenUnten As System.Windows.Forms.Label
    Friend WithEvents des_RahmenOben As System.Windows.Forms.Label
    Friend WithEvents des_Titel As System.Windows.Forms.Button
    Friend WithEvents des_Navi As System.Windows.Forms.Button
    Friend WithEvents des_Fuss As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Merken As System.Windows.Forms.Button
    Friend WithEvents cmb_CntDwnPresets As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Entfernen As System.Windows.Forms.Button
    Friend WithEvents nud_RahmenStark As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_UpDown As System.Windows.Forms.Label
    Friend WithEvents lbl_UhrBalken As System.Windows.Forms.Label
    Friend WithEvents btn_up As System.Windows.Forms.Button
    Friend WithEvents btn_down As System.Windows.Forms.Button
    Friend WithEvents btn_balken As System.Windows.Forms.Button
    Friend WithEvents btn_uhr As System.Windows.Forms.Button
    Friend WithEvents bx_signal As System.Windows.Forms.GroupBox
    Friend WithEvents btn_mp3auf As System.Windows.Forms.Button
    Friend WithEvents btn_stop As System.Windows.Forms.Button
    Friend WithEvents btn_pause As System.Windows.Forms.Button
    Friend WithEvents btn_play As System.Windows.Forms.Button
    Friend WithEvents lbl_Dateiname As System.Windows.Forms.Label
    Friend WithEvents chk_TonAmEnde As System.Windows.Forms.CheckBox
    Friend WithEvents nud_CntDwnHoch As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_CntDwnBreit As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_hoch As System.Windows.Forms.Label
    Friend WithEvents lbl_breit As System.Windows.Forms.Label
    Friend WithEvents lbl_x As System.Windows.Forms.Label
    Friend WithEvents btn_ZeitAnAus As System.Windows.Forms.Button
    Friend WithEvents lbl_zeit As System.Windows.Forms.Label
    Friend WithEvents pb_FarbeZeit As System.Windows.Forms.PictureBox
    Friend WithEvents btn_ColorChange As System.Windows.Forms.Button
    Friend WithEvents gTBar_CntDwnOpac As gTrackBar.gTrackBar
    Friend WithEvents tt_CntDwnOpts As System.Windows.Forms.ToolTip
    Friend WithEvents oft_OpenAudio As System.Windows.Forms.OpenFileDialog
End Class
