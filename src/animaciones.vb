Public Class animaciones

    Public Shared Sub negacion_formulario(ByVal frm As Form, Optional ByVal milisegs As Integer = 50)
        Dim contador As Integer

        Dim pos_actual_x As Integer = frm.Location.X
        Dim pos_actual_y As Integer = frm.Location.Y
        Dim posicion_original As New Point(pos_actual_x, pos_actual_y)
        Dim posicion_derecha As New Point(pos_actual_x + 50, pos_actual_y)
        Dim posicion_izquierda As New Point(pos_actual_x - 50, pos_actual_y)
        For contador = 0 To 4
            Application.DoEvents()
            System.Threading.Thread.Sleep(milisegs)
            If contador = 0 Then : frm.Location = posicion_derecha
            ElseIf contador = 1 Then : frm.Location = posicion_izquierda
            ElseIf contador = 2 Then : frm.Location = posicion_derecha
            ElseIf contador = 3 Then : frm.Location = posicion_izquierda
            ElseIf contador = 4 Then : frm.Location = posicion_original
            End If
        Next
    End Sub
    Public Shared Sub negacion_panel(ByVal pan As Panel, Optional ByVal milisegs As Integer = 50)
        Dim contador As Integer

        Dim pos_actual_x As Integer = pan.Location.X
        Dim pos_actual_y As Integer = pan.Location.Y
        Dim posicion_original As New Point(pos_actual_x, pos_actual_y)
        Dim posicion_derecha As New Point(pos_actual_x + 50, pos_actual_y)
        Dim posicion_izquierda As New Point(pos_actual_x - 50, pos_actual_y)
        For contador = 0 To 4
            Application.DoEvents()
            System.Threading.Thread.Sleep(milisegs)
            If contador = 0 Then : pan.Location = posicion_derecha
            ElseIf contador = 1 Then : pan.Location = posicion_izquierda
            ElseIf contador = 2 Then : pan.Location = posicion_derecha
            ElseIf contador = 3 Then : pan.Location = posicion_izquierda
            ElseIf contador = 4 Then : pan.Location = posicion_original
            End If
        Next
    End Sub

End Class 'animaciones
