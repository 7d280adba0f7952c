' The options panel, and the lock screen's background
Public Class OpcionesTests

    Public Sub New()
        Limpiar()
    End Sub

    <Fact>
    Public Sub SavedOptionsComeBackOnTheNextStart()
        Dim m As New main
        m.lnkCFG_logs.Checked = False
        m.lnkCFG_alarm.Checked = False
        ' Saved with logs and alarm off. The shared config is then set back on, so the new main
        ' can only get false from the file.
        m.guardar_configuracion_local()
        config.CFG_SAVELOGS = True
        config.CFG_ALARM = True

        Dim siguiente As New main
        siguiente.cargar_configuracion_local()
        Assert.False(siguiente.lnkCFG_logs.Checked)
        Assert.False(siguiente.lnkCFG_alarm.Checked)
        m.Dispose()
        siguiente.Dispose()
    End Sub

    <Fact>
    Public Sub DefaultCfgAndDefaultBackground()
        Dim m As New main
        ' The default link must undo both the unchecked alarm and the custom background, and
        ' report this in taviso.
        m.lnkCFG_alarm.Checked = False
        config.CFG_PATH_BACKGROUND = general.d_imagenes & "other.jpg"
        Pulsar(m.lnkCFG_default)
        Assert.True(m.lnkCFG_alarm.Checked)
        Assert.Equal(config.CFG_PATH_DEFAULT_BACKGROUND, config.CFG_PATH_BACKGROUND)
        Assert.Equal("Default configuration restored.", m.taviso.Text)

        config.CFG_PATH_BACKGROUND = general.d_imagenes & "other.jpg"
        ' The background link alone resets only the background path.
        Pulsar(m.lnkCFG_defaultBackground)
        Assert.Equal(config.CFG_PATH_DEFAULT_BACKGROUND, config.CFG_PATH_BACKGROUND)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub UsbProtectionStaysInTheFullVersion()
        Dim m As New main
        ' The full-version message appears modally while the check is handled, so its answer is
        ' set up first. The box ends up unchecked again.
        ResponderMsgBox(DialogResult.OK)
        m.lnkCFG_usb.Checked = True

        Assert.False(m.lnkCFG_usb.Checked)
        Assert.Contains("only available on the full version", Mensajes(0))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub UsbDeviceNameKeepsItsAccentsInTheOptionsFile()
        ' Ñ and Ú check that saving and loading keep non-ASCII characters in the device name.
        config.CFG_USB_NAME_DISP = "LLAVE_ÑANDÚ"
        config.guardar()
        config.CFG_USB_NAME_DISP = ""
        config.cargar()
        Assert.Equal("LLAVE_ÑANDÚ", config.CFG_USB_NAME_DISP)
    End Sub

    <Fact>
    Public Sub LockScreenShowsThePickedBackgroundAfterARestart()
        Dim fondo As String = general.d_imagenes & "MyBackground.jpg"
        ' A real 40 by 30 JPEG gives the locker an image to load, and its size is what the
        ' assertion compares.
        Using imagen As New Bitmap(40, 30), archivo As FileStream = File.Create(fondo)
            imagen.Save(archivo, Imaging.ImageFormat.Jpeg)
        End Using
        config.CFG_PATH_BACKGROUND = fondo
        config.guardar()
        ' Clearing the path before cargar shows that the value comes from the file.
        config.CFG_PATH_BACKGROUND = ""
        config.cargar()
        Assert.Equal(fondo, config.CFG_PATH_BACKGROUND)

        Dim l As New locker
        Assert.Equal(New Size(40, 30), l.pmain.BackgroundImage.Size)
        ' With a background loaded, the test expects the mensaje label to be hidden.
        Assert.False(l.mensaje.Visible)
        l.Dispose()
    End Sub

End Class
