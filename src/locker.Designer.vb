<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class locker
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(locker))
        Me.pmain = New System.Windows.Forms.Panel()
        Me.errores = New System.Windows.Forms.ListBox()
        Me.mensaje = New System.Windows.Forms.Label()
        Me.logo_programa = New System.Windows.Forms.PictureBox()
        Me.horayfecha = New System.Windows.Forms.Label()
        Me.TProteccion = New System.Windows.Forms.Timer(Me.components)
        Me.hora = New System.Windows.Forms.Timer(Me.components)
        Me.Taviso = New System.Windows.Forms.Timer(Me.components)
        Me.timer_errores = New System.Windows.Forms.Timer(Me.components)
        Me.tmouse = New System.Windows.Forms.Timer(Me.components)
        Me.ptop = New PhoenixCtrls.ColorPanel()
        Me.cbDeactivate = New PhoenixCtrls.ColorButton()
        Me.aviso = New System.Windows.Forms.Label()
        Me.t_password = New System.Windows.Forms.TextBox()
        Me.pDEMO = New PhoenixCtrls.ColorPanel()
        Me.tDEMO = New System.Windows.Forms.Label()
        Me.pmain.SuspendLayout()
        CType(Me.logo_programa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ptop.SuspendLayout()
        Me.pDEMO.SuspendLayout()
        Me.SuspendLayout()
        '
        'pmain
        '
        Me.pmain.BackColor = System.Drawing.Color.Transparent
        Me.pmain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pmain.Controls.Add(Me.pDEMO)
        Me.pmain.Controls.Add(Me.errores)
        Me.pmain.Controls.Add(Me.mensaje)
        Me.pmain.Controls.Add(Me.logo_programa)
        Me.pmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pmain.Location = New System.Drawing.Point(0, 57)
        Me.pmain.Name = "pmain"
        Me.pmain.Size = New System.Drawing.Size(1024, 711)
        Me.pmain.TabIndex = 0
        '
        'errores
        '
        Me.errores.BackColor = System.Drawing.Color.Firebrick
        Me.errores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.errores.Cursor = System.Windows.Forms.Cursors.Default
        Me.errores.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.errores.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.errores.ForeColor = System.Drawing.Color.White
        Me.errores.FormattingEnabled = True
        Me.errores.ItemHeight = 18
        Me.errores.Location = New System.Drawing.Point(0, 635)
        Me.errores.Name = "errores"
        Me.errores.Size = New System.Drawing.Size(1022, 74)
        Me.errores.TabIndex = 2
        Me.errores.Visible = False
        '
        'mensaje
        '
        Me.mensaje.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mensaje.Cursor = System.Windows.Forms.Cursors.Default
        Me.mensaje.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mensaje.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mensaje.Location = New System.Drawing.Point(17, 227)
        Me.mensaje.Name = "mensaje"
        Me.mensaje.Size = New System.Drawing.Size(994, 135)
        Me.mensaje.TabIndex = 4
        Me.mensaje.Text = "SecureLock has been activated, to unlock the program please enter your password " & _
            "and press ENTER."
        Me.mensaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mensaje.Visible = False
        '
        'logo_programa
        '
        Me.logo_programa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.logo_programa.Cursor = System.Windows.Forms.Cursors.Default
        Me.logo_programa.Image = CType(resources.GetObject("logo_programa.Image"), System.Drawing.Image)
        Me.logo_programa.Location = New System.Drawing.Point(17, 506)
        Me.logo_programa.Name = "logo_programa"
        Me.logo_programa.Size = New System.Drawing.Size(468, 114)
        Me.logo_programa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo_programa.TabIndex = 5
        Me.logo_programa.TabStop = False
        Me.logo_programa.Visible = False
        '
        'horayfecha
        '
        Me.horayfecha.BackColor = System.Drawing.Color.Transparent
        Me.horayfecha.Cursor = System.Windows.Forms.Cursors.Default
        Me.horayfecha.Dock = System.Windows.Forms.DockStyle.Right
        Me.horayfecha.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.horayfecha.ForeColor = System.Drawing.Color.White
        Me.horayfecha.Location = New System.Drawing.Point(739, 0)
        Me.horayfecha.Name = "horayfecha"
        Me.horayfecha.Size = New System.Drawing.Size(285, 57)
        Me.horayfecha.TabIndex = 2
        Me.horayfecha.Text = "00/00/0000  ||  00:00:00  "
        Me.horayfecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TProteccion
        '
        '
        'hora
        '
        Me.hora.Interval = 1000
        '
        'Taviso
        '
        Me.Taviso.Interval = 1000
        '
        'timer_errores
        '
        Me.timer_errores.Interval = 1000
        '
        'ptop
        '
        Me.ptop.BackColor = System.Drawing.Color.Transparent
        Me.ptop.Border = True
        Me.ptop.BorderColor = System.Drawing.Color.Black
        Me.ptop.BorderSize = 1
        Me.ptop.Controls.Add(Me.cbDeactivate)
        Me.ptop.Controls.Add(Me.horayfecha)
        Me.ptop.Controls.Add(Me.aviso)
        Me.ptop.Controls.Add(Me.t_password)
        Me.ptop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop.DragMainForm = False
        Me.ptop.DropShadow = False
        Me.ptop.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.DropShadowIntensity = 1
        Me.ptop.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.BottomRight
        Me.ptop.EmboseColor = System.Drawing.Color.White
        Me.ptop.EmboseOpacity = CType(100, Byte)
        Me.ptop.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Inside
        Me.ptop.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.FillOpacity = 255
        Me.ptop.GradientColor = System.Drawing.Color.Black
        Me.ptop.GradientEnable = True
        Me.ptop.GradientStrength = 50
        Me.ptop.Location = New System.Drawing.Point(0, 0)
        Me.ptop.Moveable = False
        Me.ptop.Name = "ptop"
        Me.ptop.RoundRadius = 0
        Me.ptop.Size = New System.Drawing.Size(1024, 57)
        Me.ptop.SplitterH = 0
        Me.ptop.SplitterV = 0
        Me.ptop.TabIndex = 0
        Me.ptop.TabStop = True
        '
        'cbDeactivate
        '
        Me.cbDeactivate.BackColor = System.Drawing.Color.Transparent
        Me.cbDeactivate.BorderColor = System.Drawing.Color.Black
        Me.cbDeactivate.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.Outside
        Me.cbDeactivate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbDeactivate.FillRounded = True
        Me.cbDeactivate.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDeactivate.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cbDeactivate.GlowAnimationSpeed = 50
        Me.cbDeactivate.GlowColor = System.Drawing.Color.Black
        Me.cbDeactivate.GlowText = "Deactivate"
        Me.cbDeactivate.GradientColor = System.Drawing.Color.Black
        Me.cbDeactivate.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbDeactivate.GradientEnable = True
        Me.cbDeactivate.GradientStrength = 50
        Me.cbDeactivate.Location = New System.Drawing.Point(306, 8)
        Me.cbDeactivate.Name = "cbDeactivate"
        Me.cbDeactivate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbDeactivate.RoundRadius = 8
        Me.cbDeactivate.Size = New System.Drawing.Size(115, 40)
        Me.cbDeactivate.TabIndex = 1
        Me.cbDeactivate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbDeactivate.TextGlowColor = System.Drawing.Color.White
        Me.cbDeactivate.TextGlowItensity = 1
        Me.cbDeactivate.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.Outside
        Me.cbDeactivate.ThemeColor = System.Drawing.Color.RoyalBlue
        Me.cbDeactivate.ThemeOpacity = 255
        Me.cbDeactivate.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.onoff
        Me.cbDeactivate.Toggled = False
        Me.cbDeactivate.UseCompatibleTextRendering = True
        '
        'aviso
        '
        Me.aviso.AutoSize = True
        Me.aviso.BackColor = System.Drawing.Color.Transparent
        Me.aviso.Cursor = System.Windows.Forms.Cursors.Default
        Me.aviso.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso.ForeColor = System.Drawing.Color.White
        Me.aviso.Location = New System.Drawing.Point(15, 20)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(76, 16)
        Me.aviso.TabIndex = 2
        Me.aviso.Text = "Password:"
        '
        't_password
        '
        Me.t_password.BackColor = System.Drawing.Color.White
        Me.t_password.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_password.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_password.ForeColor = System.Drawing.Color.Black
        Me.t_password.Location = New System.Drawing.Point(99, 13)
        Me.t_password.MaxLength = 50
        Me.t_password.Name = "t_password"
        Me.t_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t_password.Size = New System.Drawing.Size(201, 30)
        Me.t_password.TabIndex = 0
        Me.t_password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pDEMO
        '
        Me.pDEMO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pDEMO.BackColor = System.Drawing.Color.Transparent
        Me.pDEMO.Border = True
        Me.pDEMO.BorderColor = System.Drawing.Color.Black
        Me.pDEMO.BorderSize = 1
        Me.pDEMO.Controls.Add(Me.tDEMO)
        Me.pDEMO.DragMainForm = False
        Me.pDEMO.DropShadow = True
        Me.pDEMO.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pDEMO.DropShadowIntensity = 1
        Me.pDEMO.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.BottomRight
        Me.pDEMO.EmboseColor = System.Drawing.Color.White
        Me.pDEMO.EmboseOpacity = CType(100, Byte)
        Me.pDEMO.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Inside
        Me.pDEMO.FillColor = System.Drawing.Color.Firebrick
        Me.pDEMO.FillOpacity = 255
        Me.pDEMO.GradientColor = System.Drawing.Color.Black
        Me.pDEMO.GradientEnable = True
        Me.pDEMO.GradientStrength = 50
        Me.pDEMO.Location = New System.Drawing.Point(448, 15)
        Me.pDEMO.Moveable = False
        Me.pDEMO.Name = "pDEMO"
        Me.pDEMO.RoundRadius = 25
        Me.pDEMO.Size = New System.Drawing.Size(606, 61)
        Me.pDEMO.SplitterH = 0
        Me.pDEMO.SplitterV = 0
        Me.pDEMO.TabIndex = 6
        '
        'tDEMO
        '
        Me.tDEMO.AutoSize = True
        Me.tDEMO.Cursor = System.Windows.Forms.Cursors.Default
        Me.tDEMO.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tDEMO.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.tDEMO.Location = New System.Drawing.Point(22, 18)
        Me.tDEMO.Name = "tDEMO"
        Me.tDEMO.Size = New System.Drawing.Size(455, 23)
        Me.tDEMO.TabIndex = 7
        Me.tDEMO.Text = "This is a demo versión, the password is: '123'"
        Me.tDEMO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'locker
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.pmain)
        Me.Controls.Add(Me.ptop)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "locker"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " WinLock"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pmain.ResumeLayout(False)
        Me.pmain.PerformLayout()
        CType(Me.logo_programa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ptop.ResumeLayout(False)
        Me.ptop.PerformLayout()
        Me.pDEMO.ResumeLayout(False)
        Me.pDEMO.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pmain As System.Windows.Forms.Panel
    Friend WithEvents errores As System.Windows.Forms.ListBox
    Friend WithEvents TProteccion As System.Windows.Forms.Timer
    Friend WithEvents horayfecha As System.Windows.Forms.Label
    Friend WithEvents hora As System.Windows.Forms.Timer
    Friend WithEvents Taviso As System.Windows.Forms.Timer
    Friend WithEvents timer_errores As System.Windows.Forms.Timer
    Friend WithEvents mensaje As System.Windows.Forms.Label
    Friend WithEvents logo_programa As System.Windows.Forms.PictureBox
    Friend WithEvents tmouse As System.Windows.Forms.Timer
    Friend WithEvents ptop As PhoenixCtrls.ColorPanel
    Friend WithEvents cbDeactivate As PhoenixCtrls.ColorButton
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents t_password As System.Windows.Forms.TextBox
    Friend WithEvents pDEMO As PhoenixCtrls.ColorPanel
    Friend WithEvents tDEMO As System.Windows.Forms.Label

End Class
