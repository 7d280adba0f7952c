''' <summary>
''' Lists ready removable drives by upper-cased volume label and closes with OK only once one is
''' picked. Loading and the refresh button both rebuild the list, clearing any earlier selection.
''' </summary>
Public Class seleccionusb
    Private Sub seleccionusb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call actualizar_lista()
    End Sub

    Private Sub cbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRefresh.Click
        Call actualizar_lista()
    End Sub

    Public Sub actualizar_lista()
        Me.dispositivos.Items.Clear()
        Try
            Dim di As IO.DriveInfo
            For Each di In My.Computer.FileSystem.Drives
                ' Drives that are not ready are skipped, and any exception ends the scan silently
                ' while keeping the drives already added.
                If di.DriveType = IO.DriveType.Removable AndAlso di.IsReady Then
                    Dim DriveLabel As String = di.VolumeLabel.ToUpper()
                    Me.dispositivos.Items.Add(DriveLabel)
                End If
            Next
            Me.dispositivos.SelectedIndex = -1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOk.Click
        If Not (Me.dispositivos.SelectedIndex = -1) Then
            Me.DialogResult = DialogResult.OK
        Else

            ' With nothing selected, the dialog stays open and plays the refusal animation
            ' instead.
            Call animaciones.negacion_formulario(Me, 50)

        End If
    End Sub

End Class
