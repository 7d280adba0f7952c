' Job 10: minimize to the tray, restore, and closing that asks first
Public Class BandejaTests

    Public Sub New()
        Limpiar()
    End Sub

    <Fact>
    Public Sub MinimizeHidesInTheTrayAndCloseAsks()
        Dim m As New main
        m.Show()
        m.ocultar(True) ' what a minimize does (SizeChanged); with no window manager there is none
        Assert.False(m.Visible)
        m.Close()
        Assert.False(m.IsDisposed)

        m.mostrar()
        Assert.True(m.Visible)
        ResponderMsgBox(DialogResult.No)
        m.Close()
        Assert.Equal({"Do you really want to exit?"}, Mensajes)
        Assert.True(m.Visible)

        ResponderMsgBox(DialogResult.Yes)
        m.Close()
        Assert.True(m.IsDisposed)
    End Sub

End Class
