<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lock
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Gesperrt = New System.Windows.Forms.Label()
        Me.tb_pwLock = New System.Windows.Forms.TextBox()
        Me.btn_LockOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Gesperrt
        '
        Me.lbl_Gesperrt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Gesperrt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Gesperrt.Location = New System.Drawing.Point(10, 9)
        Me.lbl_Gesperrt.Name = "lbl_Gesperrt"
        Me.lbl_Gesperrt.Size = New System.Drawing.Size(360, 43)
        Me.lbl_Gesperrt.TabIndex = 2
        Me.lbl_Gesperrt.Text = "Der Rechner ist gesperrt. Bitte geben Sie das Passwort ein:"
        Me.lbl_Gesperrt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_pwLock
        '
        Me.tb_pwLock.Location = New System.Drawing.Point(74, 55)
        Me.tb_pwLock.Name = "tb_pwLock"
        Me.tb_pwLock.PasswordChar = Global.Microsoft.VisualBasic.ChrW(120)
        Me.tb_pwLock.Size = New System.Drawing.Size(232, 20)
        Me.tb_pwLock.TabIndex = 0
        '
        'btn_LockOk
        '
        Me.btn_LockOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn_LockOk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_LockOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btn_LockOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn_LockOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LockOk.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LockOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_LockOk.Location = New System.Drawing.Point(150, 81)
        Me.btn_LockOk.Name = "btn_LockOk"
        Me.btn_LockOk.Size = New System.Drawing.Size(80, 30)
        Me.btn_LockOk.TabIndex = 1
        Me.btn_LockOk.Text = "&Ok"
        Me.btn_LockOk.UseVisualStyleBackColor = False
        '
        'Lock
        '
        Me.AcceptButton = Me.btn_LockOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.miraTra.My.Resources.Resources.FensterHintergrund
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(380, 123)
        Me.Controls.Add(Me.btn_LockOk)
        Me.Controls.Add(Me.tb_pwLock)
        Me.Controls.Add(Me.lbl_Gesperrt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Lock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Gesperrt"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Gesperrt As System.Windows.Forms.Label
    Friend WithEvents tb_pwLock As System.Windows.Forms.TextBox
    Friend WithEvents btn_LockOk As System.Windows.Forms.Button
End Class
