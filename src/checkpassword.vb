''' <summary>
''' Prompts for the current master password and reports the outcome through DialogResult. The box's
''' ForeColor tells typed input (black) apart from the gray placeholder shown when the box is empty.
''' Enter and the OK button both call btnContinuar, which needs typed input and checks it with
''' general.checkCurrentMasterPassword. A rejected entry shakes the form and puts focus back in the
''' box.
''' </summary>
Public Class checkpassword

#Region "Inicialización"

    Private Sub checkpassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Focus goes to box1 rather than the password box, so the placeholder set in the
        ' constructor stays visible until the user moves into the box.
        Me.TopMost = True
        box1.Focus()
    End Sub

#End Region

#Region "Metodos"
    Public Sub eval_campos()
        ' Only an empty box with black text gets the placeholder, so calling this while the
        ' placeholder is already showing changes nothing.
        If t_password.Text = "" And t_password.ForeColor = Color.Black Then
            t_password.ForeColor = Color.FromArgb(153, 153, 153)
            t_password.Text = "Type the initial password here"
            t_password.PasswordChar = ""
        End If
    End Sub

    Private Sub t_password_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_password.GotFocus
        ' A color other than black means the placeholder is showing, so it is cleared and masking
        ' is turned on; typed text is left alone.
        If Not t_password.ForeColor = Color.Black Then
            t_password.ForeColor = Color.Black
            t_password.PasswordChar = "*"
            t_password.Text = ""
        End If
    End Sub

    Private Sub t_password_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_password.LostFocus
        eval_campos()
    End Sub

    Public Function hayPassword() As Boolean
        ' Gray placeholder text counts as no password even though Text is not empty.
        If t_password.ForeColor = Color.Black And Not t_password.Text = "" Then
            Return True
        Else : Return False
        End If
    End Function

    Public Sub cancelar()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Public Sub btnContinuar()
        If hayPassword() Then
            If general.checkCurrentMasterPassword(t_password.Text) Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else : animaciones.negacion_formulario(Me, 50)
                ' The text is cleared but stays black, so hayPassword returns False until the user
                ' types again.
                t_password.Text = ""
                t_password.Focus()
            End If
        Else : animaciones.negacion_formulario(Me, 50)
            t_password.Focus()
        End If
    End Sub

    Private Sub pass_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_password.GotFocus
        t_password.BackColor = Color.Azure
    End Sub

    Private Sub pass_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_password.LostFocus
        t_password.BackColor = Color.Lavender
    End Sub
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        eval_campos()
    End Sub

    Private Sub pass_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles t_password.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnContinuar()
        End If
    End Sub

    Private Sub cbOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOk.Click
        btnContinuar()
    End Sub

    Private Sub cbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCancel.Click
        cancelar()
    End Sub

    Private Sub box1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles box1.MouseClick
        t_password.Focus()
    End Sub
End Class
