Imports System.IO

''' <summary>
''' Returns True only when USB checking is enabled in config and a ready removable drive's volume
''' label matches config.CFG_USB_NAME_DISP, ignoring case; otherwise, or on any enumeration error,
''' it returns False.
''' </summary>
Public Class usbcheck

    Public Shared Function checkUsb() As Boolean
        If config.CFG_USB_NAME_DISP = "" Or config.CFG_USB = False Then Return False
        Dim usbList As New ArrayList
        Try
            For Each di As DriveInfo In My.Computer.FileSystem.Drives
                ' IsReady is tested first because reading VolumeLabel of a drive that isn't ready
                ' throws.
                If di.DriveType = DriveType.Removable AndAlso di.IsReady Then
                    usbList.Add(di.VolumeLabel.ToUpper)
                End If
            Next

            If usbList.Contains(config.CFG_USB_NAME_DISP.ToUpper) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

        End Try
        ' Reached when drive enumeration throws.
        Return False
    End Function
End Class
