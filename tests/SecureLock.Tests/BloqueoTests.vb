' The lock, its demo password, the lock screen's errors and reports
Public Class BloqueoTests

    Public Sub New()
        Limpiar()
    End Sub

    ''' <summary>
    ''' Fills both of main's password boxes and returns main, so a call can be chained as in
    ''' Escribir(m, "mine", "mina").btn_activar().
    ''' </summary>
    Private Shared Function Escribir(ByVal m As main, ByVal clave As String, ByVal confirmacion As String) As main
        m.t_password.ForeColor = Color.Black
        m.t_password.Text = clave
        m.t_password_c.ForeColor = Color.Black
        m.t_password_c.Text = confirmacion
        Return m
    End Function

    <Fact>
    Public Sub ActivateLocksWithTheDemoPasswordAndUnlocks()
        Dim m As main = Escribir(New main, "mine", "mine")
        Dim guardada As String = ""
        ' The message box about the demo password comes first and gets OK. Its text must hold
        ' '123'.
        ResponderMsgBox(DialogResult.OK)
        ' While the lock screen is up, the stored lock password is read. It is the encryption of
        ' 123, not of mine, so the demo locks with 123 whatever was typed.
        Responder(Of locker)(Sub(l)
                                 guardada = general.get_password_bloqueo()
                                 l.t_password.Text = "123"
                                 l.cbDeactivate.PerformClick()
                             End Sub)
        ' btn_activar returns only after the locker dialog closes, which the answer above does by
        ' deactivating with 123.
        m.btn_activar()

        Assert.Contains("'123'", Mensajes(0))
        Assert.Equal(AES.CicloEncriptar("123", "", 1), guardada)
        ' After unlocking, no LOCK_FILE is left and main is visible again.
        Assert.False(File.Exists(general.LOCK_FILE))
        Assert.True(m.Visible)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub ActivateRefusesEmptyOrMismatchedPassword()
        Dim m As New main
        ' Empty boxes are refused first and a mismatch next; neither writes LOCK_FILE.
        m.btn_activar()
        Assert.Equal("You must type a password.", m.taviso.Text)

        Escribir(m, "mine", "mina").btn_activar()
        Assert.Equal("The confirmation is incorrect.", m.taviso.Text)
        Assert.False(File.Exists(general.LOCK_FILE))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub WrongPasswordWithAlarmOffIsListedAndLogged()
        ' With the alarm off, the wrong password must still be listed and logged without any
        ' sound.
        config.CFG_ALARM = False
        config.CFG_PATH_ALARM = general.d_sound & "missing.wav" ' playing a missing file ends the process
        general.guardar_password_bloqueo("123")
        Dim l As New locker
        l.Show()
        l.t_password.Text = "wrong"
        l.btn_desactivar()

        ' Both the on-screen list and today's report get the attempt, and the report names the
        ' typed text in parentheses.
        Assert.Contains("There has been an unauthorized access", CStr(l.errores.Items(0)))
        Assert.Contains("Password (wrong)", ReporteDeHoy())

        l.t_password.Text = "123"
        l.btn_desactivar()
        ' The right password then closes the lock with OK.
        Assert.Equal(DialogResult.OK, l.DialogResult)
        l.Close()
        l.Dispose()
    End Sub

    <Fact>
    Public Sub ForbiddenKeyIsListedAndLoggedOnlyWithReportsOn()
        general.guardar_password_bloqueo("123")
        Dim l As New locker
        l.Show()
        ' With reports off, the key is still listed on screen but nothing is written, so today's
        ' report reads as empty.
        config.CFG_SAVELOGS = False
        l.teclas_prohibidas()
        Assert.Contains("An unauthorized key has been pressed", CStr(l.errores.Items(0)))
        Assert.Equal("", ReporteDeHoy())

        config.CFG_SAVELOGS = True
        l.teclas_prohibidas()
        ' With reports on, the same event becomes the start of today's report.
        Assert.StartsWith("An unauthorized key has been pressed", ReporteDeHoy())
        l.desactivar()
        l.Close()
        l.Dispose()
    End Sub

End Class
