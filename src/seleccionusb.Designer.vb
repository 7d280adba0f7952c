<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class seleccionusb
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(seleccionusb))
        Me.pmain = New PhoenixCtrls.ColorPanel()
        Me.dispositivos = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.aviso = New System.Windows.Forms.Label()
        Me.ptop = New PhoenixCtrls.ColorPanel()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.pbottom = New PhoenixCtrls.ColorPanel()
        Me.cbRefresh = New PhoenixCtrls.ColorButton()
        Me.cbOk = New PhoenixCtrls.ColorButton()
        Me.pmain.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ptop.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pbottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'pmain
        '
        Me.pmain.BackColor = System.Drawing.Color.Transparent
        Me.pmain.Border = True
        Me.pmain.BorderColor = System.Drawing.Color.Black
        Me.pmain.BorderSize = 1
        Me.pmain.Controls.Add(Me.dispositivos)
        Me.pmain.Controls.Add(Me.PictureBox2)
        Me.pmain.Controls.Add(Me.aviso)
        Me.pmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pmain.DragMainForm = False
        Me.pmain.DropShadow = False
        Me.pmain.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pmain.DropShadowIntensity = 1
        Me.pmain.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.BottomRight
        Me.pmain.EmboseColor = System.Drawing.Color.White
        Me.pmain.EmboseOpacity = CType(100, Byte)
        Me.pmain.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Sunken
        Me.pmain.FillColor = System.Drawing.Color.White
        Me.pmain.FillOpacity = 255
        Me.pmain.GradientColor = System.Drawing.Color.Silver
        Me.pmain.GradientEnable = True
        Me.pmain.GradientStrength = 50
        Me.pmain.Location = New System.Drawing.Point(0, 57)
        Me.pmain.Moveable = False
        Me.pmain.Name = "pmain"
        Me.pmain.RoundRadius = 0
        Me.pmain.Size = New System.Drawing.Size(424, 123)
        Me.pmain.SplitterH = 0
        Me.pmain.SplitterV = 0
        Me.pmain.TabIndex = 22
        '
        'dispositivos
        '
        Me.dispositivos.BackColor = System.Drawing.Color.White
        Me.dispositivos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dispositivos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dispositivos.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dispositivos.ForeColor = System.Drawing.Color.Black
        Me.dispositivos.FormattingEnabled = True
        Me.dispositivos.Location = New System.Drawing.Point(12, 11)
        Me.dispositivos.Name = "dispositivos"
        Me.dispositivos.Size = New System.Drawing.Size(399, 37)
        Me.dispositivos.TabIndex = 4
        Me.dispositivos.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(22, 60)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'aviso
        '
        Me.aviso.BackColor = System.Drawing.Color.Transparent
        Me.aviso.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso.ForeColor = System.Drawing.Color.Black
        Me.aviso.Location = New System.Drawing.Point(78, 60)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(324, 50)
        Me.aviso.TabIndex = 0
        Me.aviso.Text = "The USB protection has been activated." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please, select the desired de" & _
            "vice."
        Me.aviso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ptop
        '
        Me.ptop.BackColor = System.Drawing.Color.Transparent
        Me.ptop.Border = True
        Me.ptop.BorderColor = System.Drawing.Color.Black
        Me.ptop.BorderSize = 1
        Me.ptop.Controls.Add(Me.logo)
        Me.ptop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop.DragMainForm = False
        Me.ptop.DropShadow = False
        Me.ptop.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.DropShadowIntensity = 1
        Me.ptop.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.BottomRight
        Me.ptop.EmboseColor = System.Drawing.Color.White
        Me.ptop.EmboseOpacity = CType(100, Byte)
        Me.ptop.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Sunken
        Me.ptop.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.FillOpacity = 255
        Me.ptop.GradientColor = System.Drawing.Color.Black
        Me.ptop.GradientEnable = True
        Me.ptop.GradientStrength = 50
        Me.ptop.Location = New System.Drawing.Point(0, 0)
        Me.ptop.Moveable = False
        Me.ptop.Name = "ptop"
        Me.ptop.RoundRadius = 0
        Me.ptop.Size = New System.Drawing.Size(424, 57)
        Me.ptop.SplitterH = 0
        Me.ptop.SplitterV = 0
        Me.ptop.TabIndex = 20
        '
        'logo
        '
        Me.logo.Cursor = System.Windows.Forms.Cursors.Default
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(10, 5)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(214, 46)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo.TabIndex = 0
        Me.logo.TabStop = False
        '
        'pbottom
        '
        Me.pbottom.BackColor = System.Drawing.Color.Transparent
        Me.pbottom.Border = True
        Me.pbottom.BorderColor = System.Drawing.Color.Black
        Me.pbottom.BorderSize = 1
        Me.pbottom.Controls.Add(Me.cbRefresh)
        Me.pbottom.Controls.Add(Me.cbOk)
        Me.pbottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbottom.DragMainForm = False
        Me.pbottom.DropShadow = False
        Me.pbottom.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbottom.DropShadowIntensity = 1
        Me.pbottom.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.BottomRight
        Me.pbottom.EmboseColor = System.Drawing.Color.White
        Me.pbottom.EmboseOpacity = CType(100, Byte)
        Me.pbottom.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Sunken
        Me.pbottom.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbottom.FillOpacity = 255
        Me.pbottom.GradientColor = System.Drawing.Color.Black
        Me.pbottom.GradientEnable = True
        Me.pbottom.GradientStrength = 50
        Me.pbottom.Location = New System.Drawing.Point(0, 180)
        Me.pbottom.Moveable = False
        Me.pbottom.Name = "pbottom"
        Me.pbottom.RoundRadius = 0
        Me.pbottom.Size = New System.Drawing.Size(424, 57)
        Me.pbottom.SplitterH = 0
        Me.pbottom.SplitterV = 0
        Me.pbottom.TabIndex = 21
        '
        'cbRefresh
        '
        Me.cbRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbRefresh.BackColor = System.Drawing.Color.Transparent
        Me.cbRefresh.BorderColor = System.Drawing.Color.Black
        Me.cbRefresh.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.NoGlow
        Me.cbRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbRefresh.FillRounded = True
        Me.cbRefresh.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRefresh.ForeColor = System.Drawing.Color.Black
        Me.cbRefresh.GlowAnimationSpeed = 50
        Me.cbRefresh.GlowColor = System.Drawing.Color.Black
        Me.cbRefresh.GlowText = "Update list"
        Me.cbRefresh.GradientColor = System.Drawing.Color.Black
        Me.cbRefresh.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbRefresh.GradientEnable = True
        Me.cbRefresh.GradientStrength = 50
        Me.cbRefresh.Location = New System.Drawing.Point(11, 8)
        Me.cbRefresh.Name = "cbRefresh"
        Me.cbRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbRefresh.RoundRadius = 8
        Me.cbRefresh.Size = New System.Drawing.Size(135, 40)
        Me.cbRefresh.TabIndex = 17
        Me.cbRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbRefresh.TextGlowColor = System.Drawing.Color.White
        Me.cbRefresh.TextGlowItensity = 1
        Me.cbRefresh.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.NoGlow
        Me.cbRefresh.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.cbRefresh.ThemeOpacity = 255
        Me.cbRefresh.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.Off
        Me.cbRefresh.Toggled = False
        Me.cbRefresh.UseCompatibleTextRendering = True
        '
        'cbOk
        '
        Me.cbOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbOk.BackColor = System.Drawing.Color.Transparent
        Me.cbOk.BorderColor = System.Drawing.Color.Black
        Me.cbOk.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.NoGlow
        Me.cbOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbOk.FillRounded = True
        Me.cbOk.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOk.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cbOk.GlowAnimationSpeed = 50
        Me.cbOk.GlowColor = System.Drawing.Color.Black
        Me.cbOk.GlowText = "Accept"
        Me.cbOk.GradientColor = System.Drawing.Color.Black
        Me.cbOk.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbOk.GradientEnable = True
        Me.cbOk.GradientStrength = 50
        Me.cbOk.Location = New System.Drawing.Point(277, 8)
        Me.cbOk.Name = "cbOk"
        Me.cbOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbOk.RoundRadius = 8
        Me.cbOk.Size = New System.Drawing.Size(135, 40)
        Me.cbOk.TabIndex = 16
        Me.cbOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbOk.TextGlowColor = System.Drawing.Color.White
        Me.cbOk.TextGlowItensity = 1
        Me.cbOk.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.NoGlow
        Me.cbOk.ThemeColor = System.Drawing.Color.RoyalBlue
        Me.cbOk.ThemeOpacity = 255
        Me.cbOk.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.Off
        Me.cbOk.Toggled = False
        Me.cbOk.UseCompatibleTextRendering = True
        '
        'seleccionusb
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(424, 237)
        Me.Controls.Add(Me.pmain)
        Me.Controls.Add(Me.ptop)
        Me.Controls.Add(Me.pbottom)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(430, 265)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(430, 265)
        Me.Name = "seleccionusb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Galvaria - SecureLock"
        Me.pmain.ResumeLayout(False)
        Me.pmain.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ptop.ResumeLayout(False)
        Me.ptop.PerformLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pbottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pmain As PhoenixCtrls.ColorPanel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents ptop As PhoenixCtrls.ColorPanel
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents pbottom As PhoenixCtrls.ColorPanel
    Friend WithEvents cbRefresh As PhoenixCtrls.ColorButton
    Friend WithEvents cbOk As PhoenixCtrls.ColorButton
    Friend WithEvents dispositivos As System.Windows.Forms.ComboBox
End Class
