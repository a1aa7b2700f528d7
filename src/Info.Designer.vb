<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Info
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Info))
        Me.btn_InfoOk = New System.Windows.Forms.Button()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lbl_ProduktName = New System.Windows.Forms.Label()
        Me.Titel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.lbl_Copyright = New System.Windows.Forms.Label()
        Me.pnl_Info = New System.Windows.Forms.Panel()
        Me.InfoTxt = New System.Windows.Forms.Label()
        Me.tmr_InfoTxt = New System.Windows.Forms.Timer(Me.components)
        Me.des_Navi = New System.Windows.Forms.Button()
        Me.des_LinieUnten = New System.Windows.Forms.Label()
        Me.des_LinieOben = New System.Windows.Forms.Label()
        Me.des_RahmenRechts = New System.Windows.Forms.Label()
        Me.des_RahmenLinks = New System.Windows.Forms.Label()
        Me.des_RahmenOben = New System.Windows.Forms.Label()
        Me.des_Fuss = New System.Windows.Forms.Button()
        Me.des_Titel = New System.Windows.Forms.Button()
        Me.des_RahmenUnten = New System.Windows.Forms.Label()
        Me.pnl_Info.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_InfoOk
        '
        Me.btn_InfoOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_InfoOk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_InfoOk.FlatAppearance.BorderSize = 0
        Me.btn_InfoOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_InfoOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_InfoOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_InfoOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_InfoOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_InfoOk.Location = New System.Drawing.Point(152, 290)
        Me.btn_InfoOk.Name = "btn_InfoOk"
        Me.btn_InfoOk.Size = New System.Drawing.Size(80, 30)
        Me.btn_InfoOk.TabIndex = 1
        Me.btn_InfoOk.Text = "Ok"
        Me.btn_InfoOk.UseVisualStyleBackColor = False
        Me.btn_InfoOk.Visible = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkArea = New System.Windows.Forms.LinkArea(0, 22)
        Me.LinkLabel2.Location = New System.Drawing.Point(241, 223)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(123, 13)
        Me.LinkLabel2.TabIndex = 1
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "www.muster.example/miraTra"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(257, 210)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(107, 13)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "max@muster.example"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_ProduktName
        '
        Me.lbl_ProduktName.AutoSize = True
        Me.lbl_ProduktName.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ProduktName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_ProduktName.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProduktName.Location = New System.Drawing.Point(24, 77)
        Me.lbl_ProduktName.Name = "lbl_ProduktName"
        Me.lbl_ProduktName.Size = New System.Drawing.Size(94, 26)
        Me.lbl_ProduktName.TabIndex = 9
        Me.lbl_ProduktName.Text = "iPelveza·I"
        '
        'Titel
        '
        Me.Titel.AutoSize = True
        Me.Titel.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titel.ForeColor = System.Drawing.Color.White
        Me.Titel.Location = New System.Drawing.Point(24, 26)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(121, 26)
        Me.Titel.TabIndex = 10
        Me.Titel.Text = "Information"
        Me.Titel.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "der kleine Helfer für Seminare und Workshops"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(274, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "max muster"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(258, 163)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "musterweg 1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(295, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "12345 musterstadt"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Version
        '
        Me.lbl_Version.AutoSize = True
        Me.lbl_Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_Version.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Version.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_Version.Location = New System.Drawing.Point(273, 260)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(76, 13)
        Me.lbl_Version.TabIndex = 7
        Me.lbl_Version.Text = "Version {0}.{1}"
        Me.lbl_Version.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Copyright
        '
        Me.lbl_Copyright.AutoSize = True
        Me.lbl_Copyright.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_Copyright.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Copyright.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_Copyright.Location = New System.Drawing.Point(26, 260)
        Me.lbl_Copyright.Name = "lbl_Copyright"
        Me.lbl_Copyright.Size = New System.Drawing.Size(210, 13)
        Me.lbl_Copyright.TabIndex = 12
        Me.lbl_Copyright.Text = "© copyright 2010-2015 by max muster"
        Me.lbl_Copyright.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnl_Info
        '
        Me.pnl_Info.BackColor = System.Drawing.Color.Transparent
        Me.pnl_Info.Controls.Add(Me.InfoTxt)
        Me.pnl_Info.Location = New System.Drawing.Point(27, 149)
        Me.pnl_Info.Name = "pnl_Info"
        Me.pnl_Info.Size = New System.Drawing.Size(170, 87)
        Me.pnl_Info.TabIndex = 15
        Me.pnl_Info.Visible = False
        '
        'InfoTxt
        '
        Me.InfoTxt.Location = New System.Drawing.Point(3, 0)
        Me.InfoTxt.Name = "InfoTxt"
        Me.InfoTxt.Size = New System.Drawing.Size(164, 304)
        Me.InfoTxt.TabIndex = 0
        Me.InfoTxt.Text = "Text wird per Code gefüllt -> FormLoad"
        '
        'tmr_InfoTxt
        '
        Me.tmr_InfoTxt.Enabled = True
        Me.tmr_InfoTxt.Interval = 1000
        '
        'des_Navi
        '
        Me.des_Navi.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.des_Navi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Navi.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.des_Navi.FlatAppearance.BorderSize = 0
        Me.des_Navi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.des_Navi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.des_Navi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Navi.Location = New System.Drawing.Point(1, 260)
        Me.des_Navi.Name = "des_Navi"
        Me.des_Navi.Size = New System.Drawing.Size(382, 15)
        Me.des_Navi.TabIndex = 66
        Me.des_Navi.UseVisualStyleBackColor = False
        '
        'des_LinieUnten
        '
        Me.des_LinieUnten.BackColor = System.Drawing.Color.White
        Me.des_LinieUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_LinieUnten.Location = New System.Drawing.Point(1, 275)
        Me.des_LinieUnten.Name = "des_LinieUnten"
        Me.des_LinieUnten.Size = New System.Drawing.Size(382, 1)
        Me.des_LinieUnten.TabIndex = 64
        Me.des_LinieUnten.Text = "Label2"
        '
        'des_LinieOben
        '
        Me.des_LinieOben.BackColor = System.Drawing.Color.White
        Me.des_LinieOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_LinieOben.Location = New System.Drawing.Point(1, 59)
        Me.des_LinieOben.Name = "des_LinieOben"
        Me.des_LinieOben.Size = New System.Drawing.Size(382, 1)
        Me.des_LinieOben.TabIndex = 0
        Me.des_LinieOben.Text = "Label2"
        '
        'des_RahmenRechts
        '
        Me.des_RahmenRechts.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenRechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenRechts.Location = New System.Drawing.Point(383, 0)
        Me.des_RahmenRechts.Name = "des_RahmenRechts"
        Me.des_RahmenRechts.Size = New System.Drawing.Size(1, 334)
        Me.des_RahmenRechts.TabIndex = 63
        Me.des_RahmenRechts.Text = "Label2"
        '
        'des_RahmenLinks
        '
        Me.des_RahmenLinks.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenLinks.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenLinks.Name = "des_RahmenLinks"
        Me.des_RahmenLinks.Size = New System.Drawing.Size(1, 334)
        Me.des_RahmenLinks.TabIndex = 62
        Me.des_RahmenLinks.Text = "Label2"
        '
        'des_RahmenOben
        '
        Me.des_RahmenOben.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenOben.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenOben.Name = "des_RahmenOben"
        Me.des_RahmenOben.Size = New System.Drawing.Size(383, 1)
        Me.des_RahmenOben.TabIndex = 61
        Me.des_RahmenOben.Text = "Label2"
        '
        'des_Fuss
        '
        Me.des_Fuss.BackgroundImage = My.Resources.Resources.sw_bgfuss
        Me.des_Fuss.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.des_Fuss.FlatAppearance.BorderSize = 0
        Me.des_Fuss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_Fuss.Location = New System.Drawing.Point(1, 276)
        Me.des_Fuss.Name = "des_Fuss"
        Me.des_Fuss.Size = New System.Drawing.Size(383, 58)
        Me.des_Fuss.TabIndex = 65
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
        Me.des_Titel.Size = New System.Drawing.Size(383, 58)
        Me.des_Titel.TabIndex = 67
        Me.des_Titel.UseVisualStyleBackColor = False
        '
        'des_RahmenUnten
        '
        Me.des_RahmenUnten.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenUnten.Location = New System.Drawing.Point(1, 333)
        Me.des_RahmenUnten.Name = "des_RahmenUnten"
        Me.des_RahmenUnten.Size = New System.Drawing.Size(383, 1)
        Me.des_RahmenUnten.TabIndex = 68
        Me.des_RahmenUnten.Text = "Label2"
        '
        'Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(384, 334)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.des_RahmenUnten)
        Me.Controls.Add(Me.des_LinieUnten)
        Me.Controls.Add(Me.des_LinieOben)
        Me.Controls.Add(Me.des_RahmenRechts)
        Me.Controls.Add(Me.des_RahmenLinks)
        Me.Controls.Add(Me.des_RahmenOben)
        Me.Controls.Add(Me.lbl_Copyright)
        Me.Controls.Add(Me.btn_InfoOk)
        Me.Controls.Add(Me.lbl_Version)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Titel)
        Me.Controls.Add(Me.lbl_ProduktName)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.pnl_Info)
        Me.Controls.Add(Me.des_Titel)
        Me.Controls.Add(Me.des_Fuss)
        Me.Controls.Add(Me.des_Navi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Info"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iPelveza·I - Info"
        Me.TopMost = True
        Me.pnl_Info.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_InfoOk As System.Windows.Forms.Button
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_ProduktName As System.Windows.Forms.Label
    Friend WithEvents Titel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents lbl_Copyright As System.Windows.Forms.Label
    Friend WithEvents pnl_Info As System.Windows.Forms.Panel
    Friend WithEvents InfoTxt As System.Windows.Forms.Label
    Friend WithEvents tmr_InfoTxt As System.Windows.Forms.Timer
    Friend WithEvents des_Navi As System.Windows.Forms.Button
    Friend WithEvents des_LinieUnten As System.Windows.Forms.Label
    Friend WithEvents des_LinieOben As System.Windows.Forms.Label
    Friend WithEvents des_RahmenRechts As System.Windows.Forms.Label
    Friend WithEvents des_RahmenLinks As System.Windows.Forms.Label
    Friend WithEvents des_RahmenOben As System.Windows.Forms.Label
    Friend WithEvents des_Fuss As System.Windows.Forms.Button
    Friend WithEvents des_Titel As System.Windows.Forms.Button
    Friend WithEvents des_RahmenUnten As System.Windows.Forms.Label
End Class
