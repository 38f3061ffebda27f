''' <summary>
''' Module-level name for Common.debugPrint, called as NorleNix.debugPrint by the parts.
''' </summary>
Public Module Mod_Debug
    Public Sub debugPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        Common.debugPrint(msg, exceptionFlag)
    End Sub
End Module
