Public Class logo

    'Contador
    Private cont As Integer = 0
    Private MAX As Integer = 1

    'General
    Private LICENCIA_ACEPTADA As Boolean = False
    'Ruta de la licencia
    Private ReadOnly f_licencia As String = My.Application.Info.DirectoryPath & "\License.ini"

    Public Sub New()

        ' Llamada necesaria para Diseñador.
        Me.InitializeComponent()

        Me.estado.Text = "Initializing.."

        ' Only the file's existence is checked. Its contents are never read here.
        If Not My.Computer.FileSystem.FileExists(f_licencia) Then 'Archivo de licencia no existe
            'Cargar formulario de licencia y esperar respuesta
            Dim license As New license(False)
            If license.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'Aceptada licencia
                LICENCIA_ACEPTADA = True
                ' A failed write is ignored, so the acceptance holds for this run but the
                ' agreement is shown again on the next start.
                Try
                    'Crear archivo custom
                    Dim miArchivo As New System.IO.StreamWriter(f_licencia, False, System.Text.Encoding.Default)
                    miArchivo.WriteLine("--------------------------------")
                    miArchivo.WriteLine("Galvaria SecureLock")
                    miArchivo.WriteLine("--------------------------------")
                    miArchivo.WriteLine("End User Agreement (EULA) accepted at: " & DateTime.Now)
                    miArchivo.WriteLine("--------------------------------")
                    miArchivo.WriteLine("--------------------------------")
                    miArchivo.Close()

                Catch ex As Exception

                End Try
            Else 'Rechazada licencia
                LICENCIA_ACEPTADA = False

            End If

        Else
            'Aceptamos
            LICENCIA_ACEPTADA = True

        End If

    End Sub

    Public Sub continuar()
        ' Both timers stop before the modal dialogs, because ShowDialog keeps pumping messages and
        ' a pending Tick would call continuar again.
        Me.tcontrol1.Enabled = False 'Paramos Timer Control FadeIN
        Me.tcontrol2.Enabled = False 'Paramos el timer Control de la carga
        Try
            'Cargar programa principal
            Call cargar_master_local()

            Dim mainform As main = Nothing
            ' An empty master means no local password, so the main window opens without the login
            ' check.
            If getMaster() = "" Then 'No tiene configurada clave local, no usamos panel login
                mainform = New main
                ' The splash is TopMost, so it is hidden before the dialogs to keep it from
                ' covering them.
                Me.Hide()
                mainform.ShowDialog()

            Else 'Tiene configurada clave local
                Dim login As New checkpassword
                Me.Hide()
                ' Cancelling the password check exits the application.
                If login.ShowDialog = Windows.Forms.DialogResult.OK Then
                    mainform = New main
                    Me.Hide()
                    mainform.ShowDialog()

                Else
                    salida()

                End If

            End If

            ' La ventana principal vuelve al salir del programa, pero tambien al pasar a la bandeja,
            ' donde el programa sigue en este bucle hasta que main.salida lo termine. El splash oculto
            ' deja de ser la ventana principal del contexto: Mono le cuelga los menus y mensajes de main
            My.Application.ApplicationContext.MainForm = Nothing
            If mainform Is Nothing OrElse mainform.SALIDA_AUTORIZADA Then salida()


        Catch ex As Exception
            'Error
            MsgBox("There was an error loading the program components, the application will be closed now.", MsgBoxStyle.Exclamation, "Warning")
            salida()

        End Try

    End Sub

    Public Sub salida()
        ' Sin ventana principal en el contexto, Mono entrega la salida al bucle del programa
        My.Application.ApplicationContext.MainForm = Nothing
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub logo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' End stops the process at once when the agreement was declined in the constructor, before
        ' any fade starts.
        If Not LICENCIA_ACEPTADA Then

            End

        End If

        Call registro_correcto()

    End Sub

    Public Sub registro_correcto()

        Me.Opacity = 0.0R
        Me.TopMost = True
        Me.tcontrol1.Enabled = True 'Fade-in

    End Sub


    Private Sub tcontrol2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol2.Tick
        'Control de la carga
        Me.estado.Text = "Loading program.."

        ' With cont starting at 0 and MAX at 1, this passes on the third tick, about three seconds
        ' after the fade ends at the 1000 ms interval.
        If cont > MAX Then
            continuar()
        End If

        Try
            ' Going past the bar's Maximum throws, which wraps the value back to 0.
            Me.barra.Value += 1
        Catch ex As Exception
            Me.barra.Value = 0
        End Try

        cont += 1

    End Sub

    'Efecto de aparición del formulario
    Private Sub tcontrol1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol1.Tick
        'Efecto de alpha
        Try
            Me.Opacity += 0.1R
        Catch ex As Exception
            ' On a failure the opacity is forced to 1.0 so the check below still starts the
            ' loading timer.
            Me.Opacity = 1.0R
            Me.tcontrol1.Enabled = False 'Paramos Timer Control FadeIN
        End Try

        If Me.Opacity = 1.0R Then
            'Pasamos al siguiente timer
            Me.tcontrol1.Enabled = False 'Paramos Timer Control FadeIN
            Me.tcontrol2.Enabled = True 'Activamos el timer Control de la carga
        End If

    End Sub

    Private Sub lnkWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkWeb.Click
        Call cargarWebOficial()
    End Sub

    Private Sub lnkWeb_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkWeb.MouseHover
        Me.lnkWeb.ForeColor = Color.GreenYellow
    End Sub

    Private Sub lnkWeb_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkWeb.MouseLeave
        Me.lnkWeb.ForeColor = Color.White
    End Sub

End Class
