Imports HidSharp

''' <summary>
''' The controller's USB HID link, handed on to HidSharp. Each part reaches it under its own
''' name (USB_HID_ACC1700, ...) through an alias Import item. A report carries one Modbus frame
''' after the report id byte.
''' </summary>
Public Module USB_HID
    Private Device As HidDevice
    Private Stream As HidStream

    ''' <summary>Opens the first HID device with the VID/PID of the settings.</summary>
    Public Function Open() As Boolean
        Close()
        Try
            Device = DeviceList.Local.GetHidDeviceOrNull(My.Settings.UsbVid, My.Settings.UsbPid)
            If Device Is Nothing Then Return False
            Stream = Device.Open()
            Stream.ReadTimeout = 20
            Return True
        Catch ex As Exception
            Common.debugPrint("USB open: " & ex.Message, True)
            Stream = Nothing
            Return False
        End Try
    End Function

    Public Sub Close()
        If Stream IsNot Nothing Then Stream.Close()
        Stream = Nothing
    End Sub

    Public Function WriteReport(ByVal buf() As Byte) As Boolean
        If Stream Is Nothing Then Return False
        Try
            Dim report(Math.Max(Device.GetMaxOutputReportLength(), buf.Length + 1) - 1) As Byte
            Array.Copy(buf, 0, report, 1, buf.Length)
            Stream.Write(report)
            Return True
        Catch ex As Exception
            Common.debugPrint("USB write: " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>Fills the caller-sized buffer with one reply; False while none has come.</summary>
    Public Function ReadReport(ByRef buf() As Byte) As Boolean
        If Stream Is Nothing Then Return False
        Try
            Dim report() As Byte = Stream.Read()
            Array.Copy(report, 1, buf, 0, Math.Min(buf.Length, report.Length - 1))
            Return True
        Catch ex As TimeoutException
            Return False
        Catch ex As Exception
            Common.debugPrint("USB read: " & ex.Message, True)
            Return False
        End Try
    End Function
End Module
