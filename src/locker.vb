Imports System.IO
Imports System.Text
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports PhoenixCtrls


''' <summary>
''' Full-screen lock form. It stays open until the typed password matches the stored one, or until
''' usbcheck.checkUsb returns True. Every refused attempt is shown in the errores list and can be
''' appended to an encrypted log kept in today's capture folder.
''' </summary>
Public Class locker
#Region "VARIABLES"
    Dim hor As String
    Dim min As String
    Dim sec As String
    Dim año As String
    Dim mes As String
    Dim dia As String
    Dim cont_t_errores As Integer = 0
    Dim DESACTIVADO As Boolean = False
    ''' <summary>
    ''' Per-day folder path built from month.day.year without zero padding. For example, 4 March
    ''' 2024 becomes general.d_capturas &amp; "3.4.2024\". The path is fixed once, when the form is
    ''' created.
    ''' </summary>
    Dim CAPTURAS_HOY As String = general.d_capturas & DateAndTime.Now.Month & "." & DateAndTime.Now.Day & "." & DateAndTime.Now.Year & "\"
    ''' <summary>
    ''' "/" yields a Double, which is rounded when stored in the Integer. A 1366-pixel-wide screen
    ''' gives 683; a 1920-pixel-wide screen gives 960. The same centre point is used by Load and by
    ''' tmouse.
    ''' </summary>
    Dim CX As Integer = My.Computer.Screen.Bounds.Width / 2
    Dim CY As Integer = My.Computer.Screen.Bounds.Height / 2
#End Region
#Region "MOUSE"
    Private Declare Function SetCursorPos Lib "user32.dll" (ByVal X As Int32, ByVal Y As Int32) As Boolean
    Const MOUSEEVENTF_LEFTDOWN As Integer = &H2
    Const MOUSEEVENTF_LEFTUP As Integer = &H4

    ''' <summary>
    ''' The click in MouseLeftClick passes only button flags, so Windows clicks wherever the cursor
    ''' already is rather than moving it to dx/dy.
    ''' </summary>
    Private Declare Sub mouse_event Lib "user32.dll" (ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal cButtons As Integer, ByVal dwExtraInfo As Integer)

#End Region
#Region "INICIO"
    ''' <summary>
    ''' Holds the stored lock password exactly as get_password_bloqueo returns it. btn_desactivar
    ''' encrypts the typed text the same way before comparing, so the two values are compared in
    ''' encrypted form.
    ''' </summary>
    Dim PASSWORD_SESION_ACTUAL As String = ""
    Public Sub New()
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Me.DoubleBuffered = True

        cargar_img()

    End Sub
   
    ''' <summary>
    ''' Every close attempt is cancelled until desactivar has set DESACTIVADO. That includes the
    ''' close that salir triggers by setting DialogResult, which is why desactivar sets the flag
    ''' before calling salir.
    ''' </summary>
    Private Sub locker_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Not DESACTIVADO Then
            e.Cancel = True
        End If
    End Sub
    Public Sub cargar_img()
        'cargamos la imagen de fondo
        If My.Computer.FileSystem.FileExists(config.CFG_PATH_BACKGROUND) Then
            ' The file is read into a MemoryStream rather than opened with Image.FromFile, so the
            ' image file is not left locked while it is displayed.
            pmain.BackgroundImage = Image.FromStream(New MemoryStream(File.ReadAllBytes(config.CFG_PATH_BACKGROUND))) 'Imagen que tendra el panel
            pmain.BackgroundImageLayout = ImageLayout.Stretch
            mensaje.Visible = False
        Else
            If My.Computer.FileSystem.FileExists(config.CFG_PATH_DEFAULT_BACKGROUND) Then
                pmain.BackgroundImage = Image.FromStream(New MemoryStream(File.ReadAllBytes(config.CFG_PATH_DEFAULT_BACKGROUND))) 'Imagen que tendra el panel
                pmain.BackgroundImageLayout = ImageLayout.Stretch
                ' The mensaje label is shown whenever the configured background is missing,
                ' whether the default image or the plain colour is used instead.
                mensaje.Visible = True
            Else
                pmain.BackgroundImage = Nothing
                pmain.BackgroundImageLayout = ImageLayout.Stretch
                pmain.BackColor = Color.DarkSlateBlue
                mensaje.Visible = True
            End If
        End If
    End Sub
    Public Sub crear_dirs()
       
        crearDirs()
        'crear carpeta de capturas si es necesario
        Try
            ' CreateDirectory does nothing if the folder already exists. Any other failure is
            ' swallowed, and later log writes to this folder then fail silently as well.
            My.Computer.FileSystem.CreateDirectory(CAPTURAS_HOY)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub locker_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PASSWORD_SESION_ACTUAL = get_password_bloqueo()

        ' With no stored password there is nothing to unlock against, so the form closes itself at
        ' once and no timers are started.
        If PASSWORD_SESION_ACTUAL = "" Then
            desactivar()
            Exit Sub
        End If


        crear_dirs()

        hora.Enabled = True
        Taviso.Enabled = True
        errores.Hide()
        logo_programa.Show()


        ' The cursor is centred and clicked once, and tmouse then keeps pulling it back to the
        ' centre on every tick.
        If config.CFG_LOCKMOUSE Then
            SetCursorPos(CX, CY)
            MouseLeftClick(CX, CY)
            tmouse.Enabled = True
        End If


        ' TProteccion is started last. Its first tick switches its own interval to 100 ms.
        TProteccion.Enabled = True

    End Sub

    Sub salir()
        Try
            My.Computer.FileSystem.DeleteFile(LOCK_FILE)
        Catch ex As Exception

        End Try

        tmouse.Enabled = False
        Me.DialogResult = DialogResult.OK

    End Sub

    Sub btn_desactivar()
        If AES.CicloEncriptar(t_password.Text, "", 1) = PASSWORD_SESION_ACTUAL Then
            desactivar()
        Else
            ' Keeps the Closing handler refusing to close after a wrong password.
            DESACTIVADO = False
            Try
                ' The inner Try isolates the alarm sound, so a missing or unplayable sound file
                ' does not stop the attempt from being logged.
                Try
                    If config.CFG_ALARM Then My.Computer.Audio.Play(config.CFG_PATH_ALARM)
                Catch ex As Exception
                End Try
                add_error(t_password.Text)
                t_password.Text = ""
                ' Starts the countdown that hides the error list. add_error only starts it itself
                ' for the no-password case.
                timer_errores.Enabled = True 'iniciar timer para desactivar label aviso
            Catch ex As Exception

            End Try

        End If

    End Sub

    Sub teclas_prohibidas()
        add_error()
    End Sub
#End Region
#Region "SYSTEM"

    Sub obtener_hora()
        hor = DateAndTime.Now.Hour
        min = DateAndTime.Now.Minute
        sec = DateAndTime.Now.Second
        año = DateAndTime.Now.Year
        mes = DateAndTime.Now.Month
        dia = DateAndTime.Now.Day

        ' Pads single digits to two characters. For example, 9:05:07 on 4 March gives hor "09",
        ' min "05", sec "07", mes "03" and dia "04". The year is never padded.
        If hor.Length = 1 Then hor = "0" + hor
        If min.Length = 1 Then min = "0" + min
        If sec.Length = 1 Then sec = "0" + sec
        If mes.Length = 1 Then mes = "0" + mes
        If dia.Length = 1 Then dia = "0" + dia
    End Sub

    Sub add_error(Optional pass_erroneo As String = "")
        Dim texto_error As String
        Dim texto_errorLOGS As String
        ' The list holds at most three entries, so the fourth error clears the list before it is
        ' added.
        If errores.Items.Count = 3 Then errores.Items.Clear()
        errores.Show()
        errores.BringToFront()
        ' Uses the hor/min/sec fields last set by obtener_hora on the hora timer, not a fresh
        ' reading of the clock.
        texto_error = "There has been an unauthorized access - Date (" & mes & "/" & dia & "/" & año & ") - Hour (" & hor & ":" & min & ":" & sec & ")"
        texto_errorLOGS = "There has been an unauthorized access - Date (" & mes & "/" & dia & "/" & año & ") - Hour (" & hor & ":" & min & ":" & sec & ") - Password (" & pass_erroneo & ")"

        ' An empty pass_erroneo marks a forbidden-key event. Such events get the "key pressed"
        ' text, with no password field in the log line.
        If pass_erroneo = "" Then
            texto_error = "An unauthorized key has been pressed - Date (" & mes & "/" & dia & "/" & año & ") - Hour (" & hor & ":" & min & ":" & sec & ")"
            texto_errorLOGS = "An unauthorized key has been pressed - Date (" & mes & "/" & dia & "/" & año & ") - Hour (" & hor & ":" & min & ":" & sec & ")"
        End If
        errores.Items.Add(texto_error)

        'guardamos en log
        If config.CFG_SAVELOGS Then
            Dim READER As StreamReader
            Dim WRITER As StreamWriter
            Dim logs_actuales As String
            Dim logs_guardar As String
            Try
                'cargamos archivo y lo desencriptamos
                READER = New StreamReader(CAPTURAS_HOY & "\" & REGISTRO_FILE_NAME)
                ' The whole log is decrypted and rewritten on each error. If the file is missing
                ' or unreadable, it is treated as empty, and the new file then holds only this
                ' entry.
                logs_actuales = AES.CicloDesencriptar(READER.ReadToEnd, "", 1)
                READER.Close()
            Catch ex As Exception
                logs_actuales = ""
            End Try

            If logs_actuales = "" Then
                logs_guardar = texto_errorLOGS
            Else
                ' Entries are separated by two carriage returns before the full text is encrypted
                ' again.
                logs_guardar = logs_actuales & ControlChars.Cr & ControlChars.Cr & texto_errorLOGS
            End If
            'guardamos 
            Try
                ' False means overwrite. The file always holds the complete re-encrypted log,
                ' never an appended fragment.
                WRITER = New StreamWriter(CAPTURAS_HOY & "\" & REGISTRO_FILE_NAME, False, Encoding.Default)
                WRITER.Write(AES.CicloEncriptar(logs_guardar, "", 1))
                WRITER.Close()
            Catch ex As Exception

            End Try

        End If

        If pass_erroneo = "" Then
            timer_errores.Enabled = True
        End If

    End Sub

    Public Sub desactivar()
        DESACTIVADO = True
        errores.Items.Clear() 'reset error box
        TProteccion.Enabled = False
        hora.Enabled = False
        Taviso.Enabled = False
        timer_errores.Enabled = False
        ' salir runs whether or not the delete succeeds. salir also tries the delete again itself.
        Try
            My.Computer.FileSystem.DeleteFile(LOCK_FILE)
            salir()
        Catch ex As Exception
            salir()
        End Try

    End Sub

#End Region
#Region "TIMERS"
    'Timers
    Private Sub hora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hora.Tick
        obtener_hora()
        horayfecha.Text = mes & "/" & dia & "/" & año & " - " & hor & ":" & min & ":" & sec

        ' A modifier that is still held on the next tick logs a new error each time, so holding
        ' Alt adds an entry on every hora tick.
        If My.Computer.Keyboard.AltKeyDown = True Then 'captura alt
            teclas_prohibidas()
        ElseIf My.Computer.Keyboard.CtrlKeyDown = True Then 'captura combinaciones con ctrl
            teclas_prohibidas()
        ElseIf My.Computer.Keyboard.ShiftKeyDown = True Then 'captura combinaciones con shift
            teclas_prohibidas()
        End If
    End Sub


    Private Sub timer_errores_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_errores.Tick
        ' Counts ticks 0 to 5 and hides the list on the sixth tick, then resets, so the next error
        ' starts a full countdown.
        If cont_t_errores = 5 Then
            timer_errores.Enabled = False
            cont_t_errores = 0
            errores.Hide()
        Else
            cont_t_errores += 1
        End If
    End Sub

    Public Sub MouseLeftClick(ByVal PosX As Long, ByVal PosY As Long)
        mouse_event(MOUSEEVENTF_LEFTDOWN, PosX, PosY, 0, 0)
        mouse_event(MOUSEEVENTF_LEFTUP, PosX, PosY, 0, 0)
    End Sub

    Private Sub tmouse_Tick(sender As Object, e As EventArgs) Handles tmouse.Tick
        Try
            SetCursorPos(CX, CY)
        Catch

        End Try
    End Sub

#End Region

    Private Sub locker_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
        ' Re-asserts TopMost whenever another window takes activation.
        Me.TopMost = True
    End Sub

   
    Private Sub t_password_KeyDown(sender As Object, e As KeyEventArgs) Handles t_password.KeyDown
        If e.KeyCode = Keys.Enter Then btn_desactivar() : Exit Sub

    End Sub

    Private Sub cbDeactivate_Click(sender As Object, e As EventArgs) Handles cbDeactivate.Click
        btn_desactivar()
    End Sub

    Private Sub t_password_GotFocus(sender As Object, e As EventArgs) Handles t_password.GotFocus
        
    End Sub

    Private Sub t_password_LostFocus(sender As Object, e As EventArgs) Handles t_password.LostFocus
        ' Forces input back to the password box so keystrokes cannot go to other controls.
        t_password.Focus()
    End Sub

    Private Sub TProteccion_Tick(sender As Object, e As EventArgs) Handles TProteccion.Tick

        TProteccion.Interval = 100
        ' The timer is stopped while the tick runs and restarted only at the end. Once checkUsb
        ' returns True, desactivar runs and the timer stays off.
        TProteccion.Enabled = False
        Me.TopMost = True
        t_password.Focus()

        If usbcheck.checkUsb = True Then desactivar() : Exit Sub

        TProteccion.Enabled = True
    End Sub
End Class
