Public Class config

    Public Shared CFG_SAVELOGS As Boolean = True
    Public Shared CFG_LOCKMOUSE As Boolean = True
    Public Shared CFG_ALARM As Boolean = True
    Public Shared CFG_USB As Boolean = False

    Public Shared CFG_USB_NAME_DISP As String = ""

    Public Shared ReadOnly CFG_PATH_DEFAULT_BACKGROUND As String = general.d_imagenes & "securelock_default.jpg"
    Public Shared CFG_PATH_ALARM As String = general.d_sound & "alarma.wav"
    Public Shared CFG_PATH_BACKGROUND As String = ""


    Public Shared Sub guardar()
        Try
            Dim archivo As String = general.CONFIG_FILE
            Dim fichero As New System.IO.StreamWriter(archivo, False, System.Text.Encoding.Default)

            fichero.WriteLine("-----------------------------------")
            fichero.WriteLine("Galvaria SecureLock")
            fichero.WriteLine("-----------------------------------")
            fichero.WriteLine("SAVELOGS=" & CFG_SAVELOGS.ToString)
            fichero.WriteLine("LOCKMOUSE=" & CFG_LOCKMOUSE.ToString)
            fichero.WriteLine("ALARM=" & CFG_ALARM.ToString)
            fichero.WriteLine("-----------------------------------")
            fichero.WriteLine("USBLOCK=" & DES.CicloEncriptar(CFG_USB_NAME_DISP, "", 1))
            fichero.WriteLine("-----------------------------------")

            fichero.WriteLine("-----------------------------------")
            fichero.WriteLine("PATH.BACKGROUND=" & CFG_PATH_BACKGROUND)
            fichero.WriteLine("")
            fichero.WriteLine("-----------------------------------")
            fichero.WriteLine("-----------------------------------")
            fichero.Close()
        Catch ex As Exception

        End Try
    End Sub

    Public Shared Sub cargar()
        Try
            Dim archivo As String = general.CONFIG_FILE
            Using lector As System.IO.StreamReader = New System.IO.StreamReader(archivo, System.Text.Encoding.Default, True)

                Do While Not (lector.EndOfStream)
                    Dim linea As String = lector.ReadLine
                    Dim campos() As String = linea.ToUpper.Split("=")
                    If campos.Length = 2 Then
                        Dim nombre As String = campos(0)
                        Dim valor As String = campos(1)

                        If nombre = "SAVELOGS" Then
                            If valor = "TRUE" Then
                                CFG_SAVELOGS = True
                            Else
                                CFG_SAVELOGS = False
                            End If
                        ElseIf nombre = "LOCKMOUSE" Then
                            If valor = "TRUE" Then
                                CFG_LOCKMOUSE = True
                            Else
                                CFG_LOCKMOUSE = False
                            End If
                        ElseIf nombre = "ALARM" Then
                            If valor = "TRUE" Then
                                CFG_ALARM = True
                            Else
                                CFG_ALARM = False
                            End If
                        ElseIf nombre = "USBLOCK" Then
                            valor = DES.CicloDesencriptar(valor, "", 1)
                            If valor = "" Then
                                CFG_USB = False
                            Else
                                CFG_USB = True
                                CFG_USB_NAME_DISP = valor
                            End If
                        ElseIf nombre = "PATH.BACKGROUND" Then
                            valor = linea.Split("=")(1) 'la ruta conserva sus mayusculas
                            If My.Computer.FileSystem.FileExists(valor) Then
                                CFG_PATH_BACKGROUND = valor
                            Else
                                CFG_PATH_BACKGROUND = CFG_PATH_DEFAULT_BACKGROUND
                            End If
                        End If


                    End If
                Loop

            End Using
        Catch ex As Exception

        End Try
    End Sub


End Class 'config
