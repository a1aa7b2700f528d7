<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateFenster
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdateFenster))
        Me.des_RahmenUnten = New System.Windows.Forms.Label
        Me.des_LinieUnten = New System.Windows.Forms.Label
        Me.des_LinieOben = New System.Windows.Forms.Label
        Me.des_RahmenRechts = New System.Windows.Forms.Label
        Me.des_RahmenLinks = New System.Windows.Forms.Label
        Me.des_RahmenOben = New System.Windows.Forms.Label
        Me.Titel = New System.Windows.Forms.Label
        Me.des_Titel = New System.Windows.Forms.Button
        Me.des_Navi = New System.Windows.Forms.Button
        Me.des_Fuss = New System.Windows.Forms.Button
        Me.rtb_NeueFeatures = New System.Windows.Forms.RichTextBox
        Me.lbl_vorab = New System.Windows.Forms.Label
        Me.btn_Nein = New System.Windows.Forms.Button
        Me.lbl_danach = New System.Windows.Forms.Label
        Me.chk_keineUpdatePrf = New System.Windows.Forms.CheckBox
        Me.lbl_Abspann2 = New System.Windows.Forms.Label
        Me.btn_HoPa = New System.Windows.Forms.Button
        Me.btn_SetupDownload = New System.Windows.Forms.Button
        Me.sfd_SetupSpeichern = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'des_RahmenUnten
        '
        Me.des_RahmenUnten.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenUnten.Location = New System.Drawing.Point(0, 486)
        Me.des_RahmenUnten.Name = "des_RahmenUnten"
        Me.des_RahmenUnten.Size = New System.Drawing.Size(392, 1)
        Me.des_RahmenUnten.TabIndex = 81
        Me.des_RahmenUnten.Text = "Label2"
        '
        'des_LinieUnten
        '
        Me.des_LinieUnten.BackColor = System.Drawing.Color.White
        Me.des_LinieUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_LinieUnten.Location = New System.Drawing.Point(0, 428)
        Me.des_LinieUnten.Name = "des_LinieUnten"
        Me.des_LinieUnten.Size = New System.Drawing.Size(392, 1)
        Me.des_LinieUnten.TabIndex = 77
        Me.des_LinieUnten.Text = "Label2"
        '
        'des_LinieOben
        '
        Me.des_LinieOben.BackColor = System.Drawing.Color.White
        Me.des_LinieOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_LinieOben.Location = New System.Drawing.Point(0, 59)
        Me.des_LinieOben.Name = "des_LinieOben"
        Me.des_LinieOben.Size = New System.Drawing.Size(392, 1)
        Me.des_LinieOben.TabIndex = 69
        Me.des_LinieOben.Text = "Label2"
        '
        'des_RahmenRechts
        '
        Me.des_RahmenRechts.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenRechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenRechts.Location = New System.Drawing.Point(392, 1)
        Me.des_RahmenRechts.Name = "des_RahmenRechts"
        Me.des_RahmenRechts.Size = New System.Drawing.Size(1, 500)
        Me.des_RahmenRechts.TabIndex = 76
        Me.des_RahmenRechts.Text = "Label2"
        '
        'des_RahmenLinks
        '
        Me.des_RahmenLinks.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenLinks.Location = New System.Drawing.Point(0, 1)
        Me.des_RahmenLinks.Name = "des_RahmenLinks"
        Me.des_RahmenLinks.Size = New System.Drawing.Size(1, 500)
        Me.des_RahmenLinks.TabIndex = 75
        Me.des_RahmenLinks.Text = "Label2"
        '
        'des_RahmenOben
        '
        Me.des_RahmenOben.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenOben.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenOben.Name = "des_RahmenOben"
        Me.des_RahmenOben.Size = New System.Drawing.Size(392, 1)
        Me.des_RahmenOben.TabIndex = 74
        Me.des_RahmenOben.Text = "Label2"
        '
        'Titel
        '
        Me.Titel.AutoSize = True
        Me.Titel.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titel.ForeColor = System.Drawing.Color.White
        Me.Titel.Location = New System.Drawing.Point(24, 26)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(280, 26)
        Me.Titel.TabIndex = 72
        Me.Titel.Text = "iPelveza·I - Update verfügbar"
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
        Me.des_Titel.Location = New System.Drawing.Point(0, 1)
        Me.des_Titel.Name = "des_Titel"
        Me.des_Titel.Size = New System.Drawing.Size(392, 58)
        Me.des_Titel.TabIndex = 80
        Me.des_Titel.UseVisualStyleBackColor = False
        '
        'des_Navi
        '
        Me.des_Navi.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.des_Navi.BackgroundImage = Global.miraTra.My.Resources.Resources.sw_bgnavi
        Me.des_Navi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Navi.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.des_Navi.FlatAppearance.BorderSize = 0
        Me.des_Navi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.des_Navi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.des_Navi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Navi.Location = New System.Drawing.Point(0, 413)
        Me.des_Navi.Name = "des_Navi"
        Me.des_Navi.Size = New System.Drawing.Size(392, 15)
        Me.des_Navi.TabIndex = 79
        Me.des_Navi.UseVisualStyleBackColor = False
        '
        'des_Fuss
        '
        Me.des_Fuss.BackColor = System.Drawing.SystemColors.Control
        Me.des_Fuss.BackgroundImage = Global.miraTra.My.Resources.Resources.sw_bgfuss
        Me.des_Fuss.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Fuss.FlatAppearance.BorderSize = 0
        Me.des_Fuss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Fuss.Location = New System.Drawing.Point(0, 429)
        Me.des_Fuss.Name = "des_Fuss"
        Me.des_Fuss.Size = New System.Drawing.Size(392, 58)
        Me.des_Fuss.TabIndex = 78
        Me.des_Fuss.UseVisualStyleBackColor = False
        '
        'rtb_NeueFeatures
        '
        Me.rtb_NeueFeatures.Location = New System.Drawing.Point(30, 109)
        Me.rtb_NeueFeatures.Name = "rtb_NeueFeatures"
        Me.rtb_NeueFeatures.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtb_NeueFeatures.Size = New System.Drawing.Size(334, 143)
        Me.rtb_NeueFeatures.TabIndex = 82
        Me.rtb_NeueFeatures.Text = ""
        '
        'lbl_vorab
        '
        Me.lbl_vorab.BackColor = System.Drawing.Color.Transparent
        Me.lbl_vorab.Location = New System.Drawing.Point(29, 67)
        Me.lbl_vorab.Margin = New System.Windows.Forms.Padding(3, 12, 3, 6)
        Me.lbl_vorab.Name = "lbl_vorab"
        Me.lbl_vorab.Size = New System.Drawing.Size(334, 43)
        Me.lbl_vorab.TabIndex = 83
        Me.lbl_vorab.Text = "Sie nutzen iPelveza·I Version 1.31. Im Netz steht nun Version 2.01 kostenlos zur Ve" & _
            "rfügung. Die neue Version bietet folgende Neuerungen:"
        '
        'btn_Nein
        '
        Me.btn_Nein.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_Nein.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Nein.FlatAppearance.BorderSize = 0
        Me.btn_Nein.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Nein.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_Nein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Nein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Nein.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Nein.Location = New System.Drawing.Point(259, 438)
        Me.btn_Nein.Name = "btn_Nein"
        Me.btn_Nein.Size = New System.Drawing.Size(105, 40)
        Me.btn_Nein.TabIndex = 85
        Me.btn_Nein.Text = "Schließen"
        Me.btn_Nein.UseVisualStyleBackColor = False
        '
        'lbl_danach
        '
        Me.lbl_danach.BackColor = System.Drawing.Color.Transparent
        Me.lbl_danach.Location = New System.Drawing.Point(29, 261)
        Me.lbl_danach.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.lbl_danach.Name = "lbl_danach"
        Me.lbl_danach.Size = New System.Drawing.Size(334, 29)
        Me.lbl_danach.TabIndex = 83
        Me.lbl_danach.Text = "Sie können iPelveza·I aktualisieren, indem Sie aktuelle die Setup-Datei herunterl" & _
            "aden und installieren."
        '
        'chk_keineUpdatePrf
        '
        Me.chk_keineUpdatePrf.BackColor = System.Drawing.Color.Transparent
        Me.chk_keineUpdatePrf.Location = New System.Drawing.Point(29, 385)
        Me.chk_keineUpdatePrf.Name = "chk_keineUpdatePrf"
        Me.chk_keineUpdatePrf.Size = New System.Drawing.Size(334, 24)
        Me.chk_keineUpdatePrf.TabIndex = 87
        Me.chk_keineUpdatePrf.Text = "nicht mehr  automatisch nach Updates suchen"
        Me.chk_keineUpdatePrf.UseVisualStyleBackColor = False
        '
        'lbl_Abspann2
        '
        Me.lbl_Abspann2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Abspann2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Abspann2.Location = New System.Drawing.Point(29, 294)
        Me.lbl_Abspann2.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.lbl_Abspann2.Name = "lbl_Abspann2"
        Me.lbl_Abspann2.Size = New System.Drawing.Size(334, 93)
        Me.lbl_Abspann2.TabIndex = 88
        Me.lbl_Abspann2.Text = resources.GetString("lbl_Abspann2.Text")
        '
        'btn_HoPa
        '
        Me.btn_HoPa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_HoPa.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_HoPa.FlatAppearance.BorderSize = 0
        Me.btn_HoPa.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_HoPa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_HoPa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_HoPa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_HoPa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_HoPa.Location = New System.Drawing.Point(29, 438)
        Me.btn_HoPa.Name = "btn_HoPa"
        Me.btn_HoPa.Size = New System.Drawing.Size(105, 40)
        Me.btn_HoPa.TabIndex = 85
        Me.btn_HoPa.Text = "Hompage von" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "iPelveza·I aufrufen"
        Me.btn_HoPa.UseVisualStyleBackColor = False
        '
        'btn_SetupDownload
        '
        Me.btn_SetupDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_SetupDownload.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_SetupDownload.FlatAppearance.BorderSize = 0
        Me.btn_SetupDownload.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SetupDownload.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_SetupDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SetupDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SetupDownload.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_SetupDownload.Location = New System.Drawing.Point(144, 438)
        Me.btn_SetupDownload.Name = "btn_SetupDownload"
        Me.btn_SetupDownload.Size = New System.Drawing.Size(105, 40)
        Me.btn_SetupDownload.TabIndex = 89
        Me.btn_SetupDownload.Text = "aktuelle Setup.exe herunterladen"
        Me.btn_SetupDownload.UseVisualStyleBackColor = False
        '
        'sfd_SetupSpeichern
        '
        Me.sfd_SetupSpeichern.CheckPathExists = False
        '
        'UpdateFenster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.miraTra.My.Resources.Resources.FensterHintergrund
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(393, 487)
        Me.Controls.Add(Me.btn_SetupDownload)
        Me.Controls.Add(Me.chk_keineUpdatePrf)
        Me.Controls.Add(Me.lbl_Abspann2)
        Me.Controls.Add(Me.btn_HoPa)
        Me.Controls.Add(Me.btn_Nein)
        Me.Controls.Add(Me.lbl_danach)
        Me.Controls.Add(Me.lbl_vorab)
        Me.Controls.Add(Me.rtb_NeueFeatures)
        Me.Controls.Add(Me.des_RahmenUnten)
        Me.Controls.Add(Me.des_LinieUnten)
        Me.Controls.Add(Me.des_LinieOben)
        Me.Controls.Add(Me.des_RahmenRechts)
        Me.Controls.Add(Me.des_RahmenLinks)
        Me.Controls.Add(Me.des_RahmenOben)
        Me.Controls.Add(Me.Titel)
        Me.Controls.Add(Me.des_Titel)
        Me.Controls.Add(Me.des_Fuss)
        Me.Controls.Add(Me.des_Navi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "UpdateFenster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents des_RahmenUnten As System.Windows.Forms.Label
    Friend WithEvents des_LinieUnten As System.Windows.Forms.Label
    Friend WithEvents des_LinieOben As System.Windows.Forms.Label
    Friend WithEvents des_RahmenRechts As System.Windows.Forms.Label
    Friend WithEvents des_RahmenLinks As System.Windows.Forms.Label
    Friend WithEvents des_RahmenOben As System.Windows.Forms.Label
    Friend WithEvents Titel As System.Windows.Forms.Label
    Friend WithEvents des_Titel As System.Windows.Forms.Button
    Friend WithEvents des_Fuss As System.Windows.Forms.Button
    Friend WithEvents des_Navi As System.Windows.Forms.Button
    Friend WithEvents rtb_NeueFeatures As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_vorab As System.Windows.Forms.Label
    Friend WithEvents btn_Nein As System.Windows.Forms.Button
    Friend WithEvents lbl_danach As System.Windows.Forms.Label
    Friend WithEvents chk_keineUpdatePrf As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Abspann2 As System.Windows.Forms.Label
    Friend WithEvents btn_HoPa As System.Windows.Forms.Button
    Friend WithEvents btn_SetupDownload As System.Windows.Forms.Button
    Friend WithEvents sfd_SetupSpeichern As System.Windows.Forms.SaveFileDialog
End Class
