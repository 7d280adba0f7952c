<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class creditos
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
        Me.nombre = New System.Windows.Forms.Label()
        Me.version = New System.Windows.Forms.Label()
        Me.autor = New System.Windows.Forms.Label()
        Me.lnkWebOficial = New System.Windows.Forms.LinkLabel()
        Me.lnkPerfil = New System.Windows.Forms.LinkLabel()
        Me.cbClose = New PhoenixCtrls.ColorButton()
        Me.SuspendLayout()
        '
        'nombre
        '
        Me.nombre.AutoSize = True
        Me.nombre.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nombre.Location = New System.Drawing.Point(20, 20)
        Me.nombre.Name = "nombre"
        Me.nombre.Text = "SecureLock"
        '
        'version
        '
        Me.version.AutoSize = True
        Me.version.Location = New System.Drawing.Point(22, 60)
        Me.version.Name = "version"
        Me.version.Text = "Version"
        '
        'autor
        '
        Me.autor.AutoSize = True
        Me.autor.Location = New System.Drawing.Point(22, 85)
        Me.autor.Name = "autor"
        Me.autor.Text = "Galvaria Interactive"
        '
        'lnkWebOficial
        '
        Me.lnkWebOficial.AutoSize = True
        Me.lnkWebOficial.Location = New System.Drawing.Point(22, 120)
        Me.lnkWebOficial.Name = "lnkWebOficial"
        Me.lnkWebOficial.TabIndex = 1
        Me.lnkWebOficial.Text = "Official website"
        '
        'lnkPerfil
        '
        Me.lnkPerfil.AutoSize = True
        Me.lnkPerfil.Location = New System.Drawing.Point(22, 145)
        Me.lnkPerfil.Name = "lnkPerfil"
        Me.lnkPerfil.TabIndex = 2
        Me.lnkPerfil.Text = "Author's profile"
        '
        'cbClose
        '
        Me.cbClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbClose.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbClose.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cbClose.GlowText = "Close"
        Me.cbClose.Location = New System.Drawing.Point(249, 180)
        Me.cbClose.Name = "cbClose"
        Me.cbClose.Size = New System.Drawing.Size(135, 40)
        Me.cbClose.TabIndex = 0
        Me.cbClose.ThemeColor = System.Drawing.Color.RoyalBlue
        '
        'creditos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(400, 235)
        Me.Controls.Add(Me.nombre)
        Me.Controls.Add(Me.version)
        Me.Controls.Add(Me.autor)
        Me.Controls.Add(Me.lnkWebOficial)
        Me.Controls.Add(Me.lnkPerfil)
        Me.Controls.Add(Me.cbClose)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "creditos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About.."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nombre As System.Windows.Forms.Label
    Friend WithEvents version As System.Windows.Forms.Label
    Friend WithEvents autor As System.Windows.Forms.Label
    Friend WithEvents lnkWebOficial As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkPerfil As System.Windows.Forms.LinkLabel
    Friend WithEvents cbClose As PhoenixCtrls.ColorButton
End Class
