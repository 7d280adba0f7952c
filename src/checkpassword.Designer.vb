<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class checkpassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(checkpassword))
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ptop = New PhoenixCtrls.ColorPanel
        Me.logo = New System.Windows.Forms.PictureBox
        Me.box1 = New System.Windows.Forms.Panel
        Me.t_password = New System.Windows.Forms.TextBox
        Me.cbOk = New PhoenixCtrls.ColorButton
        Me.cbCancel = New PhoenixCtrls.ColorButton
        Me.pbottom = New PhoenixCtrls.ColorPanel
        Me.pmain = New PhoenixCtrls.ColorPanel
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ptop.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.box1.SuspendLayout()
        Me.pbottom.SuspendLayout()
        Me.pmain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(86, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(429, 50)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "The initial password has been activated." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please enter t" & _
            "he password to continue."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(30, 67)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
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
        Me.ptop.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.Bottom
        Me.ptop.EmboseColor = System.Drawing.Color.White
        Me.ptop.EmboseOpacity = CType(100, Byte)
        Me.ptop.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Etched
        Me.ptop.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.FillOpacity = 255
        Me.ptop.GradientColor = System.Drawing.Color.Black
        Me.ptop.GradientEnable = True
        Me.ptop.GradientStrength = 50
        Me.ptop.Location = New System.Drawing.Point(0, 0)
        Me.ptop.Moveable = False
        Me.ptop.Name = "ptop"
        Me.ptop.RoundRadius = 0
        Me.ptop.Size = New System.Drawing.Size(544, 57)
        Me.ptop.SplitterH = 0
        Me.ptop.SplitterV = 0
        Me.ptop.TabIndex = 12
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
        'box1
        '
        Me.box1.BackColor = System.Drawing.Color.White
        Me.box1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.box1.Controls.Add(Me.t_password)
        Me.box1.Location = New System.Drawing.Point(16, 17)
        Me.box1.Name = "box1"
        Me.box1.Size = New System.Drawing.Size(508, 40)
        Me.box1.TabIndex = 15
        '
        't_password
        '
        Me.t_password.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_password.BackColor = System.Drawing.Color.White
        Me.t_password.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_password.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.t_password.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.t_password.Location = New System.Drawing.Point(15, 13)
        Me.t_password.MaxLength = 10
        Me.t_password.Name = "t_password"
        Me.t_password.Size = New System.Drawing.Size(476, 15)
        Me.t_password.TabIndex = 4
        Me.t_password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbOk
        '
        Me.cbOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbOk.BackColor = System.Drawing.Color.Transparent
        Me.cbOk.BorderColor = System.Drawing.Color.Black
        Me.cbOk.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.Light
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
        Me.cbOk.Location = New System.Drawing.Point(397, 8)
        Me.cbOk.Name = "cbOk"
        Me.cbOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbOk.RoundRadius = 8
        Me.cbOk.Size = New System.Drawing.Size(135, 40)
        Me.cbOk.TabIndex = 16
        Me.cbOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbOk.TextGlowColor = System.Drawing.Color.White
        Me.cbOk.TextGlowItensity = 1
        Me.cbOk.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.Light
        Me.cbOk.ThemeColor = System.Drawing.Color.RoyalBlue
        Me.cbOk.ThemeOpacity = 255
        Me.cbOk.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.Enable
        Me.cbOk.Toggled = False
        Me.cbOk.UseCompatibleTextRendering = True
        '
        'cbCancel
        '
        Me.cbCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbCancel.BackColor = System.Drawing.Color.Transparent
        Me.cbCancel.BorderColor = System.Drawing.Color.Black
        Me.cbCancel.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.Light
        Me.cbCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbCancel.FillRounded = True
        Me.cbCancel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCancel.ForeColor = System.Drawing.Color.Black
        Me.cbCancel.GlowAnimationSpeed = 50
        Me.cbCancel.GlowColor = System.Drawing.Color.Black
        Me.cbCancel.GlowText = "Cancel"
        Me.cbCancel.GradientColor = System.Drawing.Color.Black
        Me.cbCancel.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbCancel.GradientEnable = True
        Me.cbCancel.GradientStrength = 50
        Me.cbCancel.Location = New System.Drawing.Point(11, 8)
        Me.cbCancel.Name = "cbCancel"
        Me.cbCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbCancel.RoundRadius = 8
        Me.cbCancel.Size = New System.Drawing.Size(135, 40)
        Me.cbCancel.TabIndex = 17
        Me.cbCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbCancel.TextGlowColor = System.Drawing.Color.White
        Me.cbCancel.TextGlowItensity = 1
        Me.cbCancel.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.Light
        Me.cbCancel.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.cbCancel.ThemeOpacity = 255
        Me.cbCancel.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.Enable
        Me.cbCancel.Toggled = False
        Me.cbCancel.UseCompatibleTextRendering = True
        '
        'pbottom
        '
        Me.pbottom.BackColor = System.Drawing.Color.Transparent
        Me.pbottom.Border = True
        Me.pbottom.BorderColor = System.Drawing.Color.Black
        Me.pbottom.BorderSize = 1
        Me.pbottom.Controls.Add(Me.cbCancel)
        Me.pbottom.Controls.Add(Me.cbOk)
        Me.pbottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbottom.DragMainForm = False
        Me.pbottom.DropShadow = False
        Me.pbottom.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbottom.DropShadowIntensity = 1
        Me.pbottom.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.Bottom
        Me.pbottom.EmboseColor = System.Drawing.Color.White
        Me.pbottom.EmboseOpacity = CType(100, Byte)
        Me.pbottom.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Etched
        Me.pbottom.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbottom.FillOpacity = 255
        Me.pbottom.GradientColor = System.Drawing.Color.Black
        Me.pbottom.GradientEnable = True
        Me.pbottom.GradientStrength = 50
        Me.pbottom.Location = New System.Drawing.Point(0, 190)
        Me.pbottom.Moveable = False
        Me.pbottom.Name = "pbottom"
        Me.pbottom.RoundRadius = 0
        Me.pbottom.Size = New System.Drawing.Size(544, 57)
        Me.pbottom.SplitterH = 0
        Me.pbottom.SplitterV = 0
        Me.pbottom.TabIndex = 18
        '
        'pmain
        '
        Me.pmain.BackColor = System.Drawing.Color.Transparent
        Me.pmain.Border = True
        Me.pmain.BorderColor = System.Drawing.Color.Black
        Me.pmain.BorderSize = 1
        Me.pmain.Controls.Add(Me.PictureBox2)
        Me.pmain.Controls.Add(Me.Label2)
        Me.pmain.Controls.Add(Me.box1)
        Me.pmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pmain.DragMainForm = False
        Me.pmain.DropShadow = False
        Me.pmain.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pmain.DropShadowIntensity = 1
        Me.pmain.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.Bottom
        Me.pmain.EmboseColor = System.Drawing.Color.White
        Me.pmain.EmboseOpacity = CType(100, Byte)
        Me.pmain.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Etched
        Me.pmain.FillColor = System.Drawing.Color.White
        Me.pmain.FillOpacity = 255
        Me.pmain.GradientColor = System.Drawing.Color.Silver
        Me.pmain.GradientEnable = True
        Me.pmain.GradientStrength = 50
        Me.pmain.Location = New System.Drawing.Point(0, 57)
        Me.pmain.Moveable = False
        Me.pmain.Name = "pmain"
        Me.pmain.RoundRadius = 0
        Me.pmain.Size = New System.Drawing.Size(544, 133)
        Me.pmain.SplitterH = 0
        Me.pmain.SplitterV = 0
        Me.pmain.TabIndex = 19
        '
        'checkpassword
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(544, 247)
        Me.Controls.Add(Me.pmain)
        Me.Controls.Add(Me.ptop)
        Me.Controls.Add(Me.pbottom)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(550, 275)
        Me.MinimumSize = New System.Drawing.Size(550, 275)
        Me.Name = "checkpassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Galvaria - SecureLock Login"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ptop.ResumeLayout(False)
        Me.ptop.PerformLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.box1.ResumeLayout(False)
        Me.box1.PerformLayout()
        Me.pbottom.ResumeLayout(False)
        Me.pmain.ResumeLayout(False)
        Me.pmain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ptop As PhoenixCtrls.ColorPanel
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents box1 As System.Windows.Forms.Panel
    Friend WithEvents t_password As System.Windows.Forms.TextBox
    Friend WithEvents cbOk As PhoenixCtrls.ColorButton
    Friend WithEvents cbCancel As PhoenixCtrls.ColorButton
    Friend WithEvents pbottom As PhoenixCtrls.ColorPanel
    Friend WithEvents pmain As PhoenixCtrls.ColorPanel
End Class
