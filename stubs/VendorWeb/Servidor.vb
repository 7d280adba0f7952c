' Stand-in for the vendor's web server (the real one cannot be had here). It listens on a
' loopback port and answers a GET with the file under its root folder at the request's path, or
' 404 when there is none. The program reaches it as its HTTP proxy (http_proxy), so the request
' line carries the whole address; only its path is used.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Class Servidor

    Private ReadOnly escucha As TcpListener
    Private ReadOnly raiz As String

    Public Sub New(ByVal puerto As Integer, ByVal raiz As String)
        escucha = New TcpListener(IPAddress.Loopback, puerto)
        Me.raiz = raiz
    End Sub

    Public Sub Iniciar()
        escucha.Start()
        Dim hilo As New Threading.Thread(AddressOf Atender)
        hilo.IsBackground = True
        hilo.Start()
    End Sub

    Public Sub Detener()
        escucha.Stop()
    End Sub

    Private Sub Atender()
        Try
            Do
                Using cliente As TcpClient = escucha.AcceptTcpClient()
                    Responder(cliente.GetStream())
                End Using
            Loop
        Catch ex As SocketException
            ' Detener cierra la escucha
        End Try
    End Sub

    Private Sub Responder(ByVal flujo As NetworkStream)
        Dim lector As New StreamReader(flujo, Encoding.ASCII)
        Dim linea As String = lector.ReadLine() ' GET http://host/ruta HTTP/1.1
        If linea Is Nothing Then Return ' cerrada sin pedir nada
        Dim partes() As String = linea.Split(" "c)
        Do While lector.ReadLine() <> ""
        Loop

        Dim ruta As String = partes(1)
        If ruta.Contains("://") Then ruta = New Uri(ruta).AbsolutePath
        Dim archivo As String = Path.Combine(raiz, Uri.UnescapeDataString(ruta).TrimStart("/"c))

        Dim estado As String = "404 Not Found"
        Dim cuerpo() As Byte = Encoding.ASCII.GetBytes("Not found")
        If partes(0) = "GET" AndAlso File.Exists(archivo) Then
            estado = "200 OK"
            cuerpo = File.ReadAllBytes(archivo)
        End If

        Dim cabecera() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & estado & vbCrLf & "Content-Length: " & cuerpo.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        flujo.Write(cabecera, 0, cabecera.Length)
        flujo.Write(cuerpo, 0, cuerpo.Length)
    End Sub

End Class

' VendorWeb.exe PUERTO RAIZ: serves RAIZ on 127.0.0.1:PUERTO until it is stopped
Module Programa

    Sub Main(ByVal args() As String)
        Dim servidor As New Servidor(CInt(args(0)), args(1))
        servidor.Iniciar()
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
