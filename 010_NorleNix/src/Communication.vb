Namespace Communication
    Public Class ModbusCommon
        ''' <summary>Modbus function codes passed as FunNum to the parts' ReadWriteData.</summary>
        Public Enum ModbusType As Byte
            ModbusSlaver = 3
            WriteRegister = 6
        End Enum
    End Class
    Public Class ModbusRTU
    End Class
End Namespace
