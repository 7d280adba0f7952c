<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.show_chars1 = New System.Windows.Forms.CheckBox
        Me.t_master_c = New System.Windows.Forms.TextBox
        Me.t_master = New System.Windows.Forms.TextBox
        Me.t_password = New System.Windows.Forms.TextBox
        Me.nicon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.CD1 = New System.Windows.Forms.ColorDialog
        Me.plogin = New System.Windows.Forms.Panel
        Me.lnkSetMaster = New System.Windows.Forms.LinkLabel
        Me.box2 = New System.Windows.Forms.Panel
        Me.t_password_c = New System.Windows.Forms.TextBox
        Me.box1 = New System.Windows.Forms.Panel
        Me.cbActivar = New PhoenixCtrls.ColorButton
        Me.cbCheckLog = New PhoenixCtrls.ColorButton
        Me.pmaster = New System.Windows.Forms.Panel
        Me.lnkDeleteMaster = New System.Windows.Forms.LinkLabel
        Me.box5 = New System.Windows.Forms.Panel
        Me.box4 = New System.Windows.Forms.Panel
        Me.show_chars2 = New System.Windows.Forms.CheckBox
        Me.cbCancelMaster = New PhoenixCtrls.ColorButton
        Me.cbActualizarPass = New PhoenixCtrls.ColorButton
        Me.panimacion = New System.Windows.Forms.Panel
        Me.pconfig = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lnkCFG_default = New System.Windows.Forms.LinkLabel
        Me.lnkCFG_alarm = New System.Windows.Forms.CheckBox
        Me.lnkCFG_defaultBackground = New System.Windows.Forms.LinkLabel
        Me.lnkCFG_selectBackground = New System.Windows.Forms.LinkLabel
        Me.lnkCFG_usb = New System.Windows.Forms.CheckBox
        Me.lnkCFG_cursor = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.t1 = New System.Windows.Forms.Label
        Me.lnkCFG_logs = New System.Windows.Forms.CheckBox
        Me.cbSaveConfig = New PhoenixCtrls.ColorButton
        Me.cbCancelConfig = New PhoenixCtrls.ColorButton
        Me.tOcultarAviso = New System.Windows.Forms.Timer(Me.components)
        Me.paviso = New PhoenixCtrls.ColorPanel
        Me.taviso = New System.Windows.Forms.LinkLabel
        Me.pupdates = New PhoenixCtrls.ColorPanel
        Me.aviso_update = New System.Windows.Forms.LinkLabel
        Me.ptop = New PhoenixCtrls.ColorPanel
        Me.pdemo = New PhoenixCtrls.ColorPanel
        Me.lnkDEMO = New System.Windows.Forms.LinkLabel
        Me.logo = New System.Windows.Forms.PictureBox
        Me.mainMenu = New System.Windows.Forms.MenuStrip
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalirDelProgramaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpcionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegistroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AcercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BuscarActualizacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.WebOficialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarNovedadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.EndUserAgreementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pbottom = New PhoenixCtrls.ColorPanel
        Me.lnkWebOficial = New System.Windows.Forms.LinkLabel
        Me.plogin.SuspendLayout()
        Me.box2.SuspendLayout()
        Me.box1.SuspendLayout()
        Me.pmaster.SuspendLayout()
        Me.box5.SuspendLayout()
        Me.box4.SuspendLayout()
        Me.panimacion.SuspendLayout()
        Me.pconfig.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.paviso.SuspendLayout()
        Me.pupdates.SuspendLayout()
        Me.ptop.SuspendLayout()
        Me.pdemo.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mainMenu.SuspendLayout()
        Me.pbottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'show_chars1
        '
        Me.show_chars1.AutoSize = True
        Me.show_chars1.BackColor = System.Drawing.Color.Transparent
        Me.show_chars1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.show_chars1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.show_chars1.ForeColor = System.Drawing.Color.White
        Me.show_chars1.Location = New System.Drawing.Point(14, 108)
        Me.show_chars1.Name = "show_chars1"
        Me.show_chars1.Size = New System.Drawing.Size(121, 17)
        Me.show_chars1.TabIndex = 9
        Me.show_chars1.Text = "Show characters"
        Me.show_chars1.UseVisualStyleBackColor = False
        '
        't_master_c
        '
        Me.t_master_c.BackColor = System.Drawing.Color.White
        Me.t_master_c.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_master_c.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.t_master_c.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.t_master_c.Location = New System.Drawing.Point(13, 13)
        Me.t_master_c.MaxLength = 10
        Me.t_master_c.Name = "t_master_c"
        Me.t_master_c.Size = New System.Drawing.Size(291, 15)
        Me.t_master_c.TabIndex = 6
        Me.t_master_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't_master
        '
        Me.t_master.BackColor = System.Drawing.Color.White
        Me.t_master.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_master.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.t_master.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.t_master.Location = New System.Drawing.Point(13, 13)
        Me.t_master.MaxLength = 10
        Me.t_master.Name = "t_master"
        Me.t_master.Size = New System.Drawing.Size(291, 15)
        Me.t_master.TabIndex = 5
        Me.t_master.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't_password
        '
        Me.t_password.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_password.BackColor = System.Drawing.Color.White
        Me.t_password.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_password.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.t_password.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.t_password.Location = New System.Drawing.Point(13, 13)
        Me.t_password.MaxLength = 50
        Me.t_password.Name = "t_password"
        Me.t_password.Size = New System.Drawing.Size(289, 15)
        Me.t_password.TabIndex = 0
        '
        'nicon
        '
        Me.nicon.Icon = CType(resources.GetObject("nicon.Icon"), System.Drawing.Icon)
        Me.nicon.Text = "SecureLock"
        Me.nicon.Visible = True
        '
        'plogin
        '
        Me.plogin.Controls.Add(Me.lnkSetMaster)
        Me.plogin.Controls.Add(Me.box2)
        Me.plogin.Controls.Add(Me.box1)
        Me.plogin.Controls.Add(Me.show_chars1)
        Me.plogin.Controls.Add(Me.cbActivar)
        Me.plogin.Controls.Add(Me.cbCheckLog)
        Me.plogin.Location = New System.Drawing.Point(389, 3)
        Me.plogin.Name = "plogin"
        Me.plogin.Size = New System.Drawing.Size(344, 214)
        Me.plogin.TabIndex = 12
        '
        'lnkSetMaster
        '
        Me.lnkSetMaster.AutoSize = True
        Me.lnkSetMaster.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.lnkSetMaster.LinkColor = System.Drawing.Color.White
        Me.lnkSetMaster.Location = New System.Drawing.Point(203, 110)
        Me.lnkSetMaster.Name = "lnkSetMaster"
        Me.lnkSetMaster.Size = New System.Drawing.Size(127, 12)
        Me.lnkSetMaster.TabIndex = 13
        Me.lnkSetMaster.TabStop = True
        Me.lnkSetMaster.Text = "Change Initial Password"
        '
        'box2
        '
        Me.box2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.box2.BackColor = System.Drawing.Color.White
        Me.box2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.box2.Controls.Add(Me.t_password_c)
        Me.box2.Location = New System.Drawing.Point(14, 59)
        Me.box2.Name = "box2"
        Me.box2.Size = New System.Drawing.Size(316, 40)
        Me.box2.TabIndex = 13
        '
        't_password_c
        '
        Me.t_password_c.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_password_c.BackColor = System.Drawing.Color.White
        Me.t_password_c.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_password_c.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.t_password_c.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.t_password_c.Location = New System.Drawing.Point(13, 13)
        Me.t_password_c.MaxLength = 50
        Me.t_password_c.Name = "t_password_c"
        Me.t_password_c.Size = New System.Drawing.Size(289, 15)
        Me.t_password_c.TabIndex = 0
        '
        'box1
        '
        Me.box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.box1.BackColor = System.Drawing.Color.White
        Me.box1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.box1.Controls.Add(Me.t_password)
        Me.box1.Location = New System.Drawing.Point(14, 11)
        Me.box1.Name = "box1"
        Me.box1.Size = New System.Drawing.Size(316, 40)
        Me.box1.TabIndex = 13
        '
        'cbActivar
        '
        Me.cbActivar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbActivar.BackColor = System.Drawing.Color.Transparent
        Me.cbActivar.BorderColor = System.Drawing.Color.Black
        Me.cbActivar.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbActivar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbActivar.FillRounded = True
        Me.cbActivar.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbActivar.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cbActivar.GlowAnimationSpeed = 50
        Me.cbActivar.GlowColor = System.Drawing.Color.Black
        Me.cbActivar.GlowText = "Activate"
        Me.cbActivar.GradientColor = System.Drawing.Color.Black
        Me.cbActivar.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbActivar.GradientEnable = True
        Me.cbActivar.GradientStrength = 50
        Me.cbActivar.Location = New System.Drawing.Point(11, 130)
        Me.cbActivar.Name = "cbActivar"
        Me.cbActivar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbActivar.RoundRadius = 8
        Me.cbActivar.Size = New System.Drawing.Size(322, 40)
        Me.cbActivar.TabIndex = 0
        Me.cbActivar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbActivar.TextGlowColor = System.Drawing.Color.White
        Me.cbActivar.TextGlowItensity = 1
        Me.cbActivar.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbActivar.ThemeColor = System.Drawing.Color.RoyalBlue
        Me.cbActivar.ThemeOpacity = 255
        Me.cbActivar.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.Disabled
        Me.cbActivar.Toggled = False
        Me.cbActivar.UseCompatibleTextRendering = True
        '
        'cbCheckLog
        '
        Me.cbCheckLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbCheckLog.BackColor = System.Drawing.Color.Transparent
        Me.cbCheckLog.BorderColor = System.Drawing.Color.Black
        Me.cbCheckLog.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbCheckLog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbCheckLog.FillRounded = True
        Me.cbCheckLog.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCheckLog.ForeColor = System.Drawing.Color.Black
        Me.cbCheckLog.GlowAnimationSpeed = 50
        Me.cbCheckLog.GlowColor = System.Drawing.Color.Black
        Me.cbCheckLog.GlowText = "Reports"
        Me.cbCheckLog.GradientColor = System.Drawing.Color.Black
        Me.cbCheckLog.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbCheckLog.GradientEnable = True
        Me.cbCheckLog.GradientStrength = 50
        Me.cbCheckLog.Location = New System.Drawing.Point(11, 166)
        Me.cbCheckLog.Name = "cbCheckLog"
        Me.cbCheckLog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbCheckLog.RoundRadius = 8
        Me.cbCheckLog.Size = New System.Drawing.Size(322, 40)
        Me.cbCheckLog.TabIndex = 3
        Me.cbCheckLog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbCheckLog.TextGlowColor = System.Drawing.Color.White
        Me.cbCheckLog.TextGlowItensity = 1
        Me.cbCheckLog.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbCheckLog.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.cbCheckLog.ThemeOpacity = 255
        Me.cbCheckLog.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.Disabled
        Me.cbCheckLog.Toggled = False
        Me.cbCheckLog.UseCompatibleTextRendering = True
        '
        'pmaster
        '
        Me.pmaster.Controls.Add(Me.lnkDeleteMaster)
        Me.pmaster.Controls.Add(Me.box5)
        Me.pmaster.Controls.Add(Me.box4)
        Me.pmaster.Controls.Add(Me.show_chars2)
        Me.pmaster.Controls.Add(Me.cbCancelMaster)
        Me.pmaster.Controls.Add(Me.cbActualizarPass)
        Me.pmaster.Location = New System.Drawing.Point(389, 223)
        Me.pmaster.Name = "pmaster"
        Me.pmaster.Size = New System.Drawing.Size(344, 214)
        Me.pmaster.TabIndex = 12
        Me.pmaster.Visible = False
        '
        'lnkDeleteMaster
        '
        Me.lnkDeleteMaster.AutoSize = True
        Me.lnkDeleteMaster.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.lnkDeleteMaster.LinkColor = System.Drawing.Color.White
        Me.lnkDeleteMaster.Location = New System.Drawing.Point(208, 110)
        Me.lnkDeleteMaster.Name = "lnkDeleteMaster"
        Me.lnkDeleteMaster.Size = New System.Drawing.Size(122, 12)
        Me.lnkDeleteMaster.TabIndex = 15
        Me.lnkDeleteMaster.TabStop = True
        Me.lnkDeleteMaster.Text = "Delete Initial Password"
        '
        'box5
        '
        Me.box5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.box5.BackColor = System.Drawing.Color.White
        Me.box5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.box5.Controls.Add(Me.t_master_c)
        Me.box5.Location = New System.Drawing.Point(14, 57)
        Me.box5.Name = "box5"
        Me.box5.Size = New System.Drawing.Size(316, 40)
        Me.box5.TabIndex = 14
        '
        'box4
        '
        Me.box4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.box4.BackColor = System.Drawing.Color.White
        Me.box4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.box4.Controls.Add(Me.t_master)
        Me.box4.Location = New System.Drawing.Point(14, 11)
        Me.box4.Name = "box4"
        Me.box4.Size = New System.Drawing.Size(316, 40)
        Me.box4.TabIndex = 14
        '
        'show_chars2
        '
        Me.show_chars2.AutoSize = True
        Me.show_chars2.BackColor = System.Drawing.Color.Transparent
        Me.show_chars2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.show_chars2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.show_chars2.ForeColor = System.Drawing.Color.White
        Me.show_chars2.Location = New System.Drawing.Point(14, 110)
        Me.show_chars2.Name = "show_chars2"
        Me.show_chars2.Size = New System.Drawing.Size(121, 17)
        Me.show_chars2.TabIndex = 9
        Me.show_chars2.Text = "Show characters"
        Me.show_chars2.UseVisualStyleBackColor = False
        '
        'cbCancelMaster
        '
        Me.cbCancelMaster.BackColor = System.Drawing.Color.Transparent
        Me.cbCancelMaster.BorderColor = System.Drawing.Color.Black
        Me.cbCancelMaster.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbCancelMaster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbCancelMaster.FillRounded = True
        Me.cbCancelMaster.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCancelMaster.ForeColor = System.Drawing.Color.Black
        Me.cbCancelMaster.GlowAnimationSpeed = 50
        Me.cbCancelMaster.GlowColor = System.Drawing.Color.Black
        Me.cbCancelMaster.GlowText = "Cancel"
        Me.cbCancelMaster.GradientColor = System.Drawing.Color.Black
        Me.cbCancelMaster.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbCancelMaster.GradientEnable = True
        Me.cbCancelMaster.GradientStrength = 50
        Me.cbCancelMaster.Location = New System.Drawing.Point(11, 166)
        Me.cbCancelMaster.Name = "cbCancelMaster"
        Me.cbCancelMaster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbCancelMaster.RoundRadius = 8
        Me.cbCancelMaster.Size = New System.Drawing.Size(322, 40)
        Me.cbCancelMaster.TabIndex = 11
        Me.cbCancelMaster.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbCancelMaster.TextGlowColor = System.Drawing.Color.White
        Me.cbCancelMaster.TextGlowItensity = 1
        Me.cbCancelMaster.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbCancelMaster.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.cbCancelMaster.ThemeOpacity = 255
        Me.cbCancelMaster.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.Disabled
        Me.cbCancelMaster.Toggled = False
        Me.cbCancelMaster.UseCompatibleTextRendering = True
        '
        'cbActualizarPass
        '
        Me.cbActualizarPass.BackColor = System.Drawing.Color.Transparent
        Me.cbActualizarPass.BorderColor = System.Drawing.Color.Black
        Me.cbActualizarPass.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbActualizarPass.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbActualizarPass.FillRounded = True
        Me.cbActualizarPass.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbActualizarPass.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cbActualizarPass.GlowAnimationSpeed = 50
        Me.cbActualizarPass.GlowColor = System.Drawing.Color.Black
        Me.cbActualizarPass.GlowText = "Update initial password"
        Me.cbActualizarPass.GradientColor = System.Drawing.Color.Black
        Me.cbActualizarPass.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbActualizarPass.GradientEnable = True
        Me.cbActualizarPass.GradientStrength = 50
        Me.cbActualizarPass.Location = New System.Drawing.Point(11, 130)
        Me.cbActualizarPass.Name = "cbActualizarPass"
        Me.cbActualizarPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbActualizarPass.RoundRadius = 8
        Me.cbActualizarPass.Size = New System.Drawing.Size(322, 40)
        Me.cbActualizarPass.TabIndex = 10
        Me.cbActualizarPass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbActualizarPass.TextGlowColor = System.Drawing.Color.White
        Me.cbActualizarPass.TextGlowItensity = 1
        Me.cbActualizarPass.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbActualizarPass.ThemeColor = System.Drawing.Color.RoyalBlue
        Me.cbActualizarPass.ThemeOpacity = 255
        Me.cbActualizarPass.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.Disabled
        Me.cbActualizarPass.Toggled = False
        Me.cbActualizarPass.UseCompatibleTextRendering = True
        '
        'panimacion
        '
        Me.panimacion.BackColor = System.Drawing.Color.Transparent
        Me.panimacion.Controls.Add(Me.pmaster)
        Me.panimacion.Controls.Add(Me.pconfig)
        Me.panimacion.Controls.Add(Me.plogin)
        Me.panimacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panimacion.Location = New System.Drawing.Point(0, 117)
        Me.panimacion.Name = "panimacion"
        Me.panimacion.Size = New System.Drawing.Size(794, 397)
        Me.panimacion.TabIndex = 14
        '
        'pconfig
        '
        Me.pconfig.BackColor = System.Drawing.Color.Transparent
        Me.pconfig.Controls.Add(Me.Panel1)
        Me.pconfig.Controls.Add(Me.cbSaveConfig)
        Me.pconfig.Controls.Add(Me.cbCancelConfig)
        Me.pconfig.Location = New System.Drawing.Point(26, 17)
        Me.pconfig.Name = "pconfig"
        Me.pconfig.Size = New System.Drawing.Size(344, 328)
        Me.pconfig.TabIndex = 12
        Me.pconfig.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lnkCFG_default)
        Me.Panel1.Controls.Add(Me.lnkCFG_alarm)
        Me.Panel1.Controls.Add(Me.lnkCFG_defaultBackground)
        Me.Panel1.Controls.Add(Me.lnkCFG_selectBackground)
        Me.Panel1.Controls.Add(Me.lnkCFG_usb)
        Me.Panel1.Controls.Add(Me.lnkCFG_cursor)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.t1)
        Me.Panel1.Controls.Add(Me.lnkCFG_logs)
        Me.Panel1.Location = New System.Drawing.Point(19, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(307, 226)
        Me.Panel1.TabIndex = 13
        '
        'lnkCFG_default
        '
        Me.lnkCFG_default.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkCFG_default.AutoSize = True
        Me.lnkCFG_default.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCFG_default.LinkColor = System.Drawing.Color.Green
        Me.lnkCFG_default.Location = New System.Drawing.Point(229, 6)
        Me.lnkCFG_default.Name = "lnkCFG_default"
        Me.lnkCFG_default.Size = New System.Drawing.Size(72, 13)
        Me.lnkCFG_default.TabIndex = 19
        Me.lnkCFG_default.TabStop = True
        Me.lnkCFG_default.Text = "Default Cfg"
        '
        'lnkCFG_alarm
        '
        Me.lnkCFG_alarm.AutoSize = True
        Me.lnkCFG_alarm.BackColor = System.Drawing.Color.Transparent
        Me.lnkCFG_alarm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkCFG_alarm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCFG_alarm.ForeColor = System.Drawing.Color.Black
        Me.lnkCFG_alarm.Location = New System.Drawing.Point(27, 78)
        Me.lnkCFG_alarm.Name = "lnkCFG_alarm"
        Me.lnkCFG_alarm.Size = New System.Drawing.Size(150, 17)
        Me.lnkCFG_alarm.TabIndex = 18
        Me.lnkCFG_alarm.TabStop = False
        Me.lnkCFG_alarm.Text = "Activate Sound Alarm"
        Me.lnkCFG_alarm.UseVisualStyleBackColor = False
        '
        'lnkCFG_defaultBackground
        '
        Me.lnkCFG_defaultBackground.AutoSize = True
        Me.lnkCFG_defaultBackground.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCFG_defaultBackground.LinkColor = System.Drawing.Color.Green
        Me.lnkCFG_defaultBackground.Location = New System.Drawing.Point(24, 193)
        Me.lnkCFG_defaultBackground.Name = "lnkCFG_defaultBackground"
        Me.lnkCFG_defaultBackground.Size = New System.Drawing.Size(142, 13)
        Me.lnkCFG_defaultBackground.TabIndex = 17
        Me.lnkCFG_defaultBackground.TabStop = True
        Me.lnkCFG_defaultBackground.Text = "Use default background"
        '
        'lnkCFG_selectBackground
        '
        Me.lnkCFG_selectBackground.AutoSize = True
        Me.lnkCFG_selectBackground.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCFG_selectBackground.LinkColor = System.Drawing.Color.Green
        Me.lnkCFG_selectBackground.Location = New System.Drawing.Point(24, 171)
        Me.lnkCFG_selectBackground.Name = "lnkCFG_selectBackground"
        Me.lnkCFG_selectBackground.Size = New System.Drawing.Size(195, 13)
        Me.lnkCFG_selectBackground.TabIndex = 16
        Me.lnkCFG_selectBackground.TabStop = True
        Me.lnkCFG_selectBackground.Text = "Select an image as background.."
        '
        'lnkCFG_usb
        '
        Me.lnkCFG_usb.AutoSize = True
        Me.lnkCFG_usb.BackColor = System.Drawing.Color.Transparent
        Me.lnkCFG_usb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkCFG_usb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCFG_usb.ForeColor = System.Drawing.Color.Black
        Me.lnkCFG_usb.Location = New System.Drawing.Point(27, 95)
        Me.lnkCFG_usb.Name = "lnkCFG_usb"
        Me.lnkCFG_usb.Size = New System.Drawing.Size(161, 17)
        Me.lnkCFG_usb.TabIndex = 15
        Me.lnkCFG_usb.TabStop = False
        Me.lnkCFG_usb.Text = "Activate USB Protection"
        Me.lnkCFG_usb.UseVisualStyleBackColor = False
        '
        'lnkCFG_cursor
        '
        Me.lnkCFG_cursor.AutoSize = True
        Me.lnkCFG_cursor.BackColor = System.Drawing.Color.Transparent
        Me.lnkCFG_cursor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkCFG_cursor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCFG_cursor.ForeColor = System.Drawing.Color.Black
        Me.lnkCFG_cursor.Location = New System.Drawing.Point(27, 61)
        Me.lnkCFG_cursor.Name = "lnkCFG_cursor"
        Me.lnkCFG_cursor.Size = New System.Drawing.Size(156, 17)
        Me.lnkCFG_cursor.TabIndex = 14
        Me.lnkCFG_cursor.TabStop = False
        Me.lnkCFG_cursor.Text = "Lock the mouse cursor"
        Me.lnkCFG_cursor.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(12, 138)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 25)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Other options"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't1
        '
        Me.t1.AutoSize = True
        Me.t1.BackColor = System.Drawing.Color.Transparent
        Me.t1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1.ForeColor = System.Drawing.Color.Blue
        Me.t1.Location = New System.Drawing.Point(12, 9)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(182, 25)
        Me.t1.TabIndex = 13
        Me.t1.Text = "Security options"
        Me.t1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkCFG_logs
        '
        Me.lnkCFG_logs.AutoSize = True
        Me.lnkCFG_logs.BackColor = System.Drawing.Color.Transparent
        Me.lnkCFG_logs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkCFG_logs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCFG_logs.ForeColor = System.Drawing.Color.Black
        Me.lnkCFG_logs.Location = New System.Drawing.Point(27, 44)
        Me.lnkCFG_logs.Name = "lnkCFG_logs"
        Me.lnkCFG_logs.Size = New System.Drawing.Size(149, 17)
        Me.lnkCFG_logs.TabIndex = 12
        Me.lnkCFG_logs.TabStop = False
        Me.lnkCFG_logs.Text = "Save security reports"
        Me.lnkCFG_logs.UseVisualStyleBackColor = False
        '
        'cbSaveConfig
        '
        Me.cbSaveConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbSaveConfig.BackColor = System.Drawing.Color.Transparent
        Me.cbSaveConfig.BorderColor = System.Drawing.Color.Black
        Me.cbSaveConfig.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbSaveConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbSaveConfig.FillRounded = True
        Me.cbSaveConfig.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSaveConfig.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cbSaveConfig.GlowAnimationSpeed = 50
        Me.cbSaveConfig.GlowColor = System.Drawing.Color.Black
        Me.cbSaveConfig.GlowText = "Save configuration"
        Me.cbSaveConfig.GradientColor = System.Drawing.Color.Black
        Me.cbSaveConfig.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbSaveConfig.GradientEnable = True
        Me.cbSaveConfig.GradientStrength = 50
        Me.cbSaveConfig.Location = New System.Drawing.Point(15, 243)
        Me.cbSaveConfig.Name = "cbSaveConfig"
        Me.cbSaveConfig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbSaveConfig.RoundRadius = 8
        Me.cbSaveConfig.Size = New System.Drawing.Size(314, 40)
        Me.cbSaveConfig.TabIndex = 10
        Me.cbSaveConfig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbSaveConfig.TextGlowColor = System.Drawing.Color.White
        Me.cbSaveConfig.TextGlowItensity = 1
        Me.cbSaveConfig.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbSaveConfig.ThemeColor = System.Drawing.Color.RoyalBlue
        Me.cbSaveConfig.ThemeOpacity = 255
        Me.cbSaveConfig.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.Disabled
        Me.cbSaveConfig.Toggled = False
        Me.cbSaveConfig.UseCompatibleTextRendering = True
        '
        'cbCancelConfig
        '
        Me.cbCancelConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbCancelConfig.BackColor = System.Drawing.Color.Transparent
        Me.cbCancelConfig.BorderColor = System.Drawing.Color.Black
        Me.cbCancelConfig.BorderGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbCancelConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbCancelConfig.FillRounded = True
        Me.cbCancelConfig.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCancelConfig.ForeColor = System.Drawing.Color.Black
        Me.cbCancelConfig.GlowAnimationSpeed = 50
        Me.cbCancelConfig.GlowColor = System.Drawing.Color.Black
        Me.cbCancelConfig.GlowText = "Cancel"
        Me.cbCancelConfig.GradientColor = System.Drawing.Color.Black
        Me.cbCancelConfig.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbCancelConfig.GradientEnable = True
        Me.cbCancelConfig.GradientStrength = 50
        Me.cbCancelConfig.Location = New System.Drawing.Point(15, 279)
        Me.cbCancelConfig.Name = "cbCancelConfig"
        Me.cbCancelConfig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbCancelConfig.RoundRadius = 8
        Me.cbCancelConfig.Size = New System.Drawing.Size(314, 40)
        Me.cbCancelConfig.TabIndex = 11
        Me.cbCancelConfig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbCancelConfig.TextGlowColor = System.Drawing.Color.White
        Me.cbCancelConfig.TextGlowItensity = 1
        Me.cbCancelConfig.TextGlowType = PhoenixCtrls.ColorButton.GlowTypes.CenterOut
        Me.cbCancelConfig.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.cbCancelConfig.ThemeOpacity = 255
        Me.cbCancelConfig.Toggle_State = PhoenixCtrls.ColorButton.ToggleState.Disabled
        Me.cbCancelConfig.Toggled = False
        Me.cbCancelConfig.UseCompatibleTextRendering = True
        '
        'tOcultarAviso
        '
        Me.tOcultarAviso.Interval = 1000
        '
        'paviso
        '
        Me.paviso.BackColor = System.Drawing.Color.Transparent
        Me.paviso.Border = True
        Me.paviso.BorderColor = System.Drawing.Color.Black
        Me.paviso.BorderSize = 1
        Me.paviso.Controls.Add(Me.taviso)
        Me.paviso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.paviso.DragMainForm = False
        Me.paviso.DropShadow = False
        Me.paviso.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.paviso.DropShadowIntensity = 1
        Me.paviso.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.Bottom
        Me.paviso.EmboseColor = System.Drawing.Color.White
        Me.paviso.EmboseOpacity = CType(100, Byte)
        Me.paviso.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.ReverceRaised
        Me.paviso.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.paviso.FillOpacity = 255
        Me.paviso.GradientColor = System.Drawing.Color.Black
        Me.paviso.GradientEnable = True
        Me.paviso.GradientStrength = 50
        Me.paviso.Location = New System.Drawing.Point(0, 514)
        Me.paviso.Moveable = False
        Me.paviso.Name = "paviso"
        Me.paviso.RoundRadius = 0
        Me.paviso.Size = New System.Drawing.Size(794, 29)
        Me.paviso.SplitterH = 0
        Me.paviso.SplitterV = 0
        Me.paviso.TabIndex = 15
        '
        'taviso
        '
        Me.taviso.ActiveLinkColor = System.Drawing.Color.White
        Me.taviso.AutoSize = True
        Me.taviso.BackColor = System.Drawing.Color.Transparent
        Me.taviso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.taviso.DisabledLinkColor = System.Drawing.Color.White
        Me.taviso.ForeColor = System.Drawing.Color.White
        Me.taviso.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.taviso.LinkColor = System.Drawing.Color.White
        Me.taviso.Location = New System.Drawing.Point(12, 6)
        Me.taviso.Name = "taviso"
        Me.taviso.Size = New System.Drawing.Size(37, 14)
        Me.taviso.TabIndex = 2
        Me.taviso.TabStop = True
        Me.taviso.Text = "------"
        Me.taviso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pupdates
        '
        Me.pupdates.BackColor = System.Drawing.Color.Transparent
        Me.pupdates.Border = True
        Me.pupdates.BorderColor = System.Drawing.Color.Black
        Me.pupdates.BorderSize = 1
        Me.pupdates.Controls.Add(Me.aviso_update)
        Me.pupdates.Dock = System.Windows.Forms.DockStyle.Top
        Me.pupdates.DragMainForm = False
        Me.pupdates.DropShadow = False
        Me.pupdates.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pupdates.DropShadowIntensity = 1
        Me.pupdates.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.Bottom
        Me.pupdates.EmboseColor = System.Drawing.Color.White
        Me.pupdates.EmboseOpacity = CType(100, Byte)
        Me.pupdates.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Raised
        Me.pupdates.FillColor = System.Drawing.Color.DarkSlateBlue
        Me.pupdates.FillOpacity = 255
        Me.pupdates.GradientColor = System.Drawing.Color.Black
        Me.pupdates.GradientEnable = True
        Me.pupdates.GradientStrength = 50
        Me.pupdates.Location = New System.Drawing.Point(0, 89)
        Me.pupdates.Moveable = False
        Me.pupdates.Name = "pupdates"
        Me.pupdates.RoundRadius = 0
        Me.pupdates.Size = New System.Drawing.Size(794, 28)
        Me.pupdates.SplitterH = 0
        Me.pupdates.SplitterV = 0
        Me.pupdates.TabIndex = 12
        '
        'aviso_update
        '
        Me.aviso_update.ActiveLinkColor = System.Drawing.Color.White
        Me.aviso_update.AutoSize = True
        Me.aviso_update.BackColor = System.Drawing.Color.Transparent
        Me.aviso_update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aviso_update.DisabledLinkColor = System.Drawing.Color.White
        Me.aviso_update.ForeColor = System.Drawing.Color.White
        Me.aviso_update.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.aviso_update.LinkColor = System.Drawing.Color.White
        Me.aviso_update.Location = New System.Drawing.Point(12, 7)
        Me.aviso_update.Name = "aviso_update"
        Me.aviso_update.Size = New System.Drawing.Size(149, 14)
        Me.aviso_update.TabIndex = 1
        Me.aviso_update.TabStop = True
        Me.aviso_update.Text = "Checking for updates.."
        Me.aviso_update.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ptop
        '
        Me.ptop.BackColor = System.Drawing.Color.Transparent
        Me.ptop.Border = True
        Me.ptop.BorderColor = System.Drawing.Color.Black
        Me.ptop.BorderSize = 1
        Me.ptop.Controls.Add(Me.pdemo)
        Me.ptop.Controls.Add(Me.logo)
        Me.ptop.Controls.Add(Me.mainMenu)
        Me.ptop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop.DragMainForm = False
        Me.ptop.DropShadow = False
        Me.ptop.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.DropShadowIntensity = 1
        Me.ptop.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.Bottom
        Me.ptop.EmboseColor = System.Drawing.Color.White
        Me.ptop.EmboseOpacity = CType(100, Byte)
        Me.ptop.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Raised
        Me.ptop.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.FillOpacity = 255
        Me.ptop.GradientColor = System.Drawing.Color.Black
        Me.ptop.GradientEnable = True
        Me.ptop.GradientStrength = 50
        Me.ptop.Location = New System.Drawing.Point(0, 0)
        Me.ptop.Moveable = False
        Me.ptop.Name = "ptop"
        Me.ptop.RoundRadius = 0
        Me.ptop.Size = New System.Drawing.Size(794, 89)
        Me.ptop.SplitterH = 0
        Me.ptop.SplitterV = 0
        Me.ptop.TabIndex = 11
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
        Me.pdemo.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.Bottom
        Me.pdemo.EmboseColor = System.Drawing.Color.White
        Me.pdemo.EmboseOpacity = CType(100, Byte)
        Me.pdemo.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.Raised
        Me.pdemo.FillColor = System.Drawing.Color.Red
        Me.pdemo.FillOpacity = 255
        Me.pdemo.GradientColor = System.Drawing.Color.Black
        Me.pdemo.GradientEnable = True
        Me.pdemo.GradientStrength = 50
        Me.pdemo.Location = New System.Drawing.Point(377, 50)
        Me.pdemo.Moveable = False
        Me.pdemo.Name = "pdemo"
        Me.pdemo.RoundRadius = 10
        Me.pdemo.Size = New System.Drawing.Size(468, 27)
        Me.pdemo.SplitterH = 0
        Me.pdemo.SplitterV = 0
        Me.pdemo.TabIndex = 8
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
        Me.lnkDEMO.Location = New System.Drawing.Point(8, 6)
        Me.lnkDEMO.Name = "lnkDEMO"
        Me.lnkDEMO.Size = New System.Drawing.Size(395, 14)
        Me.lnkDEMO.TabIndex = 3
        Me.lnkDEMO.TabStop = True
        Me.lnkDEMO.Text = "Get the full version for only 6$, click here for more information"
        Me.lnkDEMO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'logo
        '
        Me.logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(10, 5)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(350, 80)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo.TabIndex = 0
        Me.logo.TabStop = False
        '
        'mainMenu
        '
        Me.mainMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mainMenu.BackColor = System.Drawing.Color.Transparent
        Me.mainMenu.Dock = System.Windows.Forms.DockStyle.None
        Me.mainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.OpcionesToolStripMenuItem, Me.RegistroToolStripMenuItem, Me.AyudaToolStripMenuItem})
        Me.mainMenu.Location = New System.Drawing.Point(531, 10)
        Me.mainMenu.Name = "mainMenu"
        Me.mainMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mainMenu.Size = New System.Drawing.Size(250, 28)
        Me.mainMenu.TabIndex = 7
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirDelProgramaToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchivoToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(44, 24)
        Me.ArchivoToolStripMenuItem.Text = "File"
        '
        'SalirDelProgramaToolStripMenuItem
        '
        Me.SalirDelProgramaToolStripMenuItem.Name = "SalirDelProgramaToolStripMenuItem"
        Me.SalirDelProgramaToolStripMenuItem.Size = New System.Drawing.Size(102, 24)
        Me.SalirDelProgramaToolStripMenuItem.Text = "Exit"
        '
        'OpcionesToolStripMenuItem
        '
        Me.OpcionesToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionesToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.OpcionesToolStripMenuItem.Name = "OpcionesToolStripMenuItem"
        Me.OpcionesToolStripMenuItem.Size = New System.Drawing.Size(73, 24)
        Me.OpcionesToolStripMenuItem.Text = "Options"
        '
        'RegistroToolStripMenuItem
        '
        Me.RegistroToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegistroToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.RegistroToolStripMenuItem.Name = "RegistroToolStripMenuItem"
        Me.RegistroToolStripMenuItem.Size = New System.Drawing.Size(72, 24)
        Me.RegistroToolStripMenuItem.Text = "Reports"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcercaDeToolStripMenuItem, Me.ToolStripSeparator2, Me.BuscarActualizacionesToolStripMenuItem, Me.ToolStripSeparator5, Me.WebOficialToolStripMenuItem, Me.BuscarNovedadesToolStripMenuItem, Me.ToolStripSeparator1, Me.EndUserAgreementToolStripMenuItem})
        Me.AyudaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AyudaToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(53, 24)
        Me.AyudaToolStripMenuItem.Text = "Help"
        '
        'AcercaDeToolStripMenuItem
        '
        Me.AcercaDeToolStripMenuItem.Name = "AcercaDeToolStripMenuItem"
        Me.AcercaDeToolStripMenuItem.Size = New System.Drawing.Size(220, 24)
        Me.AcercaDeToolStripMenuItem.Text = "About.."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(217, 6)
        '
        'BuscarActualizacionesToolStripMenuItem
        '
        Me.BuscarActualizacionesToolStripMenuItem.Name = "BuscarActualizacionesToolStripMenuItem"
        Me.BuscarActualizacionesToolStripMenuItem.Size = New System.Drawing.Size(220, 24)
        Me.BuscarActualizacionesToolStripMenuItem.Text = "Check for updates.."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(217, 6)
        '
        'WebOficialToolStripMenuItem
        '
        Me.WebOficialToolStripMenuItem.Name = "WebOficialToolStripMenuItem"
        Me.WebOficialToolStripMenuItem.Size = New System.Drawing.Size(220, 24)
        Me.WebOficialToolStripMenuItem.Text = "Official Website.."
        '
        'BuscarNovedadesToolStripMenuItem
        '
        Me.BuscarNovedadesToolStripMenuItem.Name = "BuscarNovedadesToolStripMenuItem"
        Me.BuscarNovedadesToolStripMenuItem.Size = New System.Drawing.Size(220, 24)
        Me.BuscarNovedadesToolStripMenuItem.Text = "More programs.."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(217, 6)
        '
        'EndUserAgreementToolStripMenuItem
        '
        Me.EndUserAgreementToolStripMenuItem.Name = "EndUserAgreementToolStripMenuItem"
        Me.EndUserAgreementToolStripMenuItem.Size = New System.Drawing.Size(220, 24)
        Me.EndUserAgreementToolStripMenuItem.Text = "End User Agreement.."
        '
        'pbottom
        '
        Me.pbottom.BackColor = System.Drawing.Color.Transparent
        Me.pbottom.Border = True
        Me.pbottom.BorderColor = System.Drawing.Color.Black
        Me.pbottom.BorderSize = 1
        Me.pbottom.Controls.Add(Me.lnkWebOficial)
        Me.pbottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbottom.DragMainForm = False
        Me.pbottom.DropShadow = False
        Me.pbottom.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbottom.DropShadowIntensity = 1
        Me.pbottom.DropShadowPosition = PhoenixCtrls.ColorPanel.DropShadowPositions.Bottom
        Me.pbottom.EmboseColor = System.Drawing.Color.White
        Me.pbottom.EmboseOpacity = CType(100, Byte)
        Me.pbottom.EmboseType = PhoenixCtrls.ColorPanel.EmboseTypes.ReverceRaised
        Me.pbottom.FillColor = System.Drawing.Color.White
        Me.pbottom.FillOpacity = 255
        Me.pbottom.GradientColor = System.Drawing.Color.Black
        Me.pbottom.GradientEnable = True
        Me.pbottom.GradientStrength = 50
        Me.pbottom.Location = New System.Drawing.Point(0, 543)
        Me.pbottom.Moveable = False
        Me.pbottom.Name = "pbottom"
        Me.pbottom.RoundRadius = 0
        Me.pbottom.Size = New System.Drawing.Size(794, 29)
        Me.pbottom.SplitterH = 0
        Me.pbottom.SplitterV = 0
        Me.pbottom.TabIndex = 16
        '
        'lnkWebOficial
        '
        Me.lnkWebOficial.ActiveLinkColor = System.Drawing.Color.White
        Me.lnkWebOficial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkWebOficial.AutoSize = True
        Me.lnkWebOficial.BackColor = System.Drawing.Color.Transparent
        Me.lnkWebOficial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkWebOficial.DisabledLinkColor = System.Drawing.Color.White
        Me.lnkWebOficial.ForeColor = System.Drawing.Color.White
        Me.lnkWebOficial.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lnkWebOficial.LinkColor = System.Drawing.Color.Blue
        Me.lnkWebOficial.Location = New System.Drawing.Point(669, 7)
        Me.lnkWebOficial.Name = "lnkWebOficial"
        Me.lnkWebOficial.Size = New System.Drawing.Size(116, 14)
        Me.lnkWebOficial.TabIndex = 2
        Me.lnkWebOficial.TabStop = True
        Me.lnkWebOficial.Text = "www.galvaria.example"
        Me.lnkWebOficial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(794, 572)
        Me.Controls.Add(Me.panimacion)
        Me.Controls.Add(Me.paviso)
        Me.Controls.Add(Me.pupdates)
        Me.Controls.Add(Me.ptop)
        Me.Controls.Add(Me.pbottom)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mainMenu
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Galvaria - SecureLock"
        Me.plogin.ResumeLayout(False)
        Me.plogin.PerformLayout()
        Me.box2.ResumeLayout(False)
        Me.box2.PerformLayout()
        Me.box1.ResumeLayout(False)
        Me.box1.PerformLayout()
        Me.pmaster.ResumeLayout(False)
        Me.pmaster.PerformLayout()
        Me.box5.ResumeLayout(False)
        Me.box5.PerformLayout()
        Me.box4.ResumeLayout(False)
        Me.box4.PerformLayout()
        Me.panimacion.ResumeLayout(False)
        Me.pconfig.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.paviso.ResumeLayout(False)
        Me.paviso.PerformLayout()
        Me.pupdates.ResumeLayout(False)
        Me.pupdates.PerformLayout()
        Me.ptop.ResumeLayout(False)
        Me.ptop.PerformLayout()
        Me.pdemo.ResumeLayout(False)
        Me.pdemo.PerformLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainMenu.ResumeLayout(False)
        Me.mainMenu.PerformLayout()
        Me.pbottom.ResumeLayout(False)
        Me.pbottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents t_password As System.Windows.Forms.TextBox
    Friend WithEvents t_master_c As System.Windows.Forms.TextBox
    Friend WithEvents t_master As System.Windows.Forms.TextBox
    Friend WithEvents show_chars1 As System.Windows.Forms.CheckBox
    Friend WithEvents mainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalirDelProgramaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpcionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcercaDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WebOficialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuscarActualizacionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nicon As System.Windows.Forms.NotifyIcon
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BuscarNovedadesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CD1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ptop As PhoenixCtrls.ColorPanel
    Friend WithEvents pupdates As PhoenixCtrls.ColorPanel
    Friend WithEvents t_password_c As System.Windows.Forms.TextBox
    Friend WithEvents cbCheckLog As PhoenixCtrls.ColorButton
    Friend WithEvents cbActivar As PhoenixCtrls.ColorButton
    Friend WithEvents cbCancelMaster As PhoenixCtrls.ColorButton
    Friend WithEvents cbActualizarPass As PhoenixCtrls.ColorButton
    Friend WithEvents aviso_update As System.Windows.Forms.LinkLabel
    Friend WithEvents plogin As System.Windows.Forms.Panel
    Friend WithEvents box2 As System.Windows.Forms.Panel
    Friend WithEvents box1 As System.Windows.Forms.Panel
    Friend WithEvents pmaster As System.Windows.Forms.Panel
    Friend WithEvents box5 As System.Windows.Forms.Panel
    Friend WithEvents box4 As System.Windows.Forms.Panel
    Friend WithEvents show_chars2 As System.Windows.Forms.CheckBox
    Friend WithEvents lnkSetMaster As System.Windows.Forms.LinkLabel
    Friend WithEvents panimacion As System.Windows.Forms.Panel
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents paviso As PhoenixCtrls.ColorPanel
    Friend WithEvents taviso As System.Windows.Forms.LinkLabel
    Friend WithEvents tOcultarAviso As System.Windows.Forms.Timer
    Friend WithEvents lnkDeleteMaster As System.Windows.Forms.LinkLabel
    Friend WithEvents pconfig As System.Windows.Forms.Panel
    Friend WithEvents cbCancelConfig As PhoenixCtrls.ColorButton
    Friend WithEvents cbSaveConfig As PhoenixCtrls.ColorButton
    Friend WithEvents lnkCFG_logs As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents t1 As System.Windows.Forms.Label
    Friend WithEvents lnkCFG_cursor As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lnkCFG_selectBackground As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCFG_alarm As System.Windows.Forms.CheckBox
    Friend WithEvents lnkCFG_defaultBackground As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCFG_default As System.Windows.Forms.LinkLabel
    Friend WithEvents pbottom As PhoenixCtrls.ColorPanel
    Friend WithEvents lnkWebOficial As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCFG_usb As System.Windows.Forms.CheckBox
    Friend WithEvents lnkDEMO As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EndUserAgreementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pdemo As PhoenixCtrls.ColorPanel

End Class
