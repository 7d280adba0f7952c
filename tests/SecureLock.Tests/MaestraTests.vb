' Set, change and delete the initial password
Public Class MaestraTests

    Public Sub New()
        Limpiar()
    End Sub

    ''' <summary>
    ''' Fills main's initial password box and its confirmation box.
    ''' </summary>
    Private Shared Sub Escribir(ByVal m As main, ByVal clave As String, ByVal confirmacion As String)
        m.t_master.ForeColor = Color.Black
        m.t_master.Text = clave
        m.t_master_c.ForeColor = Color.Black
        m.t_master_c.Text = confirmacion
    End Sub

    <Fact>
    Public Sub SetThenDeleteTheInitialPassword()
        Dim m As New main
        Pulsar(m.lnkSetMaster)
        Escribir(m, "abc", "abc")
        m.btn_actualizar_pass()
        Assert.Equal("Password successfully updated.", m.taviso.Text)
        ' checkCurrentMasterPassword confirms what was saved.
        Assert.True(general.checkCurrentMasterPassword("abc"))

        Pulsar(m.lnkDeleteMaster)
        Assert.Equal("Password successfully deleted.", m.taviso.Text)
        ' Reloading from disk shows the deletion reached the saved file and not only memory.
        general.cargar_master_local()
        Assert.Equal("", general.getMaster())
        m.Dispose()
    End Sub

    <Fact>
    Public Sub RefusesEmptyMismatchedOrMissingPassword()
        Dim m As New main
        ' The refusals come in order: nothing typed, a mismatch, and deleting when none is set.
        ' None of them saves abc.
        m.btn_actualizar_pass()
        Assert.Equal("You must type the new initial password.", m.taviso.Text)

        Escribir(m, "abc", "abd")
        m.btn_actualizar_pass()
        Assert.Equal("The confirmation is incorrect.", m.taviso.Text)

        m.borrar_master_password()
        Assert.Equal("There is not any password configured.", m.taviso.Text)
        Assert.False(general.checkCurrentMasterPassword("abc"))
        m.Dispose()
    End Sub

End Class
