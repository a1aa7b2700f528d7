<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PWAbfrage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PWAbfrage))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_pwinput = New System.Windows.Forms.TextBox()
        Me.btn_PWok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.des_RahmenOben = New System.Windows.Forms.Label()
        Me.RahmenUnten = New System.Windows.Forms.Label()
        Me.RahmenLinks = New System.Windows.Forms.Label()
        Me.RahmenRechts = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(10, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(235, 43)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Der Rechner wird für Eingaben gesperrt, die Präsentation läuft weiter. Bitte gebe" & _
            "n Sie ein Passwort ein (nur Buchstaben und Ziffern):"
        '
        'tb_pwinput
        '
        Me.tb_pwinput.Location = New System.Drawing.Point(13, 55)
        Me.tb_pwinput.Name = "tb_pwinput"
        Me.tb_pwinput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(120)
        Me.tb_pwinput.Size = New System.Drawing.Size(232, 20)
        Me.tb_pwinput.TabIndex = 0
        '
        'btn_PWok
        '
        Me.btn_PWok.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_PWok.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_PWok.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_PWok.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_PWok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PWok.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PWok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_PWok.Location = New System.Drawing.Point(46, 81)
        Me.btn_PWok.Name = "btn_PWok"
        Me.btn_PWok.Size = New System.Drawing.Size(80, 30)
        Me.btn_PWok.TabIndex = 1
        Me.btn_PWok.Text = "&Ok"
        Me.btn_PWok.UseVisualStyleBackColor = False
        '
        'btn_cancel
        '
        Me.btn_cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_cancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_cancel.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_cancel.Location = New System.Drawing.Point(132, 80)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(80, 30)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = "&Abbrechen"
        Me.btn_cancel.UseVisualStyleBackColor = False
        '
        'des_RahmenOben
        '
        Me.des_RahmenOben.BackColor = System.Drawing.Color.Silver
        Me.des_RahmenOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.des_RahmenOben.Location = New System.Drawing.Point(0, 0)
        Me.des_RahmenOben.Name = "des_RahmenOben"
        Me.des_RahmenOben.Size = New System.Drawing.Size(259, 1)
        Me.des_RahmenOben.TabIndex = 5
        Me.des_RahmenOben.Text = "Label2"
        '
        'RahmenUnten
        '
        Me.RahmenUnten.BackColor = System.Drawing.Color.Silver
        Me.RahmenUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RahmenUnten.Location = New System.Drawing.Point(0, 122)
        Me.RahmenUnten.Name = "RahmenUnten"
        Me.RahmenUnten.Size = New System.Drawing.Size(259, 1)
        Me.RahmenUnten.TabIndex = 10
        Me.RahmenUnten.Text = "Label2"
        '
        'RahmenLinks
        '
        Me.RahmenLinks.BackColor = System.Drawing.Color.Silver
        Me.RahmenLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RahmenLinks.Location = New System.Drawing.Point(0, 0)
        Me.RahmenLinks.Name = "RahmenLinks"
        Me.RahmenLinks.Size = New System.Drawing.Size(1, 123)
        Me.RahmenLinks.TabIndex = 11
        Me.RahmenLinks.Text = "Label2"
        '
        'RahmenRechts
        '
        Me.RahmenRechts.BackColor = System.Drawing.Color.Silver
        Me.RahmenRechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RahmenRechts.Location = New System.Drawing.Point(258, 0)
        Me.RahmenRechts.Name = "RahmenRechts"
        Me.RahmenRechts.Size = New System.Drawing.Size(1, 123)
        Me.RahmenRechts.TabIndex = 12
        Me.RahmenRechts.Text = "Label2"
        '
        'PWAbfrage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.miraTra.My.Resources.Resources.FensterHintergrund
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(259, 123)
        Me.Controls.Add(Me.RahmenRechts)
        Me.Controls.Add(Me.RahmenLinks)
        Me.Controls.Add(Me.RahmenUnten)
        Me.Controls.Add(Me.des_RahmenOben)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_PWok)
        Me.Controls.Add(Me.tb_pwinput)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PWAbfrage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Passwort"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_pwinput As System.Windows.Forms.TextBox
    Friend WithEvents btn_PWok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents des_RahmenOben As System.Windows.Forms.Label
    Friend WithEvents RahmenUnten As System.Windows.Forms.Label
    Friend WithEvents RahmenLinks As System.Windows.Forms.Label
    Friend WithEvents RahmenRechts As System.Windows.Forms.Label
End Class
