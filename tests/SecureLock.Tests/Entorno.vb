' Helpers for the tests: a clean program folder, answers for the modal windows that a test opens,
' and a URL opener first on PATH that writes down each address handed to it.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Entorno

    Public ReadOnly Carpeta As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly Licencia As String = Path.Combine(Carpeta, "License.ini")
    Public ReadOnly Abiertas As String = Path.Combine(Carpeta, "abiertas.txt")
    Public ReadOnly Mensajes As New List(Of String)

    Sub New()
        Dim bin As String = Path.Combine(Carpeta, "abridor")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & Abiertas & "'" & vbLf)
        Process.Start(New ProcessStartInfo("chmod", "+x " & Path.Combine(bin, "xdg-open")) With {.UseShellExecute = False}).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ' Deletes what the program saved and puts its options back as they start, after the agreement
    ' was accepted. The mouse lock stays off: it calls user32.dll, which this platform lacks.
    Public Sub Limpiar()
        Do While SalidaPendiente()
        Loop
        For Each d As String In {"Options", "Reports", "Images"}
            If Directory.Exists(Path.Combine(Carpeta, d)) Then Directory.Delete(Path.Combine(Carpeta, d), True)
        Next
        File.Delete(Abiertas)
        File.WriteAllText(Licencia, "accepted")
        general.crearDirs()
        general.clearMaster()
        config.CFG_SAVELOGS = True
        config.CFG_LOCKMOUSE = False
        config.CFG_ALARM = True
        config.CFG_USB = False
        config.CFG_USB_NAME_DISP = ""
        config.CFG_PATH_BACKGROUND = ""
        config.CFG_PATH_ALARM = general.d_sound & "alarma.wav"
        Mensajes.Clear()
    End Sub

    ' A quit that the program's Application.Exit leaves behind ends the next modal loop at once: a
    ' throwaway dialog takes it, or stays open and is closed here. True when it took one.
    Public Function SalidaPendiente() As Boolean
        Dim cerrada As Boolean = False
        Using f As New Form
            Dim reloj As IDisposable = Responder(Function(x) x Is f, Sub(x)
                                                                    cerrada = True
                                                                    x.Close()
                                                                End Sub)
            f.ShowDialog()
            reloj.Dispose()
        End Using
        Return Not cerrada
    End Function

    ' ShowDialog and MsgBox return only once their window closes: every 50 ms a pool timer asks the
    ' test's thread (through BeginInvoke, which every message loop runs) for an open window that fits,
    ' and acts on it. WinForms timers would not do: Mono holds their ticks back in some modal loops.
    Public Function Responder(ByVal encaja As Func(Of Form, Boolean), ByVal accion As Action(Of Form)) As IDisposable
        Dim ancla As New Control
        ancla.CreateControl()
        Dim hecho As Boolean = False
        Dim reloj As Threading.Timer = Nothing
        reloj = New Threading.Timer(Sub()
                                        If hecho Then Return
                                        ancla.BeginInvoke(New MethodInvoker(
                                            Sub()
                                                If hecho Then Return
                                                Dim f As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso encaja(x))
                                                If f IsNot Nothing Then
                                                    hecho = True
                                                    reloj.Dispose()
                                                    accion(f)
                                                End If
                                            End Sub))
                                    End Sub, Nothing, 50, 50)
        Return reloj
    End Function

    Public Sub Responder(Of T As Form)(ByVal accion As Action(Of T))
        Responder(Function(f) TypeOf f Is T, Sub(f) accion(DirectCast(f, T)))
    End Sub

    ' Answers the next MsgBox and keeps its text in Mensajes
    Public Sub ResponderMsgBox(ByVal respuesta As DialogResult)
        Responder(Function(f) f.GetType().Name = "MessageBoxForm",
                  Sub(f)
                      Mensajes.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                      f.DialogResult = respuesta
                  End Sub)
    End Sub

    ' A click on a link label, as LinkClicked gets it
    Public Sub Pulsar(ByVal enlace As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(enlace, {New LinkLabelLinkClickedEventArgs(enlace.Links(0))})
    End Sub

    ' The addresses the opener got, sorted; it runs on its own, so this waits up to two seconds for cuantas
    Public Function Direcciones(ByVal cuantas As Integer) As String()
        Dim limite As Date = Now.AddSeconds(2)
        Do Until (File.Exists(Abiertas) AndAlso File.ReadAllLines(Abiertas).Length >= cuantas) OrElse Now > limite
            Threading.Thread.Sleep(50)
        Loop
        Return If(File.Exists(Abiertas), File.ReadAllLines(Abiertas).OrderBy(Function(d) d).ToArray(), {})
    End Function

    ' The report that the lock screen writes today, decrypted
    Public Function ReporteDeHoy() As String
        Dim hoy As String = general.d_capturas & Now.Month & "." & Now.Day & "." & Now.Year & "\" & general.REGISTRO_FILE_NAME
        If Not File.Exists(hoy) Then Return ""
        Return AES.CicloDesencriptar(File.ReadAllText(hoy), "", 1)
    End Function

End Module
