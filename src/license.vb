Public Class license

    Public Sub New(ByVal solo_lectura As Boolean)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Desde el menu de ayuda el acuerdo solo se lee: un unico boton lo cierra
        If solo_lectura Then
            cbDecline.Visible = False
            cbAccept.GlowText = "Close"
        End If

    End Sub

    Private Sub cbAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccept.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cbDecline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDecline.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
