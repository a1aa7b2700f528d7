<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CountDown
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CountDown))
        Me.tmr_cntdwn = New System.Windows.Forms.Timer(Me.components)
        Me.pb_cntdwn = New System.Windows.Forms.PictureBox
        Me.lbl_Zeit = New System.Windows.Forms.Label
        CType(Me.pb_cntdwn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmr_cntdwn
        '
        '
        'pb_cntdwn
        '
        Me.pb_cntdwn.BackColor = System.Drawing.Color.Transparent
        Me.pb_cntdwn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_cntdwn.Location = New System.Drawing.Point(12, 12)
        Me.pb_cntdwn.Name = "pb_cntdwn"
        Me.pb_cntdwn.Size = New System.Drawing.Size(155, 145)
        Me.pb_cntdwn.TabIndex = 0
        Me.pb_cntdwn.TabStop = False
        '
        'lbl_Zeit
        '
        Me.lbl_Zeit.BackColor = System.Drawing.Color.Cyan
        Me.lbl_Zeit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_Zeit.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Zeit.Location = New System.Drawing.Point(99, 25)
        Me.lbl_Zeit.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_Zeit.Name = "lbl_Zeit"
        Me.lbl_Zeit.Size = New System.Drawing.Size(87, 29)
        Me.lbl_Zeit.TabIndex = 2
        Me.lbl_Zeit.Text = "555:55"
        Me.lbl_Zeit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Zeit.Visible = False
        '
        'CountDown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.lbl_Zeit)
        Me.Controls.Add(Me.pb_cntdwn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CountDown"
        Me.ShowInTaskbar = False
        Me.Text = "CountDown"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        CType(Me.pb_cntdwn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmr_cntdwn As System.Windows.Forms.Timer
    Friend WithEvents pb_cntdwn As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Zeit As System.Windows.Forms.Label
End Class
