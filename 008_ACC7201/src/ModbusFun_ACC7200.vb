''' <summary>Modbus function codes the config blocks send.</summary>
Public Enum ModbusFun_ACC7200
    ReadRegisters = 3
    WirteOneRegister = 6
End Enum
