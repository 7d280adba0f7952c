<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class license
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.texto = New System.Windows.Forms.TextBox()
        Me.pbottom = New PhoenixCtrls.ColorPanel()
        Me.cbDecline = New PhoenixCtrls.ColorButton()
        Me.cbAccept = New PhoenixCtrls.ColorButton()
        Me.pbottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'texto
        '
        Me.texto.BackColor = System.Drawing.Color.White
        Me.texto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.texto.Multiline = True
        Me.texto.Name = "texto"
        Me.texto.ReadOnly = True
        Me.texto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.texto.TabIndex = 2
        Me.texto.Text = "SecureLock - End User Agreement" & vbCrLf & vbCrLf & _
            "1. This is the demo version of SecureLock. You may install it and use it free of charge to try the program. The demo has a fixed lock password, and some features are only in the full version." & vbCrLf & vbCrLf & _
            "2. SecureLock locks this computer's screen behind a password and keeps a report of the failed tries to unlock it. It does not replace the security of your operating system." & vbCrLf & vbCrLf & _
            "3. The program is provided ""as is"", without warranty of any kind. Its author is not liable for any loss of data, damage or other harm that comes from its use." & vbCrLf & vbCrLf & _
            "4. You may not sell this demo or hand it on as your own work." & vbCrLf & vbCrLf & _
            "Accept to agree to these terms. If you decline, the program closes."
        '
        'pbottom
        '
        Me.pbottom.Controls.Add(Me.cbDecline)
        Me.pbottom.Controls.Add(Me.cbAccept)
        Me.pbottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbottom.FillColor = System.Drawing.Color.WhiteSmoke
        Me.pbottom.Name = "pbottom"
        Me.pbottom.Size = New System.Drawing.Size(544, 56)
        Me.pbottom.TabIndex = 1
        '
        'cbDecline
        '
        Me.cbDecline.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDecline.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbDecline.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDecline.ForeColor = System.Drawing.Color.Black
        Me.cbDecline.GlowText = "Decline"
        Me.cbDecline.Location = New System.Drawing.Point(11, 8)
        Me.cbDecline.Name = "cbDecline"
        Me.cbDecline.Size = New System.Drawing.Size(135, 40)
        Me.cbDecline.TabIndex = 1
        Me.cbDecline.ThemeColor = System.Drawing.Color.WhiteSmoke
        '
        'cbAccept
        '
        Me.cbAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbAccept.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbAccept.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccept.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cbAccept.GlowText = "Accept"
        Me.cbAccept.Location = New System.Drawing.Point(398, 8)
        Me.cbAccept.Name = "cbAccept"
        Me.cbAccept.Size = New System.Drawing.Size(135, 40)
        Me.cbAccept.TabIndex = 0
        Me.cbAccept.ThemeColor = System.Drawing.Color.RoyalBlue
        '
        'license
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(544, 360)
        Me.Controls.Add(Me.texto)
        Me.Controls.Add(Me.pbottom)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "license"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "End User Agreement"
        Me.TopMost = True
        Me.pbottom.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents texto As System.Windows.Forms.TextBox
    Friend WithEvents pbottom As PhoenixCtrls.ColorPanel
    Friend WithEvents cbDecline As PhoenixCtrls.ColorButton
    Friend WithEvents cbAccept As PhoenixCtrls.ColorButton
End Class
