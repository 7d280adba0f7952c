' The agreement from Help, About, and the vendor pages handed to the URL opener
Public Class AyudaTests

    Public Sub New()
        Limpiar()
    End Sub

    <Fact>
    Public Sub HelpShowsTheAgreementWithOneWayOut()
        Dim m As New main
        Dim vista As String = ""
        ' The agreement is shown modally, so it can only be read and closed from this answer,
        ' which is set up before the click.
        Responder(Of license)(Sub(l)
                                  vista = l.cbDecline.Visible & "|" & l.cbAccept.GlowText & "|" & l.texto.Text.Contains("warranty")
                                  l.cbAccept.PerformClick()
                              End Sub)
        m.EndUserAgreementToolStripMenuItem.PerformClick()

        ' Expected: decline hidden, accept relabelled Close, and text mentioning warranty, which
        ' is license's read-only mode.
        Assert.Equal("False|Close|True", vista)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndItsLinksOpenThePages()
        Dim m As New main
        Dim version As String = ""
        Responder(Of creditos)(Sub(c)
                                   version = c.version.Text
                                   ' Pulsar raises LinkClicked directly, so each link hands its
                                   ' address to the opener that Entorno puts first on PATH.
                                   Pulsar(c.lnkWebOficial)
                                   Pulsar(c.lnkPerfil)
                                   c.cbClose.PerformClick()
                               End Sub)
        m.AcercaDeToolStripMenuItem.PerformClick()

        Assert.Equal("Version " & general.version_actual_s, version)
        ' Direcciones sorts the addresses, so the order of the clicks does not matter.
        Assert.Equal({"http://www.vendor.example/", "http://www.vendor.example/profile"}, Direcciones(2))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub VendorPagesGoToTheUrlOpener()
        Dim m As New main
        ' All three go to the opener. Direcciones(3) waits up to two seconds because the opener
        ' runs as its own process.
        m.WebOficialToolStripMenuItem.PerformClick()
        m.BuscarNovedadesToolStripMenuItem.PerformClick()
        Pulsar(m.lnkDEMO)

        Assert.Equal({"http://www.vendor.example/", "http://www.vendor.example/item/securelock", "http://www.vendor.example/portfolio"}, Direcciones(3))
        m.Dispose()
    End Sub

End Class
