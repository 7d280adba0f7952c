' The reports viewer reads what the lock screen writes
Public Class ReportesTests

    Public Sub New()
        Limpiar()
    End Sub

    <Fact>
    Public Sub ViewerListsTheDayAndItsEntries()
        general.guardar_password_bloqueo("123")
        Dim l As New locker
        l.Show()
        ' Two add_error calls on a shown locker write two entries to today's report, which the
        ' viewer then reads.
        l.add_error("first")
        l.add_error("second")
        l.desactivar()
        l.Close()

        Dim m As New main
        Dim dias As Integer, entradas As String() = {}
        Responder(Of logviewer)(Sub(v)
                                    dias = v.dias.Items.Count
                                    ' Setting index 0 fires SelectedIndexChanged, which loads the
                                    ' entries before they are copied out.
                                    v.dias.SelectedIndex = 0
                                    entradas = v.registros.Items.Cast(Of String)().ToArray()
                                    v.cbClose.PerformClick()
                                End Sub)
        m.RegistroToolStripMenuItem.PerformClick()

        Assert.Equal(1, dias)
        Assert.Equal(2, entradas.Length)
        ' Entries come back in writing order, and each one ends with Password (text).
        Assert.EndsWith("Password (first)", entradas(0))
        Assert.EndsWith("Password (second)", entradas(1))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub ViewerWithoutReportsOrWithABadOne()
        Dim v As New logviewer
        v.cargar_dias()
        Assert.Equal(0, v.dias.Items.Count)

        ' A day folder whose file is not a valid report. It is still listed, because cargar_dias
        ' checks only that the file exists, but it yields no entries.
        Directory.CreateDirectory(general.d_capturas & "1.2.2020")
        File.WriteAllText(general.d_capturas & "1.2.2020\" & general.REGISTRO_FILE_NAME, "not a report")
        v.cargar_dias()
        v.cargar_registros("1.2.2020")
        Assert.Equal({"1.2.2020"}, v.dias.Items.Cast(Of String)())
        Assert.Equal(0, v.registros.Items.Count)
        v.Dispose()
    End Sub

End Class
