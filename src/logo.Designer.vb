<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class logo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(logo))
        Me.tcontrol1 = New System.Windows.Forms.Timer(Me.components)
        Me.lnkWeb = New System.Windows.Forms.Label()
        Me.barra = New System.Windows.Forms.ProgressBar()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.estado = New System.Windows.Forms.Label()
        Me.tcontrol2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pdemo = New PhoenixCtrls.ColorPanel()
        Me.lnkDEMO = New System.Windows.Forms.LinkLabel()
        Me.P3.SuspendLayout()
        Me.pdemo.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcontrol1
        '
        '
        'lnkWeb
        '
        Me.lnkWeb.AutoSize = True
        Me.lnkWeb.BackColor = System.Drawing.Color.Transparent
        Me.lnkWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkWeb.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWeb.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lnkWeb.Location = New System.Drawing.Point(442, 9)
        Me.lnkWeb.Name = "lnkWeb"
        Me.lnkWeb.Size = New System.Drawing.Size(117, 18)
        Me.lnkWeb.TabIndex = 0
        Me.lnkWeb.Text = "Galvaria Interactive"
        '
        'barra
        '
        Me.barra.Location = New System.Drawing.Point(19, 10)
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(509, 10)
        Me.barra.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.barra.TabIndex = 1
        '
        'P3
        '
        Me.P3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P3.BackColor = System.Drawing.Color.Transparent
        Me.P3.Controls.Add(Me.estado)
        Me.P3.Controls.Add(Me.barra)
        Me.P3.Location = New System.Drawing.Point(12, 211)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(546, 49)
        Me.P3.TabIndex = 2
        '
        'estado
        '
        Me.estado.AutoSize = True
        Me.estado.BackColor = System.Drawing.Color.Transparent
        Me.estado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.estado.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.estado.Location = New System.Drawing.Point(17, 26)
        Me.estado.Name = "estado"
        Me.estado.Size = New System.Drawing.Size(85, 18)
        Me.estado.TabIndex = 2
        Me.estado.Text = "xxxxxxxxxxx"
        '
        'tcontrol2
        '
        Me.tcontrol2.Interval = 1000
        '
        'pdemo
        '
        Me.pdemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pdemo.BackColor = System.Drawing.Color.Transparent
        Me.pdemo.Border = True
        Me.pdemo.BorderColor = System.Drawing.Color.Black
        Me.pdemo.BorderSize = 1
        Me.pdemo.Controls.Add(Me.lnkDEMO)
        Me.pdemo.DragMainForm = False
        Me.pdemo.DropShadow = False
        Me.pdemo.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pdemo.DropShadowIntensity = 1
        Me.pdemo.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.BottomRight
        Me.pdemo.EmboseColor = System.Drawing.Color.White
        Me.pdemo.EmboseOpacity = CType(100, Byte)
        Me.pdemo.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Debossed
        Me.pdemo.FillColor = System.Drawing.Color.Red
        Me.pdemo.FillOpacity = CType(255, Byte)
        Me.pdemo.GradientColor = System.Drawing.Color.Black
        Me.pdemo.GradientEnable = True
        Me.pdemo.GradientStrength = 50
        Me.pdemo.Location = New System.Drawing.Point(455, 60)
        Me.pdemo.Moveable = False
        Me.pdemo.Name = "pdemo"
        Me.pdemo.RoundRadius = 10
        Me.pdemo.Size = New System.Drawing.Size(161, 26)
        Me.pdemo.SplitterH = 0
        Me.pdemo.SplitterV = 0
        Me.pdemo.TabIndex = 9
        '
        'lnkDEMO
        '
        Me.lnkDEMO.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkDEMO.AutoSize = True
        Me.lnkDEMO.BackColor = System.Drawing.Color.Transparent
        Me.lnkDEMO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDEMO.DisabledLinkColor = System.Drawing.Color.White
        Me.lnkDEMO.ForeColor = System.Drawing.Color.White
        Me.lnkDEMO.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lnkDEMO.LinkColor = System.Drawing.Color.White
        Me.lnkDEMO.Location = New System.Drawing.Point(7, 3)
        Me.lnkDEMO.Name = "lnkDEMO"
        Me.lnkDEMO.Size = New System.Drawing.Size(96, 18)
        Me.lnkDEMO.TabIndex = 3
        Me.lnkDEMO.TabStop = True
        Me.lnkDEMO.Text = "DEMO VERSION"
        Me.lnkDEMO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'logo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(570, 270)
        Me.ControlBox = False
        Me.Controls.Add(Me.pdemo)
        Me.Controls.Add(Me.P3)
        Me.Controls.Add(Me.lnkWeb)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(570, 270)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(570, 270)
        Me.Name = "logo"
        Me.Opacity = 0.0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.P3.ResumeLayout(False)
        Me.P3.PerformLayout()
        Me.pdemo.ResumeLayout(False)
        Me.pdemo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tcontrol1 As System.Windows.Forms.Timer
    Friend WithEvents lnkWeb As System.Windows.Forms.Label
    Friend WithEvents barra As System.Windows.Forms.ProgressBar
    Friend WithEvents P3 As System.Windows.Forms.Panel
    Friend WithEvents estado As System.Windows.Forms.Label
    Friend WithEvents tcontrol2 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pdemo As PhoenixCtrls.ColorPanel
    Friend WithEvents lnkDEMO As System.Windows.Forms.LinkLabel
End Class
