' The update check against the stand-in of the vendor's web server
Imports System.Net

Public Class ActualizacionTests

    Public Sub New()
        ' xUnit builds a new instance for each test, so each row starts from Limpiar's clean
        ' state.
        Limpiar()
    End Sub

    ''' <summary>
    ''' Each row gives the version file's text, the notice that main.actualizar should show, and the
    ''' notice's Tag. Only 1.1 turns the link on.
    ''' </summary>
    <Theory>
    <InlineData("1.1", "New version available, clic here for more information..", "on")>
    <InlineData("1.0", "You have the latest version", "off")>
    <InlineData("0.9", "Unable to check current version.", "off")>
    <InlineData("none", "Unable to contact with the server.", "off")>
    Public Sub UpdateMessages(ByVal version As String, ByVal mensaje As String, ByVal enlace As String)
        Dim raiz As String = Path.Combine(Path.GetTempPath(), "vendorweb")
        Directory.CreateDirectory(Path.Combine(raiz, "versions"))
        File.WriteAllText(Path.Combine(raiz, "versions", "securelock.html"), version)
        Dim servidor As New VendorWeb.Servidor(18642, raiz)
        servidor.Iniciar()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:18642")
        Dim m As New main
        Try
            m.actualizar()
            Assert.Equal(mensaje, m.aviso_update.Text)
            Assert.Equal(enlace, m.aviso_update.Tag)

            Pulsar(m.aviso_update)
            ' Only the on notice hands the portfolio address to the opener.
            If enlace = "on" Then Assert.Equal({"http://www.vendor.example/portfolio"}, Direcciones(1))
        Finally
            ' Stopping in Finally frees port 18642 for the next row even when an assertion fails.
            servidor.Detener()
            m.Dispose()
        End Try
    End Sub

End Class
