Imports System.IO

''' <summary>
''' Reports viewer: cargar_dias lists the days, and choosing one fills the entry list through
''' cargar_registros.
''' </summary>
Public Class logviewer

    Private Sub logviewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cargar_dias()
    End Sub

    ' Dias con reporte: las carpetas M.D.YYYY de d_capturas que guardan REGISTRO_FILE_NAME
    Public Sub cargar_dias()
        dias.Items.Clear()
        ' The entries belong to the old selection, so they are cleared along with the days.
        registros.Items.Clear()
        ' Any failure is swallowed, so the list keeps whatever days were added before it.
        Try
            For Each carpeta As String In Directory.GetDirectories(general.d_capturas)
                Dim dia As String = Path.GetFileName(carpeta)
                ' The path is joined by plain concatenation, so d_capturas must end with a
                ' separator. A folder without the report file is not listed.
                If File.Exists(general.d_capturas & dia & "\" & general.REGISTRO_FILE_NAME) Then dias.Items.Add(dia)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ' Entradas del dia desencriptadas, separadas por dos ControlChars.Cr como las escribe locker.add_error
    Public Sub cargar_registros(ByVal dia As String)
        registros.Items.Clear()
        Try
            ' A file that cannot be decrypted ends in the catch and leaves the entry list empty.
            Dim texto As String = AES.CicloDesencriptar(File.ReadAllText(general.d_capturas & dia & "\" & general.REGISTRO_FILE_NAME), "", 1)
            ' Example: "a" Cr Cr "b" Cr Cr gives two entries, a and b. RemoveEmptyEntries drops
            ' the empty piece after the trailing separator.
            For Each entrada As String In texto.Split(New String() {ControlChars.Cr & ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
                registros.Items.Add(entrada)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dias_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dias.SelectedIndexChanged
        ' An index of -1 means nothing is selected, so there is nothing to load.
        If dias.SelectedIndex <> -1 Then cargar_registros(dias.SelectedItem)
    End Sub

    Private Sub cbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbClose.Click
        Me.Close()
    End Sub

End Class
