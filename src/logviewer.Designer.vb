<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class logviewer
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
        Me.dias = New System.Windows.Forms.ListBox()
        Me.registros = New System.Windows.Forms.ListBox()
        Me.pbottom = New PhoenixCtrls.ColorPanel()
        Me.cbClose = New PhoenixCtrls.ColorButton()
        Me.pbottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'dias
        '
        Me.dias.Dock = System.Windows.Forms.DockStyle.Left
        Me.dias.Name = "dias"
        Me.dias.Size = New System.Drawing.Size(140, 400)
        Me.dias.Sorted = True
        Me.dias.TabIndex = 1
        '
        'registros
        '
        Me.registros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.registros.HorizontalScrollbar = True
        Me.registros.Name = "registros"
        Me.registros.TabIndex = 2
        '
        'pbottom
        '
        Me.pbottom.Controls.Add(Me.cbClose)
        Me.pbottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbottom.FillColor = System.Drawing.Color.WhiteSmoke
        Me.pbottom.Name = "pbottom"
        Me.pbottom.Size = New System.Drawing.Size(794, 56)
        Me.pbottom.TabIndex = 3
        '
        'cbClose
        '
        Me.cbClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbClose.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbClose.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cbClose.GlowText = "Close"
        Me.cbClose.Location = New System.Drawing.Point(648, 8)
        Me.cbClose.Name = "cbClose"
        Me.cbClose.Size = New System.Drawing.Size(135, 40)
        Me.cbClose.TabIndex = 0
        Me.cbClose.ThemeColor = System.Drawing.Color.RoyalBlue
        '
        'logviewer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 456)
        Me.Controls.Add(Me.registros)
        Me.Controls.Add(Me.dias)
        Me.Controls.Add(Me.pbottom)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimizeBox = False
        Me.Name = "logviewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Security reports"
        Me.pbottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dias As System.Windows.Forms.ListBox
    Friend WithEvents registros As System.Windows.Forms.ListBox
    Friend WithEvents pbottom As PhoenixCtrls.ColorPanel
    Friend WithEvents cbClose As PhoenixCtrls.ColorButton
End Class
