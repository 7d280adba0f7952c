Public Class bloqueo
   
    Public Shared Function estandar()
        Using frm As New locker()
            If frm.ShowDialog() = DialogResult.OK Then
                Return True
            Else
                Return False
            End If
        End Using
    End Function

End Class 'bloqueo
