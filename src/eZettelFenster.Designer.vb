<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eZettelFenster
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eZettelFenster))
        Me.RichInfo = New System.Windows.Forms.RichTextBox
        Me.InfoPaddingBox = New System.Windows.Forms.PictureBox
        Me.miraTraToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmr_miraTraAutoAus = New System.Windows.Forms.Timer(Me.components)
        CType(Me.InfoPaddingBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RichInfo
        '
        Me.RichInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RichInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichInfo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RichInfo.Location = New System.Drawing.Point(4, 4)
        Me.RichInfo.Name = "RichInfo"
        Me.RichInfo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichInfo.Size = New System.Drawing.Size(284, 180)
        Me.RichInfo.TabIndex = 7
        Me.RichInfo.Text = ""
        '
        'InfoPaddingBox
        '
        Me.InfoPaddingBox.Location = New System.Drawing.Point(0, 0)
        Me.InfoPaddingBox.Name = "InfoPaddingBox"
        Me.InfoPaddingBox.Size = New System.Drawing.Size(292, 188)
        Me.InfoPaddingBox.TabIndex = 8
        Me.InfoPaddingBox.TabStop = False
        '
        'miraTraToolTip
        '
        Me.miraTraToolTip.IsBalloon = True
        '
        'tmr_miraTraAutoAus
        '
        Me.tmr_miraTraAutoAus.Interval = 10000
        '
        'eZettelFenster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 188)
        Me.Controls.Add(Me.RichInfo)
        Me.Controls.Add(Me.InfoPaddingBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "eZettelFenster"
        Me.ShowInTaskbar = False
        Me.Text = "Info"
        Me.TopMost = True
        CType(Me.InfoPaddingBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichInfo As System.Windows.Forms.RichTextBox
    Friend WithEvents InfoPaddingBox As System.Windows.Forms.PictureBox
    Friend WithEvents miraTraToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tmr_miraTraAutoAus As System.Windows.Forms.Timer

End Class
