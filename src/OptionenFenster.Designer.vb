<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionenFenster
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionenFenster))
        Me.Titel = New System.Windows.Forms.Label
        Me.btn_ok = New System.Windows.Forms.Button
        Me.chk_tooltips = New System.Windows.Forms.CheckBox
        Me.WertSchrift = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.WertEinzug = New System.Windows.Forms.NumericUpDown
        Me.chk_PraesVerz = New System.Windows.Forms.CheckBox
        Me.chk_iW1Verz = New System.Windows.Forms.CheckBox
        Me.nud_PraesVerz = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.nud_iW1Verz = New System.Windows.Forms.NumericUpDown
        Me.btn_hilfe = New System.Windows.Forms.Button
        Me.btn_dynhelp = New System.Windows.Forms.Button
        Me.hp_iW1Hilfe = New System.Windows.Forms.HelpProvider
        Me.btn_Updates = New System.Windows.Forms.Button
        Me.des_RahmenRechts = New System.Windows.Forms.Label
        Me.des_RahmenLinks = New System.Windows.Forms.Label
        Me.des_RahmenUnten = New System.Windows.Forms.Label
        Me.des_RahmenOben = New System.Windows.Forms.Label
        Me.des_LinieOben = New System.Windows.Forms.Label
        Me.des_LinieUnten = New System.Windows.Forms.Label
        Me.des_Navi = New System.Windows.Forms.Button
        Me.des_Fuss = New System.Windows.Forms.Button
        Me.des_Titel = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.grb_Updates = New System.Windows.Forms.GroupBox
        Me.chk_Updates = New System.Windows.Forms.CheckBox
        CType(Me.WertSchrift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WertEinzug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_PraesVerz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_iW1Verz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb_Updates.SuspendLayout()
        Me.SuspendLayout()
        '
        'Titel
        '
        Me.Titel.AutoSize = True
        Me.Titel.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titel.ForeColor = System.Drawing.Color.White
        Me.Titel.Location = New System.Drawing.Point(12, 26)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(100, 26)
        Me.Titel.TabIndex = 6
        Me.Titel.Text = "Optionen"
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
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_ok, "html/Optionen.html#Ok")
        Me.btn_ok.Location = New System.Drawing.Point(128, 302)
        Me.btn_ok.Name = "btn_ok"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_ok, True)
        Me.btn_ok.Size = New System.Drawing.Size(80, 30)
        Me.btn_ok.TabIndex = 4
        Me.btn_ok.Text = "&Ok"
        Me.btn_ok.UseVisualStyleBackColor = False
        '
        'chk_tooltips
        '
        Me.chk_tooltips.AutoSize = True
        Me.chk_tooltips.BackColor = System.Drawing.Color.Transparent
        Me.chk_tooltips.Checked = True
        Me.chk_tooltips.CheckState = System.Windows.Forms.CheckState.Checked
        Me.hp_iW1Hilfe.SetHelpString(Me.chk_tooltips, "html/Optionen.html#ToolTip")
        Me.chk_tooltips.Location = New System.Drawing.Point(217, 71)
        Me.chk_tooltips.Name = "chk_tooltips"
        Me.hp_iW1Hilfe.SetShowHelp(Me.chk_tooltips, True)
        Me.chk_tooltips.Size = New System.Drawing.Size(122, 17)
        Me.chk_tooltips.TabIndex = 0
        Me.chk_tooltips.Text = "ToolTips einblenden"
        Me.chk_tooltips.UseVisualStyleBackColor = False
        '
        'WertSchrift
        '
        Me.hp_iW1Hilfe.SetHelpString(Me.WertSchrift, "html/Optionen.html#Schrift")
        Me.WertSchrift.Location = New System.Drawing.Point(20, 146)
        Me.WertSchrift.Name = "WertSchrift"
        Me.hp_iW1Hilfe.SetShowHelp(Me.WertSchrift, True)
        Me.WertSchrift.Size = New System.Drawing.Size(40, 20)
        Me.WertSchrift.TabIndex = 1
        Me.WertSchrift.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.WertSchrift.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.hp_iW1Hilfe.SetHelpString(Me.Label1, "html/Optionen.html#Schrift")
        Me.Label1.Location = New System.Drawing.Point(64, 146)
        Me.Label1.Name = "Label1"
        Me.hp_iW1Hilfe.SetShowHelp(Me.Label1, True)
        Me.Label1.Size = New System.Drawing.Size(118, 31)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Schrittweite Schrift vergrößern/verkleinern"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.hp_iW1Hilfe.SetHelpString(Me.Label2, "html/Optionen.html#Einzug")
        Me.Label2.Location = New System.Drawing.Point(65, 178)
        Me.Label2.Name = "Label2"
        Me.hp_iW1Hilfe.SetShowHelp(Me.Label2, True)
        Me.Label2.Size = New System.Drawing.Size(118, 31)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Schrittweite Einzug vergrößern/verkleinern"
        '
        'WertEinzug
        '
        Me.hp_iW1Hilfe.SetHelpString(Me.WertEinzug, "html/Optionen.html#Einzug")
        Me.WertEinzug.Location = New System.Drawing.Point(20, 178)
        Me.WertEinzug.Name = "WertEinzug"
        Me.hp_iW1Hilfe.SetShowHelp(Me.WertEinzug, True)
        Me.WertEinzug.Size = New System.Drawing.Size(40, 20)
        Me.WertEinzug.TabIndex = 2
        Me.WertEinzug.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.WertEinzug.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'chk_PraesVerz
        '
        Me.chk_PraesVerz.BackColor = System.Drawing.Color.Transparent
        Me.chk_PraesVerz.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chk_PraesVerz.Checked = True
        Me.chk_PraesVerz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.hp_iW1Hilfe.SetHelpString(Me.chk_PraesVerz, "html/Optionen.html#Praesentation")
        Me.chk_PraesVerz.Location = New System.Drawing.Point(21, 71)
        Me.chk_PraesVerz.Name = "chk_PraesVerz"
        Me.hp_iW1Hilfe.SetShowHelp(Me.chk_PraesVerz, True)
        Me.chk_PraesVerz.Size = New System.Drawing.Size(181, 46)
        Me.chk_PraesVerz.TabIndex = 9
        Me.chk_PraesVerz.Text = "Automatisch zur Präsentation zurückschalten, wenn der Editor nicht benutzt wird."
        Me.chk_PraesVerz.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chk_PraesVerz.UseVisualStyleBackColor = False
        '
        'chk_iW1Verz
        '
        Me.chk_iW1Verz.BackColor = System.Drawing.Color.Transparent
        Me.chk_iW1Verz.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chk_iW1Verz.Checked = True
        Me.chk_iW1Verz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.hp_iW1Hilfe.SetHelpString(Me.chk_iW1Verz, "html/Optionen.html#miraTraAutoAus")
        Me.chk_iW1Verz.Location = New System.Drawing.Point(217, 120)
        Me.chk_iW1Verz.Name = "chk_iW1Verz"
        Me.hp_iW1Hilfe.SetShowHelp(Me.chk_iW1Verz, True)
        Me.chk_iW1Verz.Size = New System.Drawing.Size(192, 65)
        Me.chk_iW1Verz.TabIndex = 10
        Me.chk_iW1Verz.Text = "Den  elektronischen Notizzettel automatisch ausblenden, wenn er eine Zeitangabe (F" & _
            "ormat ""00:00"") " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enthält."
        Me.chk_iW1Verz.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chk_iW1Verz.UseVisualStyleBackColor = False
        '
        'nud_PraesVerz
        '
        Me.hp_iW1Hilfe.SetHelpString(Me.nud_PraesVerz, "html/Optionen.html#Praesentation")
        Me.nud_PraesVerz.Location = New System.Drawing.Point(22, 114)
        Me.nud_PraesVerz.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nud_PraesVerz.Name = "nud_PraesVerz"
        Me.hp_iW1Hilfe.SetShowHelp(Me.nud_PraesVerz, True)
        Me.nud_PraesVerz.Size = New System.Drawing.Size(38, 20)
        Me.nud_PraesVerz.TabIndex = 11
        Me.nud_PraesVerz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud_PraesVerz.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.hp_iW1Hilfe.SetHelpString(Me.Label3, "html/Optionen.html#Praesentation")
        Me.Label3.Location = New System.Drawing.Point(66, 116)
        Me.Label3.Name = "Label3"
        Me.hp_iW1Hilfe.SetShowHelp(Me.Label3, True)
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Sekunden Verzögerung"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.hp_iW1Hilfe.SetHelpString(Me.Label4, "html/Optionen.html#miraTraAutoAus")
        Me.Label4.Location = New System.Drawing.Point(290, 180)
        Me.Label4.Name = "Label4"
        Me.hp_iW1Hilfe.SetShowHelp(Me.Label4, True)
        Me.Label4.Size = New System.Drawing.Size(108, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Minuten Verzögerung"
        '
        'nud_iW1Verz
        '
        Me.hp_iW1Hilfe.SetHelpString(Me.nud_iW1Verz, "html/Optionen.html#miraTraAutoAus")
        Me.nud_iW1Verz.Location = New System.Drawing.Point(235, 178)
        Me.nud_iW1Verz.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nud_iW1Verz.Name = "nud_iW1Verz"
        Me.hp_iW1Hilfe.SetShowHelp(Me.nud_iW1Verz, True)
        Me.nud_iW1Verz.Size = New System.Drawing.Size(38, 20)
        Me.nud_iW1Verz.TabIndex = 13
        Me.nud_iW1Verz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_hilfe, "html/Optionen.html#Hilfe")
        Me.btn_hilfe.Location = New System.Drawing.Point(214, 302)
        Me.btn_hilfe.Name = "btn_hilfe"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_hilfe, True)
        Me.btn_hilfe.Size = New System.Drawing.Size(80, 30)
        Me.btn_hilfe.TabIndex = 15
        Me.btn_hilfe.Text = "&Hilfe"
        Me.btn_hilfe.UseVisualStyleBackColor = False
        '
        'btn_dynhelp
        '
        Me.btn_dynhelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btn_dynhelp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.btn_dynhelp.FlatAppearance.BorderSize = 2
        Me.btn_dynhelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.btn_dynhelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dynhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_dynhelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_dynhelp, "html/Optionen.html#dynHilfe")
        Me.btn_dynhelp.Image = My.Resources.Resources.ico_help
        Me.btn_dynhelp.Location = New System.Drawing.Point(400, 2)
        Me.btn_dynhelp.Name = "btn_dynhelp"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_dynhelp, True)
        Me.btn_dynhelp.Size = New System.Drawing.Size(20, 20)
        Me.btn_dynhelp.TabIndex = 49
        Me.btn_dynhelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_dynhelp.UseVisualStyleBackColor = False
        '
        'hp_iW1Hilfe
        '
        Me.hp_iW1Hilfe.HelpNamespace = ""
        '
        'btn_Updates
        '
        Me.btn_Updates.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_Updates.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Updates.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_Updates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_Updates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Updates.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Updates.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hp_iW1Hilfe.SetHelpString(Me.btn_Updates, "html/Optionen.html#Ok")
        Me.btn_Updates.Location = New System.Drawing.Point(211, 15)
        Me.btn_Updates.Name = "btn_Updates"
        Me.hp_iW1Hilfe.SetShowHelp(Me.btn_Updates, True)
        Me.btn_Updates.Size = New System.Drawing.Size(170, 26)
        Me.btn_Updates.TabIndex = 5
        Me.btn_Updates.Text = "jetzt nach Updates suchen"
        Me.btn_Updates.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_Updates.UseVisualStyleBackColor = False
        '
        'des_RahmenRechts
        '
        Me.des_RahmenRechts.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenRechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenRechts.Location = New System.Drawing.Point(422, 0)
        Me.des_RahmenRechts.Name = "des_RahmenRechts"
        Me.des_RahmenRechts.Size = New System.Drawing.Size(1, 410)
        Me.des_RahmenRechts.TabIndex = 53
        Me.des_RahmenRechts.Text = "Label2"
        '
        'des_RahmenLinks
        '
        Me.des_RahmenLinks.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenLinks.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenLinks.Name = "des_RahmenLinks"
        Me.des_RahmenLinks.Size = New System.Drawing.Size(1, 410)
        Me.des_RahmenLinks.TabIndex = 52
        Me.des_RahmenLinks.Text = "Label2"
        '
        'des_RahmenUnten
        '
        Me.des_RahmenUnten.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenUnten.Location = New System.Drawing.Point(0, 346)
        Me.des_RahmenUnten.Name = "des_RahmenUnten"
        Me.des_RahmenUnten.Size = New System.Drawing.Size(423, 1)
        Me.des_RahmenUnten.TabIndex = 51
        Me.des_RahmenUnten.Text = "Label2"
        '
        'des_RahmenOben
        '
        Me.des_RahmenOben.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenOben.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenOben.Name = "des_RahmenOben"
        Me.des_RahmenOben.Size = New System.Drawing.Size(423, 1)
        Me.des_RahmenOben.TabIndex = 50
        Me.des_RahmenOben.Text = "Label2"
        '
        'des_LinieOben
        '
        Me.des_LinieOben.BackColor = System.Drawing.Color.White
        Me.des_LinieOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_LinieOben.Location = New System.Drawing.Point(1, 59)
        Me.des_LinieOben.Name = "des_LinieOben"
        Me.des_LinieOben.Size = New System.Drawing.Size(421, 1)
        Me.des_LinieOben.TabIndex = 50
        Me.des_LinieOben.Text = "Label2"
        '
        'des_LinieUnten
        '
        Me.des_LinieUnten.BackColor = System.Drawing.Color.White
        Me.des_LinieUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_LinieUnten.Location = New System.Drawing.Point(1, 287)
        Me.des_LinieUnten.Name = "des_LinieUnten"
        Me.des_LinieUnten.Size = New System.Drawing.Size(421, 1)
        Me.des_LinieUnten.TabIndex = 55
        Me.des_LinieUnten.Text = "Label2"
        '
        'des_Navi
        '
        Me.des_Navi.BackgroundImage = My.Resources.Resources.sw_bgnavi
        Me.des_Navi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Navi.FlatAppearance.BorderSize = 0
        Me.des_Navi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Navi.Location = New System.Drawing.Point(1, 272)
        Me.des_Navi.Name = "des_Navi"
        Me.des_Navi.Size = New System.Drawing.Size(421, 15)
        Me.des_Navi.TabIndex = 57
        Me.des_Navi.UseVisualStyleBackColor = True
        '
        'des_Fuss
        '
        Me.des_Fuss.BackgroundImage = My.Resources.Resources.sw_bgfuss
        Me.des_Fuss.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Fuss.FlatAppearance.BorderSize = 0
        Me.des_Fuss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Fuss.Location = New System.Drawing.Point(1, 288)
        Me.des_Fuss.Name = "des_Fuss"
        Me.des_Fuss.Size = New System.Drawing.Size(421, 58)
        Me.des_Fuss.TabIndex = 57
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
        Me.des_Titel.Size = New System.Drawing.Size(421, 58)
        Me.des_Titel.TabIndex = 58
        Me.des_Titel.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(200, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 140)
        Me.Label5.TabIndex = 59
        '
        'grb_Updates
        '
        Me.grb_Updates.BackColor = System.Drawing.Color.Transparent
        Me.grb_Updates.Controls.Add(Me.btn_Updates)
        Me.grb_Updates.Controls.Add(Me.chk_Updates)
        Me.grb_Updates.Location = New System.Drawing.Point(17, 215)
        Me.grb_Updates.Name = "grb_Updates"
        Me.grb_Updates.Size = New System.Drawing.Size(392, 47)
        Me.grb_Updates.TabIndex = 60
        Me.grb_Updates.TabStop = False
        Me.grb_Updates.Text = "Updates"
        '
        'chk_Updates
        '
        Me.chk_Updates.AutoSize = True
        Me.chk_Updates.Checked = True
        Me.chk_Updates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Updates.Location = New System.Drawing.Point(11, 21)
        Me.chk_Updates.Name = "chk_Updates"
        Me.chk_Updates.Size = New System.Drawing.Size(191, 17)
        Me.chk_Updates.TabIndex = 0
        Me.chk_Updates.Text = "automatisch nach Updates suchen"
        Me.chk_Updates.UseVisualStyleBackColor = True
        '
        'OptionenFenster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(423, 347)
        Me.Controls.Add(Me.grb_Updates)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.des_Navi)
        Me.Controls.Add(Me.des_LinieUnten)
        Me.Controls.Add(Me.des_LinieOben)
        Me.Controls.Add(Me.des_RahmenRechts)
        Me.Controls.Add(Me.des_RahmenLinks)
        Me.Controls.Add(Me.des_RahmenUnten)
        Me.Controls.Add(Me.des_RahmenOben)
        Me.Controls.Add(Me.btn_dynhelp)
        Me.Controls.Add(Me.btn_hilfe)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nud_iW1Verz)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nud_PraesVerz)
        Me.Controls.Add(Me.chk_iW1Verz)
        Me.Controls.Add(Me.chk_PraesVerz)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.WertEinzug)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WertSchrift)
        Me.Controls.Add(Me.chk_tooltips)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.Titel)
        Me.Controls.Add(Me.des_Fuss)
        Me.Controls.Add(Me.des_Titel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "OptionenFenster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iPelveza·I - Optionen"
        Me.TopMost = True
        CType(Me.WertSchrift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WertEinzug, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PraesVerz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_iW1Verz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grb_Updates.ResumeLayout(False)
        Me.grb_Updates.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Titel As System.Windows.Forms.Label
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents chk_tooltips As System.Windows.Forms.CheckBox
    Friend WithEvents WertSchrift As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WertEinzug As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk_PraesVerz As System.Windows.Forms.CheckBox
    Friend WithEvents chk_iW1Verz As System.Windows.Forms.CheckBox
    Friend WithEvents nud_PraesVerz As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nud_iW1Verz As System.Windows.Forms.NumericUpDown
    Friend WithEvents btn_hilfe As System.Windows.Forms.Button
    Friend WithEvents btn_dynhelp As System.Windows.Forms.Button
    Friend WithEvents hp_iW1Hilfe As System.Windows.Forms.HelpProvider
    Friend WithEvents des_RahmenRechts As System.Windows.Forms.Label
    Friend WithEvents des_RahmenLinks As System.Windows.Forms.Label
    Friend WithEvents des_RahmenUnten As System.Windows.Forms.Label
    Friend WithEvents des_RahmenOben As System.Windows.Forms.Label
    Friend WithEvents des_LinieOben As System.Windows.Forms.Label
    Friend WithEvents des_LinieUnten As System.Windows.Forms.Label
    Friend WithEvents des_Navi As System.Windows.Forms.Button
    Friend WithEvents des_Fuss As System.Windows.Forms.Button
    Friend WithEvents des_Titel As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grb_Updates As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Updates As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Updates As System.Windows.Forms.Button
End Class
