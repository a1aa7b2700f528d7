<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UhrEinstellen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UhrEinstellen))
        Me.bx_Position = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.nud_UhrGroesse = New System.Windows.Forms.NumericUpDown()
        Me.chk_2terBildS = New System.Windows.Forms.CheckBox()
        Me.bx_Erscheinungsbild = New System.Windows.Forms.GroupBox()
        Me.btn_Schloss_Striche = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_Schloss_ZeigerUndStriche = New System.Windows.Forms.Button()
        Me.btn_Schloss_Zeiger = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chk_MinPkteAn = New System.Windows.Forms.CheckBox()
        Me.chk_StdStricheAn = New System.Windows.Forms.CheckBox()
        Me.btn_Schloss_ZiffBlatt = New System.Windows.Forms.Button()
        Me.pb_FarbeZBRand = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chk_ZBRandAn = New System.Windows.Forms.CheckBox()
        Me.pb_FarbeZB = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chk_ZBAn = New System.Windows.Forms.CheckBox()
        Me.pb_FarbeMinStr = New System.Windows.Forms.PictureBox()
        Me.pb_FarbeStdStr = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chk_SekAn = New System.Windows.Forms.CheckBox()
        Me.pb_FarbeSekZ = New System.Windows.Forms.PictureBox()
        Me.pb_FarbeMinZ = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pb_FarbeStdZ = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Titel = New System.Windows.Forms.Label()
        Me.il_PosBtns = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_Hilfe = New System.Windows.Forms.Button()
        Me.btn_help = New System.Windows.Forms.Button()
        Me.hp_iW1Hilfe = New System.Windows.Forms.HelpProvider()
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
        Me.cmb_UhrPresets = New System.Windows.Forms.ComboBox()
        Me.grp_Zettel = New System.Windows.Forms.GroupBox()
        Me.pb_ZettelZuUhr = New System.Windows.Forms.PictureBox()
        Me.grp_a = New System.Windows.Forms.GroupBox()
        Me.rb_a_ru = New System.Windows.Forms.RadioButton()
        Me.rb_a_m = New System.Windows.Forms.RadioButton()
        Me.rb_a_lo = New System.Windows.Forms.RadioButton()
        Me.grp_pos = New System.Windows.Forms.GroupBox()
        Me.rb_pos_r = New System.Windows.Forms.RadioButton()
        Me.rb_pos_u = New System.Windows.Forms.RadioButton()
        Me.rb_pos_l = New System.Windows.Forms.RadioButton()
        Me.rb_pos_o = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bx_Position.SuspendLayout()
        CType(Me.nud_UhrGroesse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bx_Erscheinungsbild.SuspendLayout()
        CType(Me.pb_FarbeZBRand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_FarbeZB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_FarbeMinStr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_FarbeStdStr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_FarbeSekZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_FarbeMinZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_FarbeStdZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grp_Zettel.SuspendLayout()
        CType(Me.pb_ZettelZuUhr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_a.SuspendLayout()
        Me.grp_pos.SuspendLayout()
        Me.SuspendLayout()
        '
        'bx_Position
        '
        Me.bx_Position.BackColor = System.Drawing.Color.Transparent
        Me.bx_Position.Controls.Add(Me.Label15)
        Me.bx_Position.Controls.Add(Me.nud_UhrGroesse)
        Me.bx_Position.Controls.Add(Me.chk_2terBildS)
        Me.bx_Position.Location = New System.Drawing.Point(12, 66)
        Me.bx_Position.Name = "bx_Position"
        Me.bx_Position.Size = New System.Drawing.Size(119, 161)
        Me.bx_Position.TabIndex = 0
        Me.bx_Position.TabStop = False
        Me.bx_Position.Text = "Position + Größe"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 105)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Größe:"
        '
        'nud_UhrGroesse
        '
        Me.nud_UhrGroesse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.nud_UhrGroesse.Location = New System.Drawing.Point(51, 103)
        Me.nud_UhrGroesse.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_UhrGroesse.Name = "nud_UhrGroesse"
        Me.nud_UhrGroesse.Size = New System.Drawing.Size(49, 20)
        Me.nud_UhrGroesse.TabIndex = 0
        Me.nud_UhrGroesse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud_UhrGroesse.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'chk_2terBildS
        '
        Me.chk_2terBildS.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chk_2terBildS.Location = New System.Drawing.Point(6, 124)
        Me.chk_2terBildS.Name = "chk_2terBildS"
        Me.chk_2terBildS.Size = New System.Drawing.Size(107, 31)
        Me.chk_2terBildS.TabIndex = 1
        Me.chk_2terBildS.Text = "auf 2. Bildschirm (nicht verfügbar)"
        Me.chk_2terBildS.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chk_2terBildS.UseVisualStyleBackColor = True
        '
        'bx_Erscheinungsbild
        '
        Me.bx_Erscheinungsbild.BackColor = System.Drawing.Color.Transparent
        Me.bx_Erscheinungsbild.Controls.Add(Me.btn_Schloss_Striche)
        Me.bx_Erscheinungsbild.Controls.Add(Me.btn_Schloss_ZeigerUndStriche)
        Me.bx_Erscheinungsbild.Controls.Add(Me.btn_Schloss_Zeiger)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label6)
        Me.bx_Erscheinungsbild.Controls.Add(Me.chk_MinPkteAn)
        Me.bx_Erscheinungsbild.Controls.Add(Me.chk_StdStricheAn)
        Me.bx_Erscheinungsbild.Controls.Add(Me.btn_Schloss_ZiffBlatt)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeZBRand)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label14)
        Me.bx_Erscheinungsbild.Controls.Add(Me.chk_ZBRandAn)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeZB)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label13)
        Me.bx_Erscheinungsbild.Controls.Add(Me.chk_ZBAn)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeMinStr)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeStdStr)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label11)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label12)
        Me.bx_Erscheinungsbild.Controls.Add(Me.chk_SekAn)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeSekZ)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeMinZ)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label10)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label9)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label8)
        Me.bx_Erscheinungsbild.Controls.Add(Me.pb_FarbeStdZ)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label2)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label3)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label4)
        Me.bx_Erscheinungsbild.Controls.Add(Me.Label5)
        Me.bx_Erscheinungsbild.Location = New System.Drawing.Point(137, 66)
        Me.bx_Erscheinungsbild.Name = "bx_Erscheinungsbild"
        Me.bx_Erscheinungsbild.Size = New System.Drawing.Size(199, 161)
        Me.bx_Erscheinungsbild.TabIndex = 1
        Me.bx_Erscheinungsbild.TabStop = False
        Me.bx_Erscheinungsbild.Text = "Farben + Erscheinungsbild"
        '
        'btn_Schloss_Striche
        '
        Me.btn_Schloss_Striche.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Schloss_Striche.FlatAppearance.BorderSize = 0
        Me.btn_Schloss_Striche.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Schloss_Striche.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_Schloss_Striche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Schloss_Striche.ImageKey = "ico_schloss_zu.png"
        Me.btn_Schloss_Striche.ImageList = Me.ImageList1
        Me.btn_Schloss_Striche.Location = New System.Drawing.Point(14, 89)
        Me.btn_Schloss_Striche.Name = "btn_Schloss_Striche"
        Me.btn_Schloss_Striche.Size = New System.Drawing.Size(15, 15)
        Me.btn_Schloss_Striche.TabIndex = 2
        Me.btn_Schloss_Striche.Tag = "0"
        Me.btn_Schloss_Striche.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ico_schloss_zu.png")
        Me.ImageList1.Images.SetKeyName(1, "ico_schloss_auf.png")
        '
        'btn_Schloss_ZeigerUndStriche
        '
        Me.btn_Schloss_ZeigerUndStriche.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Schloss_ZeigerUndStriche.FlatAppearance.BorderSize = 0
        Me.btn_Schloss_ZeigerUndStriche.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Schloss_ZeigerUndStriche.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_Schloss_ZeigerUndStriche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Schloss_ZeigerUndStriche.ImageIndex = 0
        Me.btn_Schloss_ZeigerUndStriche.ImageList = Me.ImageList1
        Me.btn_Schloss_ZeigerUndStriche.Location = New System.Drawing.Point(14, 67)
        Me.btn_Schloss_ZeigerUndStriche.Name = "btn_Schloss_ZeigerUndStriche"
        Me.btn_Schloss_ZeigerUndStriche.Size = New System.Drawing.Size(15, 15)
        Me.btn_Schloss_ZeigerUndStriche.TabIndex = 1
        Me.btn_Schloss_ZeigerUndStriche.Tag = "0"
        Me.btn_Schloss_ZeigerUndStriche.UseVisualStyleBackColor = True
        '
        'btn_Schloss_Zeiger
        '
        Me.btn_Schloss_Zeiger.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Schloss_Zeiger.FlatAppearance.BorderSize = 0
        Me.btn_Schloss_Zeiger.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Schloss_Zeiger.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_Schloss_Zeiger.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Schloss_Zeiger.ImageIndex = 0
        Me.btn_Schloss_Zeiger.ImageList = Me.ImageList1
        Me.btn_Schloss_Zeiger.Location = New System.Drawing.Point(14, 36)
        Me.btn_Schloss_Zeiger.Name = "btn_Schloss_Zeiger"
        Me.btn_Schloss_Zeiger.Size = New System.Drawing.Size(15, 15)
        Me.btn_Schloss_Zeiger.TabIndex = 0
        Me.btn_Schloss_Zeiger.Tag = "0"
        Me.btn_Schloss_Zeiger.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(17, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1, 56)
        Me.Label6.TabIndex = 93
        '
        'chk_MinPkteAn
        '
        Me.chk_MinPkteAn.AutoSize = True
        Me.chk_MinPkteAn.Location = New System.Drawing.Point(149, 97)
        Me.chk_MinPkteAn.Name = "chk_MinPkteAn"
        Me.chk_MinPkteAn.Size = New System.Drawing.Size(40, 17)
        Me.chk_MinPkteAn.TabIndex = 6
        Me.chk_MinPkteAn.Text = "ein"
        Me.chk_MinPkteAn.UseVisualStyleBackColor = True
        '
        'chk_StdStricheAn
        '
        Me.chk_StdStricheAn.AutoSize = True
        Me.chk_StdStricheAn.Checked = True
        Me.chk_StdStricheAn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_StdStricheAn.Location = New System.Drawing.Point(149, 83)
        Me.chk_StdStricheAn.Name = "chk_StdStricheAn"
        Me.chk_StdStricheAn.Size = New System.Drawing.Size(40, 17)
        Me.chk_StdStricheAn.TabIndex = 5
        Me.chk_StdStricheAn.Text = "ein"
        Me.chk_StdStricheAn.UseVisualStyleBackColor = True
        '
        'btn_Schloss_ZiffBlatt
        '
        Me.btn_Schloss_ZiffBlatt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Schloss_ZiffBlatt.FlatAppearance.BorderSize = 0
        Me.btn_Schloss_ZiffBlatt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Schloss_ZiffBlatt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_Schloss_ZiffBlatt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Schloss_ZiffBlatt.ImageIndex = 1
        Me.btn_Schloss_ZiffBlatt.ImageList = Me.ImageList1
        Me.btn_Schloss_ZiffBlatt.Location = New System.Drawing.Point(14, 128)
        Me.btn_Schloss_ZiffBlatt.Name = "btn_Schloss_ZiffBlatt"
        Me.btn_Schloss_ZiffBlatt.Size = New System.Drawing.Size(15, 15)
        Me.btn_Schloss_ZiffBlatt.TabIndex = 3
        Me.btn_Schloss_ZiffBlatt.Tag = "1"
        Me.btn_Schloss_ZiffBlatt.UseVisualStyleBackColor = True
        '
        'pb_FarbeZBRand
        '
        Me.pb_FarbeZBRand.BackColor = System.Drawing.Color.White
        Me.pb_FarbeZBRand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeZBRand.Location = New System.Drawing.Point(130, 135)
        Me.pb_FarbeZBRand.Name = "pb_FarbeZBRand"
        Me.pb_FarbeZBRand.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeZBRand.TabIndex = 74
        Me.pb_FarbeZBRand.TabStop = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(39, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 15)
        Me.Label14.TabIndex = 73
        Me.Label14.Text = "Rand"
        '
        'chk_ZBRandAn
        '
        Me.chk_ZBRandAn.AutoSize = True
        Me.chk_ZBRandAn.Location = New System.Drawing.Point(149, 135)
        Me.chk_ZBRandAn.Name = "chk_ZBRandAn"
        Me.chk_ZBRandAn.Size = New System.Drawing.Size(40, 17)
        Me.chk_ZBRandAn.TabIndex = 8
        Me.chk_ZBRandAn.Text = "ein"
        Me.chk_ZBRandAn.UseVisualStyleBackColor = True
        '
        'pb_FarbeZB
        '
        Me.pb_FarbeZB.BackColor = System.Drawing.Color.White
        Me.pb_FarbeZB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeZB.Location = New System.Drawing.Point(130, 121)
        Me.pb_FarbeZB.Name = "pb_FarbeZB"
        Me.pb_FarbeZB.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeZB.TabIndex = 71
        Me.pb_FarbeZB.TabStop = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(39, 121)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 15)
        Me.Label13.TabIndex = 70
        Me.Label13.Text = "Zifferblatt"
        '
        'chk_ZBAn
        '
        Me.chk_ZBAn.AutoSize = True
        Me.chk_ZBAn.Location = New System.Drawing.Point(149, 121)
        Me.chk_ZBAn.Name = "chk_ZBAn"
        Me.chk_ZBAn.Size = New System.Drawing.Size(40, 17)
        Me.chk_ZBAn.TabIndex = 7
        Me.chk_ZBAn.Text = "ein"
        Me.chk_ZBAn.UseVisualStyleBackColor = True
        '
        'pb_FarbeMinStr
        '
        Me.pb_FarbeMinStr.BackColor = System.Drawing.Color.White
        Me.pb_FarbeMinStr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeMinStr.Location = New System.Drawing.Point(130, 97)
        Me.pb_FarbeMinStr.Name = "pb_FarbeMinStr"
        Me.pb_FarbeMinStr.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeMinStr.TabIndex = 67
        Me.pb_FarbeMinStr.TabStop = False
        '
        'pb_FarbeStdStr
        '
        Me.pb_FarbeStdStr.BackColor = System.Drawing.Color.White
        Me.pb_FarbeStdStr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeStdStr.Location = New System.Drawing.Point(130, 83)
        Me.pb_FarbeStdStr.Name = "pb_FarbeStdStr"
        Me.pb_FarbeStdStr.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeStdStr.TabIndex = 66
        Me.pb_FarbeStdStr.TabStop = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(39, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 15)
        Me.Label11.TabIndex = 64
        Me.Label11.Text = "Minutenstriche"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(39, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 15)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "Stundenstriche"
        '
        'chk_SekAn
        '
        Me.chk_SekAn.AutoSize = True
        Me.chk_SekAn.Location = New System.Drawing.Point(149, 50)
        Me.chk_SekAn.Name = "chk_SekAn"
        Me.chk_SekAn.Size = New System.Drawing.Size(40, 17)
        Me.chk_SekAn.TabIndex = 4
        Me.chk_SekAn.Text = "ein"
        Me.chk_SekAn.UseVisualStyleBackColor = True
        '
        'pb_FarbeSekZ
        '
        Me.pb_FarbeSekZ.BackColor = System.Drawing.Color.White
        Me.pb_FarbeSekZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeSekZ.Location = New System.Drawing.Point(130, 50)
        Me.pb_FarbeSekZ.Name = "pb_FarbeSekZ"
        Me.pb_FarbeSekZ.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeSekZ.TabIndex = 60
        Me.pb_FarbeSekZ.TabStop = False
        '
        'pb_FarbeMinZ
        '
        Me.pb_FarbeMinZ.BackColor = System.Drawing.Color.White
        Me.pb_FarbeMinZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeMinZ.Location = New System.Drawing.Point(130, 36)
        Me.pb_FarbeMinZ.Name = "pb_FarbeMinZ"
        Me.pb_FarbeMinZ.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeMinZ.TabIndex = 59
        Me.pb_FarbeMinZ.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(38, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "Sekundenzeiger"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(39, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 15)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "Minutenzeiger"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(39, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 15)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Stundenzeiger"
        '
        'pb_FarbeStdZ
        '
        Me.pb_FarbeStdZ.BackColor = System.Drawing.Color.White
        Me.pb_FarbeStdZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_FarbeStdZ.Location = New System.Drawing.Point(130, 22)
        Me.pb_FarbeStdZ.Name = "pb_FarbeStdZ"
        Me.pb_FarbeStdZ.Size = New System.Drawing.Size(15, 15)
        Me.pb_FarbeStdZ.TabIndex = 55
        Me.pb_FarbeStdZ.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(23, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 21)
        Me.Label2.TabIndex = 93
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(23, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 21)
        Me.Label3.TabIndex = 93
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(23, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 18)
        Me.Label4.TabIndex = 93
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(23, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 17)
        Me.Label5.TabIndex = 93
        '
        'Titel
        '
        Me.Titel.AutoSize = True
        Me.Titel.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.Titel.Font = New System.Drawing.Font("Trebuchet MS", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titel.ForeColor = System.Drawing.Color.White
        Me.Titel.Location = New System.Drawing.Point(12, 26)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(144, 27)
        Me.Titel.TabIndex = 4
        Me.Titel.Text = "Uhr anpassen"
        '
        'il_PosBtns
        '
        Me.il_PosBtns.ImageStream = CType(resources.GetObject("il_PosBtns.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il_PosBtns.TransparentColor = System.Drawing.Color.Transparent
        Me.il_PosBtns.Images.SetKeyName(0, "ico_uhr_ol.png")
        Me.il_PosBtns.Images.SetKeyName(1, "ico_uhr_oben.png")
        Me.il_PosBtns.Images.SetKeyName(2, "ico_uhr_or.png")
        Me.il_PosBtns.Images.SetKeyName(3, "ico_uhr_links.png")
        Me.il_PosBtns.Images.SetKeyName(4, "ico_uhr_mitte.png")
        Me.il_PosBtns.Images.SetKeyName(5, "ico_uhr_rechts.png")
        Me.il_PosBtns.Images.SetKeyName(6, "ico_uhr_ul.png")
        Me.il_PosBtns.Images.SetKeyName(7, "ico_uhr_unten.png")
        Me.il_PosBtns.Images.SetKeyName(8, "ico_uhr_ur.png")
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
        Me.btn_ok.Location = New System.Drawing.Point(91, 415)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(80, 30)
        Me.btn_ok.TabIndex = 2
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
        Me.btn_Hilfe.Location = New System.Drawing.Point(178, 415)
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
        Me.btn_help.UseVisualStyleBackColor = False
        Me.btn_help.Visible = False
        '
        'hp_iW1Hilfe
        '
        Me.hp_iW1Hilfe.HelpNamespace = ""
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
        Me.des_LinieUnten.Location = New System.Drawing.Point(1, 402)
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
        Me.des_RahmenRechts.Size = New System.Drawing.Size(1, 459)
        Me.des_RahmenRechts.TabIndex = 87
        Me.des_RahmenRechts.Text = "Label2"
        '
        'des_RahmenLinks
        '
        Me.des_RahmenLinks.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenLinks.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenLinks.Name = "des_RahmenLinks"
        Me.des_RahmenLinks.Size = New System.Drawing.Size(1, 459)
        Me.des_RahmenLinks.TabIndex = 86
        Me.des_RahmenLinks.Text = "Label2"
        '
        'des_RahmenUnten
        '
        Me.des_RahmenUnten.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenUnten.Location = New System.Drawing.Point(0, 458)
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
        Me.des_Navi.Location = New System.Drawing.Point(1, 387)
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
        Me.des_Fuss.Location = New System.Drawing.Point(1, 402)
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
        Me.GroupBox1.Controls.Add(Me.cmb_UhrPresets)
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
        Me.btn_Merken.UseVisualStyleBackColor = False
        '
        'cmb_UhrPresets
        '
        Me.cmb_UhrPresets.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cmb_UhrPresets.FormattingEnabled = True
        Me.cmb_UhrPresets.Location = New System.Drawing.Point(9, 19)
        Me.cmb_UhrPresets.Name = "cmb_UhrPresets"
        Me.cmb_UhrPresets.Size = New System.Drawing.Size(137, 21)
        Me.cmb_UhrPresets.TabIndex = 0
        '
        'grp_Zettel
        '
        Me.grp_Zettel.BackColor = System.Drawing.Color.Transparent
        Me.grp_Zettel.Controls.Add(Me.pb_ZettelZuUhr)
        Me.grp_Zettel.Controls.Add(Me.grp_a)
        Me.grp_Zettel.Controls.Add(Me.grp_pos)
        Me.grp_Zettel.Location = New System.Drawing.Point(12, 291)
        Me.grp_Zettel.Name = "grp_Zettel"
        Me.grp_Zettel.Size = New System.Drawing.Size(324, 89)
        Me.grp_Zettel.TabIndex = 94
        Me.grp_Zettel.TabStop = False
        Me.grp_Zettel.Text = "Zettel an Uhr ausrichten"
        '
        'pb_ZettelZuUhr
        '
        Me.pb_ZettelZuUhr.Location = New System.Drawing.Point(237, 21)
        Me.pb_ZettelZuUhr.Name = "pb_ZettelZuUhr"
        Me.pb_ZettelZuUhr.Size = New System.Drawing.Size(80, 60)
        Me.pb_ZettelZuUhr.TabIndex = 97
        Me.pb_ZettelZuUhr.TabStop = False
        '
        'grp_a
        '
        Me.grp_a.Controls.Add(Me.rb_a_ru)
        Me.grp_a.Controls.Add(Me.rb_a_m)
        Me.grp_a.Controls.Add(Me.rb_a_lo)
        Me.grp_a.Enabled = False
        Me.grp_a.Location = New System.Drawing.Point(9, 49)
        Me.grp_a.Name = "grp_a"
        Me.grp_a.Size = New System.Drawing.Size(223, 34)
        Me.grp_a.TabIndex = 0
        Me.grp_a.TabStop = False
        Me.grp_a.Text = "Ausrichtung"
        '
        'rb_a_ru
        '
        Me.rb_a_ru.AutoSize = True
        Me.rb_a_ru.Location = New System.Drawing.Point(161, 13)
        Me.rb_a_ru.Name = "rb_a_ru"
        Me.rb_a_ru.Size = New System.Drawing.Size(52, 17)
        Me.rb_a_ru.TabIndex = 0
        Me.rb_a_ru.Tag = "2"
        Me.rb_a_ru.Text = "unten"
        Me.rb_a_ru.UseVisualStyleBackColor = True
        '
        'rb_a_m
        '
        Me.rb_a_m.AutoSize = True
        Me.rb_a_m.Checked = True
        Me.rb_a_m.Location = New System.Drawing.Point(82, 13)
        Me.rb_a_m.Name = "rb_a_m"
        Me.rb_a_m.Size = New System.Drawing.Size(49, 17)
        Me.rb_a_m.TabIndex = 0
        Me.rb_a_m.TabStop = True
        Me.rb_a_m.Tag = "0"
        Me.rb_a_m.Text = "mittig"
        Me.rb_a_m.UseVisualStyleBackColor = True
        '
        'rb_a_lo
        '
        Me.rb_a_lo.AutoSize = True
        Me.rb_a_lo.Location = New System.Drawing.Point(6, 13)
        Me.rb_a_lo.Name = "rb_a_lo"
        Me.rb_a_lo.Size = New System.Drawing.Size(49, 17)
        Me.rb_a_lo.TabIndex = 0
        Me.rb_a_lo.Tag = "1"
        Me.rb_a_lo.Text = "oben"
        Me.rb_a_lo.UseVisualStyleBackColor = True
        '
        'grp_pos
        '
        Me.grp_pos.Controls.Add(Me.rb_pos_r)
        Me.grp_pos.Controls.Add(Me.rb_pos_u)
        Me.grp_pos.Controls.Add(Me.rb_pos_l)
        Me.grp_pos.Controls.Add(Me.rb_pos_o)
        Me.grp_pos.Enabled = False
        Me.grp_pos.Location = New System.Drawing.Point(9, 15)
        Me.grp_pos.Name = "grp_pos"
        Me.grp_pos.Size = New System.Drawing.Size(223, 34)
        Me.grp_pos.TabIndex = 0
        Me.grp_pos.TabStop = False
        Me.grp_pos.Text = "Position"
        '
        'rb_pos_r
        '
        Me.rb_pos_r.AutoSize = True
        Me.rb_pos_r.Location = New System.Drawing.Point(162, 13)
        Me.rb_pos_r.Name = "rb_pos_r"
        Me.rb_pos_r.Size = New System.Drawing.Size(54, 17)
        Me.rb_pos_r.TabIndex = 0
        Me.rb_pos_r.Tag = "3"
        Me.rb_pos_r.Text = "rechts"
        Me.rb_pos_r.UseVisualStyleBackColor = True
        '
        'rb_pos_u
        '
        Me.rb_pos_u.AutoSize = True
        Me.rb_pos_u.Location = New System.Drawing.Point(58, 13)
        Me.rb_pos_u.Name = "rb_pos_u"
        Me.rb_pos_u.Size = New System.Drawing.Size(52, 17)
        Me.rb_pos_u.TabIndex = 0
        Me.rb_pos_u.Tag = "4"
        Me.rb_pos_u.Text = "unten"
        Me.rb_pos_u.UseVisualStyleBackColor = True
        '
        'rb_pos_l
        '
        Me.rb_pos_l.AutoSize = True
        Me.rb_pos_l.Checked = True
        Me.rb_pos_l.Location = New System.Drawing.Point(111, 13)
        Me.rb_pos_l.Name = "rb_pos_l"
        Me.rb_pos_l.Size = New System.Drawing.Size(46, 17)
        Me.rb_pos_l.TabIndex = 0
        Me.rb_pos_l.TabStop = True
        Me.rb_pos_l.Tag = "1"
        Me.rb_pos_l.Text = "links"
        Me.rb_pos_l.UseVisualStyleBackColor = True
        '
        'rb_pos_o
        '
        Me.rb_pos_o.AutoSize = True
        Me.rb_pos_o.Location = New System.Drawing.Point(6, 13)
        Me.rb_pos_o.Name = "rb_pos_o"
        Me.rb_pos_o.Size = New System.Drawing.Size(49, 17)
        Me.rb_pos_o.TabIndex = 0
        Me.rb_pos_o.Tag = "2"
        Me.rb_pos_o.Text = "oben"
        Me.rb_pos_o.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(277, 424)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'UhrEinstellen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.FensterHintergrund
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(349, 459)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grp_Zettel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.des_LinieOben)
        Me.Controls.Add(Me.des_RahmenRechts)
        Me.Controls.Add(Me.des_RahmenLinks)
        Me.Controls.Add(Me.des_RahmenUnten)
        Me.Controls.Add(Me.des_RahmenOben)
        Me.Controls.Add(Me.btn_help)
        Me.Controls.Add(Me.btn_Hilfe)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.Titel)
        Me.Controls.Add(Me.bx_Erscheinungsbild)
        Me.Controls.Add(Me.bx_Position)
        Me.Controls.Add(Me.des_LinieUnten)
        Me.Controls.Add(Me.des_Navi)
        Me.Controls.Add(Me.des_Fuss)
        Me.Controls.Add(Me.des_Titel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "UhrEinstellen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UhrEinstellen"
        Me.bx_Position.ResumeLayout(False)
        Me.bx_Position.PerformLayout()
        CType(Me.nud_UhrGroesse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bx_Erscheinungsbild.ResumeLayout(False)
        Me.bx_Erscheinungsbild.PerformLayout()
        CType(Me.pb_FarbeZBRand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_FarbeZB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_FarbeMinStr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_FarbeStdStr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_FarbeSekZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_FarbeMinZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_FarbeStdZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.grp_Zettel.ResumeLayout(False)
        CType(Me.pb_ZettelZuUhr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_a.ResumeLayout(False)
        Me.grp_a.PerformLayout()
        Me.grp_pos.ResumeLayout(False)
        Me.grp_pos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bx_Position As System.Windows.Forms.GroupBox
    Friend WithEvents chk_2terBildS As System.Windows.Forms.CheckBox
    Friend WithEvents nud_UhrGroesse As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents bx_Erscheinungsbild As System.Windows.Forms.GroupBox
    Friend WithEvents pb_FarbeZBRand As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chk_ZBRandAn As System.Windows.Forms.CheckBox
    Friend WithEvents pb_FarbeZB As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chk_ZBAn As System.Windows.Forms.CheckBox
    Friend WithEvents pb_FarbeMinStr As System.Windows.Forms.PictureBox
    Friend WithEvents pb_FarbeStdStr As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chk_SekAn As System.Windows.Forms.CheckBox
    Friend WithEvents pb_FarbeSekZ As System.Windows.Forms.PictureBox
    Friend WithEvents pb_FarbeMinZ As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pb_FarbeStdZ As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btn_Schloss_ZiffBlatt As System.Windows.Forms.Button
    Friend WithEvents btn_Schloss_Striche As System.Windows.Forms.Button
    Friend WithEvents btn_Schloss_ZeigerUndStriche As System.Windows.Forms.Button
    Friend WithEvents btn_Schloss_Zeiger As System.Windows.Forms.Button
    Friend WithEvents Titel As System.Windows.Forms.Label
    Friend WithEvents il_PosBtns As System.Windows.Forms.ImageList
    Friend WithEvents chk_MinPkteAn As System.Windows.Forms.CheckBox
    Friend WithEvents chk_StdStricheAn As System.Windows.Forms.CheckBox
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
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Merken As System.Windows.Forms.Button
    Friend WithEvents cmb_UhrPresets As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Entfernen As System.Windows.Forms.Button
    Friend WithEvents grp_Zettel As System.Windows.Forms.GroupBox
    Friend WithEvents grp_pos As System.Windows.Forms.GroupBox
    Friend WithEvents rb_pos_o As System.Windows.Forms.RadioButton
    Friend WithEvents rb_pos_r As System.Windows.Forms.RadioButton
    Friend WithEvents rb_pos_u As System.Windows.Forms.RadioButton
    Friend WithEvents rb_pos_l As System.Windows.Forms.RadioButton
    Friend WithEvents grp_a As System.Windows.Forms.GroupBox
    Friend WithEvents rb_a_ru As System.Windows.Forms.RadioButton
    Friend WithEvents rb_a_m As System.Windows.Forms.RadioButton
    Friend WithEvents rb_a_lo As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pb_ZettelZuUhr As System.Windows.Forms.PictureBox
End Class
