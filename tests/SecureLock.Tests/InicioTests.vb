' The start, and exit with confirmation
Public Class InicioTests

    Public Sub New()
        Limpiar()
    End Sub

    <Fact>
    Public Sub ContinuarOpensMainWithLoginPanelAndExitAsks()
        Dim splash As New logo
        Dim vista As String = ""
        ' continuar shows main modally, so the checks run inside this answer. The answer also says
        ' Yes to the exit question and closes main.
        Responder(Of main)(Sub(m)
                               vista = m.plogin.Visible & "|" & m.cbActivar.GlowText & "|" & m.cbCheckLog.GlowText
                               ResponderMsgBox(DialogResult.Yes)
                               m.Close()
                           End Sub)
        ' Returns once main has closed.
        splash.continuar()

        ' Expected: login panel visible at start, plus the labels of the two buttons.
        Assert.Equal("True|Activate|Reports", vista)
        Assert.Equal({"Do you really want to exit?"}, Mensajes)
        ' By the end, the options file exists on disk.
        Assert.True(File.Exists(general.CONFIG_FILE))
        splash.Dispose()
    End Sub

    <Fact>
    Public Sub FirstStartAcceptWritesLicense()
        ' Without License.ini, the logo constructor itself shows the agreement, so the answer is
        ' set up before New logo.
        File.Delete(Licencia)
        Responder(Of license)(Sub(l) l.cbAccept.PerformClick())
        Dim splash As New logo

        ' Accepting writes License.ini.
        Assert.True(File.Exists(Licencia))
        splash.Dispose()
    End Sub

    <Fact>
    Public Sub FirstStartDeclineLeavesNoLicenseAndStops()
        File.Delete(Licencia)
        Responder(Of license)(Sub(l) l.cbDecline.PerformClick())
        Dim splash As New logo

        Assert.False(File.Exists(Licencia))
        ' Declining writes nothing and leaves logo's private LICENCIA_ACEPTADA False, which is
        ' read here by reflection.
        Assert.False(CBool(GetType(logo).GetField("LICENCIA_ACEPTADA", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(splash)))
        splash.Dispose()
    End Sub

    <Fact>
    Public Sub InitialPasswordCheckCancelKeepsMainClosed()
        ' With an initial password saved, continuar asks for it first. Cancelling means main never
        ' opens, so the second answer never fires.
        general.guardar_master_local("abc")
        Dim abierta As Boolean = False
        Responder(Of checkpassword)(Sub(c) c.cbCancel.PerformClick())
        Responder(Of main)(Sub(m) abierta = True)
        Dim splash As New logo
        splash.continuar()

        Assert.False(abierta)
        splash.Dispose()
    End Sub

    <Fact>
    Public Sub CheckpasswordTakesOnlyTheInitialPassword()
        general.guardar_master_local("abc")
        Dim cp As New checkpassword
        ' Empty input and then a wrong password both leave DialogResult at None, so the dialog
        ' stays open. Only the saved password gives OK.
        cp.btnContinuar()
        Assert.Equal(DialogResult.None, cp.DialogResult)

        cp.t_password.ForeColor = Color.Black
        cp.t_password.Text = "abd"
        cp.btnContinuar()
        Assert.Equal(DialogResult.None, cp.DialogResult)

        cp.t_password.Text = "abc"
        cp.btnContinuar()
        Assert.Equal(DialogResult.OK, cp.DialogResult)
        cp.Dispose()
    End Sub

End Class
