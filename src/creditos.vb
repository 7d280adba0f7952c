''' <summary>
''' About window: the constructor puts the current version from general into the version label. Each
''' link leaves opening its page to a general method, and the close button closes the form.
''' </summary>
Public Class creditos

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        Me.version.Text = "Version " & general.version_actual_s

    End Sub

    Private Sub lnkWebOficial_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebOficial.LinkClicked
        general.cargarWebOficial()
    End Sub

    Private Sub lnkPerfil_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPerfil.LinkClicked
        general.cargarwebPerfil()
    End Sub

    Private Sub cbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbClose.Click
        Me.Close()
    End Sub

End Class
