Public Class bloqueo
   
    Public Shared Function estandar()
        Dim frm As New locker()
        If frm.ShowDialog() = DialogResult.OK Then
            Return True
        Else
            Return False
        End If
    End Function

End Class 'bloqueo
