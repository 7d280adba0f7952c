' Minimize to the tray, restore, and closing that asks first
Public Class BandejaTests

    Public Sub New()
        Limpiar()
    End Sub

    <Fact>
    Public Sub TrayKeepsTheProgramRunningUntilExit()
        Dim splash As New logo
        Dim contexto As ApplicationContext = SecureLock.My.MyProject.Application.ApplicationContext
        contexto.MainForm = splash ' as the program's start makes it, and shows it
        splash.Show()
        Dim m As main = Nothing
        Responder(Of main)(Sub(x)
                               m = x
                               x.ocultar(True) ' what a minimize does (SizeChanged); with no window manager there is none
                           End Sub)
        splash.continuar()
        ' The hidden window ended its ShowDialog, but the program goes on, with its tray icon. The
        ' hidden splash is no longer the main form (Mono parents menus and message boxes to it).
        Assert.False(splash.IsDisposed)
        Assert.False(SalidaPendiente())
        Assert.Null(contexto.MainForm)
        Assert.False(m.Visible)
        Assert.True(m.nicon.Visible)

        ' A click on the tray icon
        GetType(NotifyIcon).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m.nicon, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Assert.True(m.Visible)
        ResponderMsgBox(DialogResult.No)
        m.Close()
        Assert.Equal({"Do you really want to exit?"}, Mensajes)
        Assert.True(m.Visible)

        ResponderMsgBox(DialogResult.Yes)
        m.SalirDelProgramaToolStripMenuItem.PerformClick()
        Assert.True(m.IsDisposed)
        Assert.False(m.nicon.Visible)
        Assert.True(SalidaPendiente())
        splash.Dispose()
    End Sub

End Class
