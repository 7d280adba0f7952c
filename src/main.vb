''' <summary>
''' Runs the main window of a screen-lock tool. It has a login panel where a lock password is typed
''' and confirmed, a master panel for setting or deleting a master password, and a config panel
''' whose checkboxes mirror the config module's flags. The mostrar_panel* routines slide any visible
''' panel off to the right, park the wanted one at X = -500, and step it right until it reaches the
''' position stored by the matching centrar* routine. Text boxes show grey placeholder text, and a
''' black fore color marks real input, which the hay* checks depend on. A worker thread asks a
''' server for a newer version, FormClosing decides between exiting and hiding to the tray, and a
''' timer hides the notice bar.
''' </summary>
Public Class main

    ''' <summary>
    ''' True while ocultar has hidden the window to the tray; mostrar clears it, and FormClosing and
    ''' the tray icon click both read it.
    ''' </summary>
    Private minimizado As Boolean
    ''' <summary>
    ''' Set when bloqueo_estandar starts a lock; FormClosing then cancels the next close and clears
    ''' it, instead of asking to exit.
    ''' </summary>
    Private ACTIVO As Boolean
    Private estado As Integer

    Private password As String

    Private tauto As Integer
    Private FONDO_ACTUAL As String

    ''' <summary>
    ''' Target position of both the master and the config panel; centrarMaster and centrarConfig
    ''' each overwrite it, so it holds whichever of them ran last.
    ''' </summary>
    Dim x0_new, y0_new As Integer
    ''' <summary>
    ''' Resting position of the login panel, set by centrarLogin; its Y is also the parking Y for
    ''' every panel moved off-screen.
    ''' </summary>
    Dim x0_login, y0_login As Integer
    ''' <summary>
    ''' Pixels added per animation step; ReadOnly, so only the constructor can assign it (50).
    ''' </summary>
    ReadOnly desplazamiento As Integer
    ''' <summary>
    ''' Name of the panel in view, "login", "master" or "config"; the Options menu reads it to
    ''' toggle between config and login.
    ''' </summary>
    Dim ESTADO_ACTUAL As String

    Private CONFIGURANDO_USB As Boolean
    ''' <summary>
    ''' Friend so other code can set it; when True, FormClosing lets the window close with no
    ''' question and no hiding.
    ''' </summary>
    Friend SALIDA_AUTORIZADA As Boolean

    '' Thread actualzacion asyn
    Private thread_updater As System.Threading.Thread
    '' Mensajes
    Private kOcultarAviso As Integer
    ''' <summary>
    ''' Folder of the last background image picked, reused as the dialog's start folder; it is empty
    ''' at start, so the first dialog opens at C:\.
    ''' </summary>
    Private last_dir As String

    '' Inicializar componentes
    Public Sub New()
        ' Fields are set before InitializeComponent. The master password is loaded right after it,
        ' so the lnkSetMaster, config and log checks can call general.getMaster from the start.
        ' The notice bar starts hidden.
        minimizado = False
        ACTIVO = False
        tauto = 0
        FONDO_ACTUAL = ""
        x0_new = 0
        y0_new = 0
        x0_login = 0
        y0_login = 0
        desplazamiento = 50
        ESTADO_ACTUAL = "login"
        CONFIGURANDO_USB = False
        SALIDA_AUTORIZADA = False
        kOcultarAviso = 0
        last_dir = ""
        InitializeComponent()
        general.cargar_master_local()
        ocultar_aviso()
    End Sub

    '' Mostrar panel maestro
    Private Sub lnkSetMaster_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSetMaster.LinkClicked

        '' Pedir contraseña para mostrar form valornuevo
        If general.getMaster() <> "" Then
            Dim cp As New checkpassword
            If (cp.ShowDialog() <> DialogResult.OK) Then
                ' When a master exists and the dialog is cancelled or fails, the form shakes and
                ' the master panel stays closed.
                animaciones.negacion_formulario(Me, 50)
                Exit Sub
            End If
        End If

        ' Reloads the stored master before the panel opens, so later checks see the current value.
        general.cargar_master_local()
        mostrar_panelmaster()
    End Sub

    '' Reiniciar programa
    Public Sub reiniciar_programa()
        ' The running executable's own path is started as a new process before this one exits. If
        ' Process.Start throws, the current instance stays open and shows an error.
        Dim ProgramName As String = System.Windows.Forms.Application.ExecutablePath

        Try
            Process.Start(ProgramName)
            System.Windows.Forms.Application.Exit()
        Catch ex As Exception
            animaciones.negacion_formulario(Me, 50)
            mostrar_aviso("There was an error while performing the operation.", Color.Firebrick)

        End Try

    End Sub

    '' Al iniciar el formulario
    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Login is centred and shown, while master and config are centred but hidden. The centrar
        ' calls also record the resting positions where the slide animations later stop.
        centrarLogin(True)
        centrarMaster(False)
        centrarConfig(False)

        ' Parks the master panel off-screen to the left, which also resets every field to its
        ' placeholder.
        moverPanelIzquierda(pmaster)

        eval_campos_login()
        eval_campos_config()

        ' These general calls run before the configuration is read further down.
        general.restaurarEnsamblado()
        general.crearDirs()

        ' Focus goes to the first password box. The configuration then fills the checkboxes, and
        ' the update check starts last on its own thread, so loading does not wait for the
        ' network.
        t_password.Focus()

        '' Cargar la configuracion local
        cargar_configuracion_local()

        '' Iniciar actualizacion asincronica
        actualizarAsyn()

    End Sub

    Public Sub inicializar_threads()
        ' A new Thread is built on every call because a started Thread cannot be started again;
        ' this lets actualizarAsyn retry by calling this first.
        Control.CheckForIllegalCrossThreadCalls = False
        thread_updater = New System.Threading.Thread(AddressOf thread_update)
    End Sub

    Public Sub thread_update()
        ' Runs the whole version check on the worker thread; its messages reach the window through
        ' mensaje_update.
        actualizar()
    End Sub

    Public Sub actualizarAsyn()
        ' Any failure to create or start the thread is swallowed, so the previous update message
        ' stays on screen.
        Try

            inicializar_threads()
            thread_updater.Start()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub aviso_update_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles aviso_update.LinkClicked
        ' Tag "off" means the last check found nothing new or failed, so a click retries. Tag "on"
        ' means a newer version was found, so a click opens the portfolio page.
        If aviso_update.Tag = "off" Then
            actualizarAsyn()
        ElseIf aviso_update.Tag = "on" Then
            general.cargarwebPortfolio()
        End If
    End Sub

    '' Actualizar
    Public Sub actualizar()

        '' Mostrar mensaje
        mensaje_update("Checking for updates..", Color.DarkSlateBlue, False)

        ' No request is made without a network. The message says so and leaves Tag "off", so
        ' clicking the link retries.
        If My.Computer.Network.IsAvailable Then

            Try

                '' Conectar con la web
                Dim Solicitud As System.Net.WebRequest
                Dim Respuesta As System.Net.WebResponse
                Dim Lector As System.IO.StreamReader

                '' Realizamos la petición al servidor
                Solicitud = System.Net.WebRequest.Create(general.s_f_actualizacion)

                '' Obtenemos la respuesta
                Respuesta = Solicitud.GetResponse()

                '' Analizamos la respuesta
                Lector = New System.IO.StreamReader(Respuesta.GetResponseStream())

                ' The response body must be a plain number. CDec parses it with the current
                ' culture, and text that does not parse throws into the Catch, which reports the
                ' server as unreachable. Example: a body of "2.1" against a version_actual of 2.0
                ' takes the first branch.
                Dim respuesta_servidor As String = Lector.ReadToEnd
                Lector.Close()
                Dim version_actualizacion As Decimal = CDec(respuesta_servidor)

                '' Existe actualizacion
                If version_actualizacion > general.version_actual Then
                    ' Because activo is True, mensaje_update also sets Tag "on" and a hand cursor,
                    ' so the link then opens the portfolio.
                    mensaje_update("New version available, clic here for more information..", Color.RoyalBlue, True)
                    aviso_update.Tag = "on"
                    '' No hay actualizaciones
                ElseIf version_actualizacion = general.version_actual Then
                    mensaje_update("You have the latest version", Color.DimGray, False)
                    '' Error al comprobar la version
                ElseIf version_actualizacion < general.version_actual Then
                    ' A server number below the running version is reported as a failed check.
                    mensaje_update("Unable to check current version.", Color.DimGray, False)
                End If

            Catch ex As Exception
                '' Hubo un error al relizar la operacion
                mensaje_update("Unable to contact with the server.", Color.DimGray, False)
            End Try

        Else
            '' Error al conectar, no hay conexion a internet
            mensaje_update("No network connection", Color.DimGray, False)
        End If

    End Sub

    Public Sub mensaje_update(ByVal mensaje As String, ByVal color_panel As Color, ByVal activo As Boolean)

        Try
            ' Desde thread_updater el mensaje pasa al hilo de la ventana
            If Me.InvokeRequired Then
                ' When called from thread_updater, the same call is repeated on the window's
                ' thread and this pass ends. The Exit Sub inside the Try skips the trailing
                ' DoEvents, so DoEvents only runs on the UI thread.
                Me.Invoke(New Action(Of String, Color, Boolean)(AddressOf mensaje_update), mensaje, color_panel, activo)
                Exit Sub
            End If

            ' Refresh repaints the color at once. This matters for a check started from the menu,
            ' which blocks the UI thread until the request returns.
            pupdates.FillColor = color_panel
            pupdates.Refresh()
            aviso_update.Text = mensaje

            ' Tag and cursor together decide what aviso_update_LinkClicked does on the next click.
            If activo Then
                aviso_update.Tag = "on"
                aviso_update.Cursor = Cursors.Hand
            Else
                aviso_update.Tag = "off"
                aviso_update.Cursor = Cursors.Default
            End If

        Catch ex As Exception
        End Try

        '' Actualizar la vista

        Application.DoEvents()

    End Sub

    Private Sub t_password_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_password.GotFocus
        ' Only a grey box holds placeholder text. On first focus it turns black, empties, and
        ' takes its masking from show_chars1. A black box is left untouched, so typed text
        ' survives refocusing.
        If Not t_password.ForeColor = Color.Black Then
            t_password.ForeColor = Color.Black
            t_password.Text = ""
            If show_chars1.Checked Then
                t_password.PasswordChar = ""
            Else
                t_password.PasswordChar = "*"
            End If
        End If
    End Sub

    Private Sub t_password_c_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_password_c.GotFocus
        If Not t_password_c.ForeColor = Color.Black Then
            t_password_c.ForeColor = Color.Black
            t_password_c.Text = ""
            If show_chars1.Checked Then
                t_password_c.PasswordChar = ""
            Else
                t_password_c.PasswordChar = "*"
            End If
        End If
    End Sub

    Private Sub t_password_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_password.LostFocus
        ' Leaving either login box puts its placeholder back if it was left empty.
        eval_campos_login()
    End Sub
    Private Sub t_password_c_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_password_c.LostFocus
        eval_campos_login()
    End Sub

    Private Sub t_master_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_master.GotFocus
        ' Same placeholder swap as the login boxes, with masking driven by show_chars2.
        If Not t_master.ForeColor = Color.Black Then
            t_master.ForeColor = Color.Black
            t_master.Text = ""
            If show_chars2.Checked Then
                t_master.PasswordChar = ""
            Else
                t_master.PasswordChar = "*"
            End If
        End If
    End Sub
    Private Sub t_master_c_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_master_c.GotFocus
        If Not t_master_c.ForeColor = Color.Black Then
            t_master_c.ForeColor = Color.Black
            t_master_c.Text = ""
            If show_chars2.Checked Then
                t_master_c.PasswordChar = ""
            Else
                t_master_c.PasswordChar = "*"
            End If
        End If
    End Sub

    Private Sub t_master_actual_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        eval_campos_config()
    End Sub
    Private Sub t_master_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_master.LostFocus
        eval_campos_config()
    End Sub
    Private Sub t_master_c_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_master_c.LostFocus
        eval_campos_config()
    End Sub

    Private Sub show_chars1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles show_chars1.CheckedChanged
        ' Unmasking applies to both boxes at once. Masking is put back only on black boxes, so a
        ' grey placeholder stays readable.
        If show_chars1.Checked Then
            t_password.PasswordChar = ""
            t_password_c.PasswordChar = ""
        Else
            If t_password.ForeColor = Color.Black Then
                t_password.PasswordChar = "*"
            End If

            If t_password_c.ForeColor = Color.Black Then
                t_password_c.PasswordChar = "*"
            End If
        End If
    End Sub
    Private Sub show_chars2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles show_chars2.CheckedChanged
        ' Same rule for the master boxes: only boxes holding real input are masked again.
        If show_chars2.Checked Then
            t_master.PasswordChar = ""
            t_master_c.PasswordChar = ""
        Else
            If t_master.ForeColor = Color.Black Then
                t_master.PasswordChar = "*"
            End If

            If t_master_c.ForeColor = Color.Black Then
                t_master_c.PasswordChar = "*"
            End If
        End If
    End Sub

    Private Sub box1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles box1.MouseClick
        ' A click on the box drawn around a field moves focus into the field, which triggers its
        ' placeholder swap.
        t_password.Focus()
    End Sub
    Private Sub box2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles box2.MouseClick
        t_password_c.Focus()
    End Sub

    Private Sub box4_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles box4.MouseClick
        t_master.Focus()
    End Sub
    Private Sub box5_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles box5.MouseClick
        t_master_c.Focus()
    End Sub

    '' Mover paneles
    '' Paneles -> mover y visibilidad
    Public Sub mostrar_panelmaster()
        ' The state is set before the animation, so the Options menu already sees the new panel
        ' while the slide runs.
        ESTADO_ACTUAL = "master"

        '' Si esta configuracion visible enviar a la izquierda
        If pconfig.Visible Then
            rotar_panel(pconfig, False)
        End If

        '' Si esta login visible enviar a la izquierda
        If plogin.Visible Then
            rotar_panel(plogin, False)
        End If

        '' Mostrar panel new
        pmaster.Visible = False
        ' centrarMaster must run before the loop because it rewrites x0_new, which centrarConfig
        ' may have changed. moverPanelIzquierda then parks the panel at X = -500.
        centrarMaster(False)
        moverPanelIzquierda(pmaster)
        pmaster.Visible = True

        ' Steps right 50 px per pass until X reaches x0_new, stopping at the first step at or past
        ' the target. Example: from -500 toward a target of 160 the panel ends at 200. DoEvents
        ' repaints between steps.
        While pmaster.Location.X < Me.x0_new
            pmaster.Location = New Point(pmaster.Location.X + desplazamiento, pmaster.Location.Y)
            Application.DoEvents()
            System.Threading.Thread.Sleep(1)
        End While
    End Sub
    Public Sub mostrar_panelconfig()

        '' Pedir contraseña para mostrar form valornuevo
        If general.getMaster() <> "" Then
            ' A password dialog is required only when a master password is stored.
            Dim cp As New checkpassword
            If (cp.ShowDialog() <> DialogResult.OK) Then
                animaciones.negacion_formulario(Me, 50)
                Exit Sub
            End If
        End If

        ' Set only after the password check passes, so a cancelled dialog leaves the previous
        ' state unchanged.
        ESTADO_ACTUAL = "config"

        '' Si esta login visible enviar a la izquierda
        If plogin.Visible Then
            rotar_panel(plogin, False)
        End If

        '' Si esta new visible enviar a la izquierda
        If pmaster.Visible Then
            rotar_panel(pmaster, False)
        End If

        '' Mostrar panel config
        pconfig.Visible = False
        ' centrarConfig sets x0_new to the config panel's target before the slide loop reads it.
        centrarConfig(False)
        moverPanelIzquierda(pconfig)
        pconfig.Visible = True

        While pconfig.Location.X < Me.x0_new
            pconfig.Location = New Point(pconfig.Location.X + desplazamiento, pconfig.Location.Y)
            Application.DoEvents()
            System.Threading.Thread.Sleep(1)
        End While
    End Sub
    Public Sub mostrar_panellogin()
        ' No password is asked here, because both cancel buttons, saving and the Options toggle
        ' return to this panel.
        ESTADO_ACTUAL = "login"

        '' Si esta configuracion visible enviar a la izquierda
        If pconfig.Visible Then
            rotar_panel(pconfig, False)
        End If

        '' Si esta changemaster visible enviar a la izquierda
        If pmaster.Visible Then
            rotar_panel(pmaster, False)
        End If

        '' Mostrar panel new
        plogin.Visible = False
        ' centrarLogin also empties both login boxes and restores their placeholders before the
        ' panel slides in toward x0_login.
        centrarLogin(False)
        moverPanelIzquierda(plogin)
        plogin.Visible = True

        ' Same stepping as the other panels; the panel stops at the first multiple of 50 from -500
        ' that reaches x0_login.
        While plogin.Location.X < Me.x0_login
            plogin.Location = New Point(plogin.Location.X + desplazamiento, plogin.Location.Y)
            Application.DoEvents()
            System.Threading.Thread.Sleep(1)
        End While
    End Sub

    Public Sub rotar_panel(ByVal pan As Panel, ByVal regresar As Boolean)
        ' The target is 10 px past the form's right edge, so the panel has fully left the window
        ' before it is parked.
        Dim x_objetivo As Integer = Me.Width + 10

        '' Izquierda -> Derecha
        While pan.Location.X < x_objetivo
            pan.Location = New Point(pan.Location.X + desplazamiento, pan.Location.Y)
            Application.DoEvents()
            System.Threading.Thread.Sleep(5)
        End While

        ' The panel is parked at X = -500 and the login Y. Every field on all panels is reset to
        ' placeholder text, whether or not it sits on this panel.
        pan.Location = New Point(-500, y0_login)
        borrar_campos(True, True)

        ' With regresar the panel slides back to x0_login; otherwise it is hidden once parked.
        If regresar Then
            '' Derecha-> Izquierda
            While pan.Location.X < x0_login
                pan.Location = New Point(pan.Location.X + desplazamiento, pan.Location.Y)
                Application.DoEvents()
                System.Threading.Thread.Sleep(1)
            End While
        Else
            pan.Visible = False
        End If
    End Sub

    '' Centrar paneles
    Public Sub centrarLogin(ByVal mostrar As Boolean)
        ' The horizontal position centres the panel, but the vertical one uses height / 1.4
        ' instead of / 2, which lifts it above centre. Example: panimacion 600×400 and plogin
        ' 300×280 give X = 300 - 150 = 150 and Y = 200 - 200 = 0.
        Dim medioPantallaX As Integer = CInt(panimacion.Width / 2)
        Dim medioPantallaY As Integer

        Dim medioPanelX As Integer = CInt(plogin.Width / 2)
        Dim medioPanelY As Integer = CInt(plogin.Height / 1.4)

        medioPantallaY = CInt(panimacion.Height / 2)

        Dim pos_panelX As Integer = medioPantallaX - medioPanelX
        Dim pos_panelY As Integer = medioPantallaY - medioPanelY

        plogin.Location = New Point(pos_panelX, pos_panelY)
        plogin.Visible = mostrar

        ' Stored as the target for mostrar_panellogin and for the return slide in rotar_panel.
        x0_login = plogin.Location.X
        y0_login = plogin.Location.Y

        ' Setting black with empty text lets eval_campos_login below install the grey
        ' placeholders.
        t_password.ForeColor = Color.Black
        t_password_c.ForeColor = Color.Black

        t_password.Text = ""
        t_password_c.Text = ""

        eval_campos_login()

    End Sub
    Public Sub centrarMaster(ByVal mostrar As Boolean)
        ' Same centring as centrarLogin for the master panel; its result goes into x0_new.
        Dim medioPantallaX As Integer = CInt(panimacion.Width / 2)
        Dim medioPantallaY As Integer

        Dim medioPanelX As Integer = CInt(pmaster.Width / 2)
        Dim medioPanelY As Integer = CInt(pmaster.Height / 1.4)

        medioPantallaY = CInt(panimacion.Height / 2)

        Dim pos_panelX As Integer = medioPantallaX - medioPanelX
        Dim pos_panelY As Integer = medioPantallaY - medioPanelY

        pmaster.Location = New Point(pos_panelX, pos_panelY)
        pmaster.Visible = mostrar

        x0_new = pmaster.Location.X
        y0_new = pmaster.Location.Y

        ' The master boxes are cleared to black and empty, so eval_campos_config puts their
        ' placeholders in.
        t_master.ForeColor = Color.Black
        t_master_c.ForeColor = Color.Black

        t_master.Text = ""
        t_master_c.Text = ""

        eval_campos_config()

    End Sub
    Public Sub centrarConfig(ByVal mostrar As Boolean)
        ' Same centring again, also writing x0_new; unlike the other two routines, it leaves every
        ' field as it is.
        Dim medioPantallaX As Integer = CInt(panimacion.Width / 2)
        Dim medioPantallaY As Integer

        Dim medioPanelX As Integer = CInt(pconfig.Width / 2)
        Dim medioPanelY As Integer = CInt(pconfig.Height / 1.4)

        medioPantallaY = CInt(panimacion.Height / 2)

        Dim pos_panelX As Integer = medioPantallaX - medioPanelX
        Dim pos_panelY As Integer = medioPantallaY - medioPanelY

        pconfig.Location = New Point(pos_panelX, pos_panelY)
        pconfig.Visible = mostrar

        x0_new = pconfig.Location.X
        y0_new = pconfig.Location.Y

    End Sub

    '' Evaluar campos
    Public Sub eval_campos_login()
        ' A placeholder is applied only to an empty black box. A grey box already holds one, so
        ' repeated calls change nothing.
        If t_password.Text = "" And t_password.ForeColor = Color.Black Then
            t_password.ForeColor = Color.FromArgb(153, 153, 153)
            t_password.Text = "Type your password here"
            t_password.PasswordChar = ""
        End If
        If t_password_c.Text = "" And t_password_c.ForeColor = Color.Black Then
            t_password_c.ForeColor = Color.FromArgb(153, 153, 153)
            t_password_c.PasswordChar = ""
            t_password_c.Text = "Retype your password here"
            t_password_c.PasswordChar = ""
        End If
    End Sub
    Public Sub eval_campos_config()

        ' Same rule for the master boxes.
        If t_master.Text = "" And t_master.ForeColor = Color.Black Then
            t_master.ForeColor = Color.FromArgb(153, 153, 153)
            t_master.PasswordChar = ""
            t_master.Text = "Type the new password here"
            t_master.PasswordChar = ""
        End If
        If t_master_c.Text = "" And t_master_c.ForeColor = Color.Black Then
            t_master_c.ForeColor = Color.FromArgb(153, 153, 153)
            t_master_c.PasswordChar = ""
            t_master_c.Text = "Retype the new password here"
            t_master_c.PasswordChar = ""
        End If

    End Sub

    '' Borrar-Mover campos
    Public Sub moverPanelIzquierda(ByVal pan As Panel)
        '' Mueve los paneles a la izquierda de la ventana
        ' The panel is parked just off the left edge, at X = -500 and the login Y, ready to slide
        ' in.
        pan.Location = New Point(-500, y0_login)
        ' Moving any panel resets every field on every panel to its placeholder, so typed
        ' passwords are discarded.
        borrar_campos(True, True)
    End Sub
    Public Sub borrar_campos(ByVal panel_login As Boolean, ByVal panel_new As Boolean)
        ' Each flag selects one group: the login pair, or the master pair.
        If panel_login Then
            borrar_user_login()
            borrar_confirmation_login()
        End If
        If panel_new Then
            borrar_pass_fields()
        End If
    End Sub

    Public Sub borrar_user_login()

        ' The grey fore color is what marks this text as a placeholder for hayPassword1 and the
        ' GotFocus handlers.
        t_password.ForeColor = Color.FromArgb(153, 153, 153)
        t_password.PasswordChar = ""
        t_password.Text = "Type your password here"
    End Sub
    Public Sub borrar_confirmation_login()
        t_password_c.ForeColor = Color.FromArgb(153, 153, 153)
        t_password_c.PasswordChar = ""
        t_password_c.Text = "Retype your password here"
    End Sub

    Public Sub borrar_pass_fields()
        ' Both master boxes go back to grey placeholders, which hayPassword2 does not count as
        ' input.
        t_master.ForeColor = Color.FromArgb(153, 153, 153)
        t_master.PasswordChar = ""
        t_master.Text = "Type the new password here"
        t_master_c.ForeColor = Color.FromArgb(153, 153, 153)
        t_master_c.PasswordChar = ""
        t_master_c.Text = "Retype the new password here"
    End Sub

    '' Avisos
    Public Sub mostrar_aviso(ByVal m As String, ByVal c As Color)
        ' Brings the bar to the front and restarts the hide countdown, so a second notice gets the
        ' full display time.
        taviso.Text = m
        paviso.FillColor = c
        paviso.BringToFront()
        paviso.Visible = True
        kOcultarAviso = 0
        tOcultarAviso.Enabled = True
    End Sub

    Private Sub tOcultarAviso_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tOcultarAviso.Tick
        ' The counter goes from 0 to 3 over three ticks, and the fourth tick after mostrar_aviso
        ' hides the bar; the length of each tick is the timer's interval.
        If Me.kOcultarAviso < 3 Then
            Me.kOcultarAviso += 1
        Else
            tOcultarAviso.Enabled = False
            kOcultarAviso = 0
            ocultar_aviso()
        End If
    End Sub
    Public Sub ocultar_aviso()
        taviso.Text = ""
        paviso.Visible = False
    End Sub

    '' Encriptar
    Public Function hayPassword1() As Boolean
        ' Grey text is a placeholder and never counts as a password; neither does an empty black
        ' box.
        If t_password.ForeColor = Color.Black And Not t_password.Text = "" Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function hayConfirmacion1() As Boolean
        ' Confirmation counts only when a real password exists and both boxes hold exactly the
        ' same text.
        If hayPassword1() And t_password.Text = t_password_c.Text Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function hayPassword2() As Boolean
        ' Same test for the new master password box.
        If t_master.ForeColor = Color.Black And Not t_master.Text = "" Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function hayConfirmacion2() As Boolean
        If hayPassword2() And t_master.Text = t_master_c.Text Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub btn_activar()

        '' Evaluar proteccion USB
        If config.CFG_USB Then

            '' Mostrar aviso USB DETECTATO -> Quitar USB
            If usbcheck.checkUsb() Then
                ' With USB protection on, a drive that is still plugged in blocks the lock. The
                ' password boxes are not checked on this path.
                animaciones.negacion_panel(plogin, 50)
                mostrar_aviso("You must remove the USB drive to start protection.", Color.Firebrick)
            Else
                '' No detectamos USB
                activar_bloqueo()
            End If

        Else
            '' Proteccion USB desactivada - CONTINUAR NORMALMENTE

            If hayPassword1() Then
                ' Otherwise a typed password and a matching confirmation are both required. Each
                ' failure shakes the login panel and shows its own notice.
                If hayConfirmacion1() Then
                    activar_bloqueo()
                Else
                    animaciones.negacion_panel(plogin, 50)
                    mostrar_aviso("The confirmation is incorrect.", Color.Firebrick)
                End If
            Else
                animaciones.negacion_panel(plogin, 50)
                mostrar_aviso("You must type a password.", Color.Firebrick)
            End If

        End If
    End Sub

    '' Activar bloqueo
    Public Sub activar_bloqueo()

        ' Both boxes are overwritten with "123" before saving, so the stored lock password is that
        ' value whatever was typed.
        MsgBox("The password for this demo version is always '123'.", MsgBoxStyle.Exclamation, "Notice")
        t_password.Text = "123"
        t_password_c.Text = "123"

        Try
            ' Saving must succeed before the lock starts. A False result and a thrown exception
            ' both end in the same error notice.
            If general.guardar_password_bloqueo(t_password.Text) Then
                '' Correcto
                bloqueo_estandar()
            Else
                '' ERROR: LERR CODEX
                animaciones.negacion_formulario(Me, 50)
                mostrar_aviso("There was an error while performing the operation.", Color.Firebrick)
            End If
        Catch ex As Exception
            '' ERROR
            animaciones.negacion_formulario(Me, 50)
            mostrar_aviso("There was an error while performing the operation.", Color.Firebrick)
        End Try
    End Sub
    '' Bloqueo estandar 
    Public Sub bloqueo_estandar()
        '' Activar bloqueo
        ACTIVO = True

        ' The tray icon and window are hidden, without a balloon, while bloqueo.estandar runs.
        ' Only when it returns True do both come back, with the login boxes emptied and the first
        ' one focused.
        nicon.Visible = False
        ocultar(False)
        If bloqueo.estandar() Then
            nicon.Visible = True
            mostrar()
            '' USB ERROR? -> Menu
            t_password.Text = ""
            t_password_c.Text = ""
            t_password.Focus()
        End If

    End Sub

    '' Actualizar contraseña Menu
    Public Sub btn_actualizar_pass()
        '' Proteger? 
        If hayPassword2() Then
            ' proteger runs only when a real new password and an exact confirmation are present;
            ' otherwise the master panel shakes.
            If hayConfirmacion2() Then
                proteger()
            Else
                animaciones.negacion_panel(pmaster, 50)
                mostrar_aviso("The confirmation is incorrect.", Color.Firebrick)
            End If
        Else
            animaciones.negacion_panel(pmaster, 50)
            mostrar_aviso("You must type the new initial password.", Color.Firebrick)
        End If
    End Sub

    '' Borrar password maestra 
    Public Sub borrar_master_password()
        ' Deleting is refused when no master password is stored.
        If general.getMaster() = "" Then
            animaciones.negacion_panel(pmaster, 50)
            mostrar_aviso("There is not any password configured.", Color.Firebrick)
        Else
            borrar_password_local()
        End If

    End Sub

    '' Borrar password local
    Public Sub borrar_password_local()

        '' Evaluar si el master esta bloqueado o no
        If general.borrar_master() Then
            ' On success the view returns to login, which also resets the master boxes.
            mostrar_aviso("Password successfully deleted.", Color.YellowGreen)
            mostrar_panellogin()
        Else
            animaciones.negacion_formulario(Me, 50)
            mostrar_aviso("There was an error while performing the operation.", Color.Firebrick)
        End If

    End Sub

    '' Actualizar contraseña local
    Public Sub proteger()

        Try

            '' Proteger
            general.guardar_master_local(t_master.Text)
            ' Only an exception from guardar_master_local takes the error path. Otherwise the
            ' success notice is shown and the view returns to login.
            mostrar_aviso("Password successfully updated.", Color.YellowGreen)
            mostrar_panellogin()

        Catch ex As Exception
            animaciones.negacion_formulario(Me, 50)
            mostrar_aviso("There was an error while performing the operation.", Color.Firebrick)
        End Try

    End Sub

    Private Sub RegistroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistroToolStripMenuItem.Click
        '' Mostrar registros
        logsViewer()
    End Sub

    '' Visor de registros
    Public Sub logsViewer()
        '' Mostrar seguridad user admin y mostrar logs

        '' Pedir contraseña para mostrar form valornuevo
        If general.getMaster() <> "" Then
            ' The log viewer is guarded the same way as the master and config panels.
            Dim cp As New checkpassword
            If (cp.ShowDialog() <> DialogResult.OK) Then
                animaciones.negacion_formulario(Me, 50)
                Exit Sub
            End If
        End If

        '' Mostrar estado
        Dim nvisor As New logviewer
        ' ShowDialog blocks this window until the viewer closes.
        nvisor.ShowDialog()
    End Sub

    Private Sub AcercaDeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeToolStripMenuItem.Click
        '' Poner panel creditos
        general.panelCreditos()
    End Sub
    Private Sub EndUserAgreementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndUserAgreementToolStripMenuItem.Click
        '' Poner panel licencia
        general.panelLicencia()
    End Sub

    Private Sub BuscarActualizacionesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarActualizacionesToolStripMenuItem.Click
        ' Runs the check on the UI thread, so the window waits for the request. mensaje_update
        ' skips Invoke here.
        actualizar()
    End Sub

    Private Sub WebOficialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebOficialToolStripMenuItem.Click
        general.cargarWebOficial()
    End Sub

    Private Sub SalirDelProgramaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirDelProgramaToolStripMenuItem.Click
        ' The menu exit always asks for confirmation, whatever the lock state.
        If MsgBox("Do you really want to exit?", MsgBoxStyle.YesNo, "Notice") = MsgBoxResult.Yes Then
            salida()
        End If

    End Sub

    Public Sub salida()
        '' Guardar configuracion local
        guardar_configuracion_local()

        ' Settings are saved first. The flag is set before Application.Exit, so FormClosing,
        ' raised during the exit, lets the window close instead of cancelling.
        Me.SALIDA_AUTORIZADA = True
        general.cargarwebFicha()
        nicon.Visible = False
        Application.Exit()
    End Sub
    Private Sub main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Close decision: an authorised exit passes through, a window hidden to the tray cancels,
        ' and an idle window asks for confirmation. After a lock, the first close is cancelled and
        ' ACTIVO cleared, so a later close asks.
        If Not SALIDA_AUTORIZADA Then
            If Me.minimizado Then
                e.Cancel = True
            ElseIf Not ACTIVO Then
                '' CONFIRMACION
                If MsgBox("Do you really want to exit?", MsgBoxStyle.YesNo, "Notice") = MsgBoxResult.Yes Then
                    salida()
                Else
                    e.Cancel = True
                End If
            Else
                '' Minimizar
                e.Cancel = True
                ACTIVO = False
            End If
        End If
    End Sub

    Private Sub main_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Minimizing sends the window to the tray with a balloon, instead of leaving it on the
        ' taskbar.
        If Me.WindowState = FormWindowState.Minimized Then
            ocultar(True)
        End If
    End Sub

    Public Sub ocultar(ByVal avisar As Boolean)
        ' Opacity, taskbar entry and visibility are all turned off here; mostrar turns each back
        ' on.
        Me.minimizado = True
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.Visible = False

        If avisar Then
            nicon.BalloonTipIcon = ToolTipIcon.Info
            nicon.BalloonTipTitle = "SecureLock"
            nicon.BalloonTipText = "The program continues running in background, to restore the program window click on this icon."
            ' The balloon is requested for 12000 ms.
            nicon.ShowBalloonTip(12000)
        End If

    End Sub
    Private Sub nicon_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nicon.MouseClick
        ' A window hidden to the tray is fully restored. Otherwise it is only set back to normal
        ' size and centred.
        If Me.minimizado Then
            Me.mostrar()
        Else
            Me.WindowState = FormWindowState.Normal
            Me.CenterToScreen()
        End If
    End Sub

    Public Sub mostrar()
        ' Undoes ocultar and clears minimizado, so FormClosing asks instead of cancelling
        ' silently.
        Me.minimizado = False
        Me.Opacity = 1
        Me.ShowInTaskbar = True
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
        Me.CenterToScreen()
    End Sub

    Private Sub BuscarNovedadesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarNovedadesToolStripMenuItem.Click
        '' Portfolio
        general.cargarwebPortfolio()
    End Sub

    Private Sub passProgram_old_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            t_master.Focus()
        End If
    End Sub

    Private Sub passProgram_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles t_master.KeyDown
        ' Enter moves from the new master box to its confirmation, and Enter there submits; the
        ' login boxes chain the same way to btn_activar.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            t_master_c.Focus()
        End If
    End Sub

    Private Sub passProgram_c_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles t_master_c.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            btn_actualizar_pass()
        End If
    End Sub

    Private Sub pass_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles t_password.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            t_password_c.Focus()
        End If

    End Sub

    Private Sub pass_c_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles t_password_c.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            btn_activar()
        End If
    End Sub

    Private Sub cbActivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbActivar.Click
        btn_activar()
    End Sub
    Private Sub cbCheckLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCheckLog.Click
        logsViewer()
    End Sub
    Private Sub cbActualizarPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbActualizarPass.Click
        btn_actualizar_pass()
    End Sub
    Private Sub lnkDeleteMaster_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDeleteMaster.LinkClicked
        borrar_master_password()
    End Sub

    Private Sub cbCancelMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCancelMaster.Click
        mostrar_panellogin()
    End Sub
    Private Sub cbCancelConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCancelConfig.Click
        mostrar_panellogin()
    End Sub

    Private Sub OpcionesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpcionesToolStripMenuItem.Click
        ' The Options menu toggles: from config it goes back to login, and from any other panel it
        ' opens config behind the password check.
        If ESTADO_ACTUAL = "config" Then
            mostrar_panellogin()
        Else
            mostrar_panelconfig()
        End If

    End Sub

    Private Sub lnkCFG_usb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkCFG_usb.CheckedChanged
        ' The USB option cannot stay checked. Ticking it shows a notice and unticks it, which
        ' raises this handler again with Checked False.
        If lnkCFG_usb.Checked Then
            MsgBox("This feature is only available on the full version.", MsgBoxStyle.Exclamation, "Notice")
            lnkCFG_usb.Checked = False
        End If

    End Sub

    Public Sub eval_estado_campos_proteccion_usb()
        ' With USB protection ticked, the password boxes and their show toggle are disabled,
        ' matching btn_activar, which skips them on that path.
        If lnkCFG_usb.Checked Then
            t_password.Enabled = False
            t_password_c.Enabled = False
            show_chars1.Enabled = False
        Else
            t_password.Enabled = True
            t_password_c.Enabled = True
            show_chars1.Enabled = True
        End If
    End Sub

    '' Guardar cambios configuracion
    Private Sub cbSaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSaveConfig.Click
        guardar_configuracion_local()
    End Sub

    Private Sub logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles logo.Click
        general.panelCreditos()
    End Sub

    Private Sub lnkWebOficial_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebOficial.LinkClicked
        general.cargarWebOficial()
    End Sub

    Public Sub cargar_configuracion_local()

        '' Cargar la configuración local
        config.cargar()

        ' After config.cargar reads the stored settings, each checkbox mirrors one config flag.
        If config.CFG_SAVELOGS Then
            lnkCFG_logs.Checked = True
        Else
            lnkCFG_logs.Checked = False
        End If

        If config.CFG_LOCKMOUSE Then
            lnkCFG_cursor.Checked = True
        Else
            lnkCFG_cursor.Checked = False
        End If

        If config.CFG_ALARM Then
            lnkCFG_alarm.Checked = True
        Else
            lnkCFG_alarm.Checked = False
        End If

        ' The USB box is ticked only when config enables it and the box is visible; setting
        ' Checked raises lnkCFG_usb_CheckedChanged.
        CONFIGURANDO_USB = True
        If config.CFG_USB Then
            If lnkCFG_usb.Visible Then
                lnkCFG_usb.Checked = True
            Else
                lnkCFG_usb.Checked = False
            End If

        Else
            lnkCFG_usb.Checked = False
        End If
        CONFIGURANDO_USB = False

        ' Field enablement follows the resulting USB checkbox state.
        eval_estado_campos_proteccion_usb()

    End Sub

    Public Sub guardar_configuracion_local()

        '' Actualizar estados de la configuracion
        If lnkCFG_logs.Checked Then
            config.CFG_SAVELOGS = True
        Else
            config.CFG_SAVELOGS = False
        End If

        If lnkCFG_cursor.Checked Then
            config.CFG_LOCKMOUSE = True
        Else
            config.CFG_LOCKMOUSE = False
        End If

        If lnkCFG_alarm.Checked Then
            config.CFG_ALARM = True
        Else
            config.CFG_ALARM = False
        End If

        If lnkCFG_usb.Checked Then
            config.CFG_USB = True
        Else
            config.CFG_USB = False
        End If

        '' Guardar la configuración local
        config.guardar()

        ' Every checkbox is copied into config before config.guardar, so a background path chosen
        ' by the links below is written here too; the view then returns to login.
        mostrar_panellogin()

    End Sub

    Public Sub set_default_parameters()

        '' set values
        lnkCFG_logs.Checked = True
        ' Restores checkboxes and config flags together, clears the USB device name and resets the
        ' background, then saves. The view stays on the config panel.
        lnkCFG_cursor.Checked = True
        lnkCFG_alarm.Checked = True
        lnkCFG_usb.Checked = False
        config.CFG_SAVELOGS = True
        config.CFG_LOCKMOUSE = True
        config.CFG_ALARM = True
        config.CFG_USB = False
        config.CFG_USB_NAME_DISP = ""
        config.CFG_PATH_BACKGROUND = config.CFG_PATH_DEFAULT_BACKGROUND

        config.guardar()
        mostrar_aviso("Default configuration restored.", Color.YellowGreen)

    End Sub

    Private Sub lnkCFG_default_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCFG_default.LinkClicked
        set_default_parameters()
    End Sub

    Private Sub lnkCFG_selectBackground_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCFG_selectBackground.LinkClicked
        Try

            Dim OFD As OpenFileDialog = New OpenFileDialog()
            OFD.Title = "Select an image file as background.."
            OFD.Filter = "JPG Files|*.jpg|PNG Files|*.png|BMP Files|*.bmp"
            OFD.Multiselect = False

            ' Starts in the last folder used if it still exists, and otherwise at C:\.
            If My.Computer.FileSystem.DirectoryExists(last_dir) Then
                OFD.InitialDirectory = last_dir
            Else
                OFD.InitialDirectory = "C:\"
            End If

            OFD.FileName = ""
            If OFD.ShowDialog() = DialogResult.OK Then
                Dim archivo_personalizado_ruta As String = OFD.FileName
                last_dir = IO.Path.GetDirectoryName(archivo_personalizado_ruta)
                Dim archivo_personalizado_name As String = IO.Path.GetFileNameWithoutExtension(archivo_personalizado_ruta)
                ' The copy goes into general.d_imagenes under the same base name with a .jpg
                ' extension, whatever the source type, replacing any file of that name. Example:
                ' C:\pics\sea.png becomes d_imagenes & "sea.jpg". Only config's path changes here,
                ' and nothing is saved.
                Dim archivo_personalizado_new As String = general.d_imagenes & archivo_personalizado_name & ".jpg"
                My.Computer.FileSystem.CopyFile(archivo_personalizado_ruta, archivo_personalizado_new, True)
                config.CFG_PATH_BACKGROUND = archivo_personalizado_new
                '' Background updated
                mostrar_aviso("Background updated succesffully.", Color.YellowGreen)
            End If
        Catch ex As Exception
            ' Any failure in the dialog, the path handling or the copy resets the background to
            ' the default.
            config.CFG_PATH_BACKGROUND = config.CFG_PATH_DEFAULT_BACKGROUND
            ' Surgio error
            animaciones.negacion_formulario(Me, 50)
            mostrar_aviso("Unable to select the current image file.", Color.Firebrick)
        End Try
    End Sub

    Private Sub lnkCFG_defaultBackground_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCFG_defaultBackground.LinkClicked
        ' Like the picker, this changes only the in-memory path; it is written by the next
        ' config.guardar.
        config.CFG_PATH_BACKGROUND = config.CFG_PATH_DEFAULT_BACKGROUND
        mostrar_aviso("Background restored to default.", Color.YellowGreen)
    End Sub

    Private Sub lnkDEMO_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDEMO.LinkClicked
        general.cargarwebFicha()
    End Sub
End Class
