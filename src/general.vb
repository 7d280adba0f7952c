Imports System.IO

Public Class general

    Public Shared ReadOnly version_actual As Decimal = 1.0
    Public Shared ReadOnly version_actual_s As String = "1.0"

    Public Shared ReadOnly WEBCAM_MAIN As String = My.Application.Info.DirectoryPath & "\WebCAM.dll"
    Public Shared ReadOnly WEBCAM_BACKUP As String = My.Application.Info.DirectoryPath & "\Galvaria.dll"

    Private Shared ReadOnly webOficial As String = "http://www.vendor.example/"
    Private Shared ReadOnly webPerfil As String = "http://www.vendor.example/profile"
    Private Shared ReadOnly webPortfolio As String = "http://www.vendor.example/portfolio"
    Private Shared ReadOnly webFicha As String = "http://www.vendor.example/item/securelock"

    Public Shared ReadOnly s_f_actualizacion As String = "http://www.vendor.example/versions/securelock.html"

    Private Shared ReadOnly d_programa As String = My.Application.Info.DirectoryPath & "\"
    Public Shared ReadOnly d_opciones As String = d_programa & "Options\"
    Public Shared ReadOnly d_imagenes As String = d_programa & "Images\"
    Public Shared ReadOnly d_capturas As String = d_programa & "Reports\"
    Public Shared ReadOnly d_sound As String = d_programa & "Sound\"

    Public Shared ReadOnly REGISTRO_FILE_NAME As String = "report.ini"
    Public Shared ReadOnly CONFIG_FILE As String = d_opciones & "SecureLock.ini"
    Public Shared ReadOnly LOCK_FILE As String = d_opciones & "SecureLock.lck"
    Private Shared AUTO_LOCK_FILE As String = d_opciones & "SecureLock.dll"

    Private Shared MASTER_PASSWORD As String = ""

    Public Shared Sub crearDirs()
        Try
            My.Computer.FileSystem.CreateDirectory(d_opciones)
            My.Computer.FileSystem.CreateDirectory(d_imagenes)
            My.Computer.FileSystem.CreateDirectory(d_capturas)
            My.Computer.FileSystem.CreateDirectory(d_sound)
        Catch ex As Exception

        End Try
    End Sub

    Public Shared Sub restaurarEnsamblado()
        If My.Computer.FileSystem.FileExists(WEBCAM_MAIN) = False Then
            If My.Computer.FileSystem.FileExists(WEBCAM_BACKUP) Then
                Try
                    My.Computer.FileSystem.CopyFile(WEBCAM_BACKUP, WEBCAM_MAIN)
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    Public Shared Function guardar_password_bloqueo(ByVal password As String) As Boolean
        Try
            Dim encrypted As String = AES.CicloEncriptar(password, "", 1)


            Dim fichero As New StreamWriter(LOCK_FILE, False, System.Text.Encoding.Default)
            fichero.WriteLine(encrypted)
            fichero.Close()

            Return True
        Catch ex As Exception

        End Try

        Return False
    End Function

    Public Shared Function get_password_bloqueo() As String
        Try
            Dim encrypted As String = ""
            Dim lector As System.IO.StreamReader = New System.IO.StreamReader(LOCK_FILE, System.Text.Encoding.Default, True)
            encrypted = lector.ReadLine()
            lector.Close()

            Return encrypted
        Catch ex As Exception

        End Try

        Return ""
    End Function

    Public Shared Sub panelCreditos()
        Dim frm As New creditos
        frm.ShowDialog()
    End Sub

    Public Shared Sub panelLicencia()
        Dim frmCarga As New license(True)
        frmCarga.ShowDialog()
    End Sub

    ' Master Password
    Public Shared Sub setMaster(ByVal password As String)
        MASTER_PASSWORD = password
    End Sub

    Public Shared Sub clearMaster()
        MASTER_PASSWORD = ""
    End Sub

    Public Shared Function getMaster() As String
        Return MASTER_PASSWORD
    End Function

    Public Shared Function checkCurrentMasterPassword(ByVal current As String) As Boolean
        cargar_master_local()
        Dim current_encripted As String = AES.CicloEncriptar(current, "", 1)
        Dim current_master As String = getMaster()

        If current_encripted = current_master Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Sub cargar_master_local()
        Try
            Dim master_leida As String = ""


            My.Computer.FileSystem.CreateDirectory(d_opciones)

            Dim lector As System.IO.StreamReader = New System.IO.StreamReader(AUTO_LOCK_FILE, System.Text.Encoding.Default, True)
            master_leida = lector.ReadLine()
            lector.Close()

            If master_leida.Contains("=") Then
                setMaster(master_leida)
            Else
                clearMaster()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Shared Sub guardar_master_local(ByVal newPass As String)
        Try
            My.Computer.FileSystem.CreateDirectory(d_opciones)

            If newPass <> "" Then
                Dim current_master_encripted As String = AES.CicloEncriptar(newPass, "", 1)
                setMaster(current_master_encripted)
            End If

            If getMaster() = "" Then
                My.Computer.FileSystem.DeleteFile(AUTO_LOCK_FILE)
            Else
                Dim fichero As New StreamWriter(AUTO_LOCK_FILE, False, System.Text.Encoding.Default)

                fichero.WriteLine(getMaster())

                fichero.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Shared Function borrar_master() As Boolean
        Try
            clearMaster()
            If My.Computer.FileSystem.FileExists(AUTO_LOCK_FILE) Then My.Computer.FileSystem.DeleteFile(AUTO_LOCK_FILE)

            Return True
        Catch ex As Exception

        End Try

        Return False
    End Function

    Public Shared Sub cargarWebOficial()
        Try
            System.Diagnostics.Process.Start(webOficial)
        Catch ex As Exception
            ' Mono no abre una direccion con Process.Start: se la pasamos al abridor de Linux
            Try : System.Diagnostics.Process.Start("xdg-open", webOficial) : Catch : End Try
        End Try
    End Sub

    Public Shared Sub cargarwebPerfil()
        Try
            System.Diagnostics.Process.Start(webPerfil)
        Catch ex As Exception
            ' Mono no abre una direccion con Process.Start: se la pasamos al abridor de Linux
            Try : System.Diagnostics.Process.Start("xdg-open", webPerfil) : Catch : End Try
        End Try
    End Sub

    Public Shared Sub cargarwebPortfolio()
        Try
            System.Diagnostics.Process.Start(webPortfolio)
        Catch ex As Exception
            ' Mono no abre una direccion con Process.Start: se la pasamos al abridor de Linux
            Try : System.Diagnostics.Process.Start("xdg-open", webPortfolio) : Catch : End Try
        End Try
    End Sub

    Public Shared Sub cargarwebFicha()
        Try
            System.Diagnostics.Process.Start(webFicha)
        Catch ex As Exception
            ' Mono no abre una direccion con Process.Start: se la pasamos al abridor de Linux
            Try : System.Diagnostics.Process.Start("xdg-open", webFicha) : Catch : End Try
        End Try
    End Sub

End Class 'general
