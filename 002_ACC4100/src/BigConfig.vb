' Holds a block of consecutive device parameters that starts at one base address, and moves them
' between the device and memory. The constructor builds one Config per slot and seeds all three of
' its values from the initial array. ReadConfig and ReadModValue ask ReadWriteData for a count of
' registers, which RealTimeData(66) trims for some blocks, and copy InData into the entries.
' WriteConfig then sends back each entry whose IndataValue differs from ModValue. InitValue resets
' the pending values to their defaults so that a later WriteConfig pushes them.
Imports NorleNix
Imports NorleNix.Common

Public Class BigConfig
    Public Property Addr As UInt32
    Public Property Name As String

    ''' <summary>
    ''' Backing field for IfRWValue; no other member of this class reads it.
    ''' </summary>
    Private _ReadValue As Boolean
    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
    End Property

    Public Property ConfigList As New List(Of Config)
    ''' <summary>
    ''' InitValue must hold at least ConfigNum elements. Entry i gets address Addr + i, so base 100
    ''' with ConfigNum 3 gives addresses 100, 101 and 102. The sum must fit the UInt16 Address.
    ''' </summary>
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Short, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim tmpConfig As New Config
            tmpConfig.InitValue = InitValue(i)
            tmpConfig.IndataValue = InitValue(i)
            tmpConfig.ModValue = InitValue(i)
            tmpConfig.Address = (Addr + i)
            ConfigList.Add(tmpConfig)
        Next
    End Sub

    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If
        ' Defaults to the whole list. The checks below shorten the read for four blocks when
        ' RealTimeData(66) is under a threshold. For example, a timer block with that value at 70
        ' reads 16 entries, because 70 is not under 66 but is under 75.
        Dim ConfigNum As Integer = ConfigList.Count
        If Addr = Mod_Enum_ACC4100.Addr_Config_Sensor And RealTimeData(66) < 28 Then
            ConfigNum = 388
        End If
        If Addr = Mod_Enum_ACC4100.Addr_Config_Timer And RealTimeData(66) < 66 Then
            ConfigNum = 15
        ElseIf Addr = Mod_Enum_ACC4100.Addr_Config_Timer And RealTimeData(66) < 75 Then
            ConfigNum = 16
        End If
        If Addr = Mod_Enum_ACC4100.Addr_Config_Engine And RealTimeData(66) < 66 Then
            ConfigNum = 57
        ElseIf Addr = Mod_Enum_ACC4100.Addr_Config_Engine And RealTimeData(66) < 75 Then
            ConfigNum = 58
        End If
        If Addr = Mod_Enum_ACC4100.Addr_Config_Compressor And RealTimeData(66) < 67 Then
            ConfigNum = 6
        ElseIf Addr = Mod_Enum_ACC4100.Addr_Config_Compressor And RealTimeData(66) < 70 Then
            ConfigNum = 9
        End If
        ' On success InData holds ConfigNum values in order, and both IndataValue and ModValue
        ' take each one, so a freshly read block has no pending changes. Entries past ConfigNum
        ' keep their earlier values.
        If Common_ACC4100.ReadWriteData(ModAddr, 3, Addr, ConfigNum, 0) Then
            Dim i As Integer
            For i = 0 To ConfigNum - 1
                ConfigList(i).IndataValue = InData(i)
                ConfigList(i).ModValue = InData(i)
                ' Logs address, default and read value, and appends a marker when the read value
                ' differs from the default.
                debugPrint((ConfigList(i).Address) & vbTab & (ConfigList(i).InitValue) & vbTab & (ConfigList(i).IndataValue) & IIf(ConfigList(i).InitValue.Equals(ConfigList(i).IndataValue), "", vbTab & "我们不一样"), False)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Uses the same count rules as ReadConfig but refreshes only ModValue. Pending edits in
    ''' IndataValue survive, and the log marks entries where the device value and the pending value
    ''' disagree.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If
        Dim cencha As String = ""
        Dim ConfigNum As Integer = ConfigList.Count
        If Addr = Mod_Enum_ACC4100.Addr_Config_Sensor And RealTimeData(66) < 28 Then
            ConfigNum = 388
        End If
        If Addr = Mod_Enum_ACC4100.Addr_Config_Timer And RealTimeData(66) < 66 Then
            ConfigNum = 15
        ElseIf Addr = Mod_Enum_ACC4100.Addr_Config_Timer And RealTimeData(66) < 75 Then
            ConfigNum = 16
        End If
        If Addr = Mod_Enum_ACC4100.Addr_Config_Engine And RealTimeData(66) < 66 Then
            ConfigNum = 57
        ElseIf Addr = Mod_Enum_ACC4100.Addr_Config_Engine And RealTimeData(66) < 75 Then
            ConfigNum = 58
        End If
        If Addr = Mod_Enum_ACC4100.Addr_Config_Compressor And RealTimeData(66) < 67 Then
            ConfigNum = 6
        ElseIf Addr = Mod_Enum_ACC4100.Addr_Config_Compressor And RealTimeData(66) < 70 Then
            ConfigNum = 9
        End If
        If Common_ACC4100.ReadWriteData(ModAddr, 3, Addr, ConfigNum, 0) Then
            Dim i As Integer
            For i = 0 To ConfigNum - 1
                ConfigList(i).ModValue = InData(i)
                cencha = IIf(ConfigList(i).ModValue.Equals(ConfigList(i).IndataValue), "", vbTab & "我们不一样")
                debugPrint((ConfigList(i).Address) & vbTab & (ConfigList(i).IndataValue) & vbTab & (ConfigList(i).ModValue) & cencha, False)

            Next
            Return True
        Else
            Return False
        End If
    End Function

    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        ' Progress share per entry. With AvgBar 20 and 40 entries each index adds 0.5, so j = 10
        ' sets the bar to BarValue + 5.
        Dim AvgBarValue As Double = AvgBar / ConfigList.Count
        For j As Short = 0 To ConfigList.Count - 1
            ' Only entries whose pending IndataValue differs from the last read ModValue are
            ' written.
            If ConfigList(j).IndataValue <> ConfigList(j).ModValue Then
                ' The rules below skip index 3 of the module block unless IFWriteContrPassword is
                ' set, and sensor indices 390 to 392. When RealTimeData(66) is under 28 they skip
                ' sensor addresses 388 to 399 past the base. Depending on RealTimeData(66), they
                ' also skip the tail entries of the timer, engine and compressor blocks.
                If Me Is BigConfig_Module Then
                    If j = 3 And IFWriteContrPassword = False Then
                        GoTo NextStep
                    End If
                End If
                If Me Is BigConfig_Sensor Then
                    If j >= 390 And j <= 392 Then
                        GoTo NextStep
                    End If
                End If
                If ConfigList(j).Address >= (Mod_Enum_ACC4100.Addr_Config_Sensor + 388) And ConfigList(j).Address < (Mod_Enum_ACC4100.Addr_Config_Sensor + 400) And RealTimeData(66) < 28 Then
                    GoTo NextStep
                End If
                If Me Is BigConfig_Timer Then
                    If RealTimeData(66) < 66 And j >= 15 Then
                        GoTo NextStep
                    End If
                End If
                If Me Is BigConfig_Engine Then
                    If RealTimeData(66) < 66 And j >= 57 Then
                        GoTo NextStep
                    End If
                End If
                If Me Is BigConfig_Compressor And j >= 6 And RealTimeData(66) < 67 Then
                    GoTo NextStep
                End If
                If Me Is BigConfig_Compressor And j >= 9 And RealTimeData(66) < 70 Then
                    GoTo NextStep
                End If
                If Me Is BigConfig_Timer And j >= 16 And RealTimeData(66) < 75 Then
                    GoTo NextStep
                End If
                If Me Is BigConfig_Timer And j >= 16 And RealTimeData(66) < 75 Then
                    GoTo NextStep
                End If

                debugPrint("写入参数地址" & ConfigList(j).Address & vbTab & "新值是" & ConfigList(j).IndataValue & vbTab & "旧值是" & ConfigList(j).ModValue, False)
                If CancelFlag = False Then
                    ' Writes a single value with code 6 to the entry's address; on failure the
                    ' user chooses between retry and cancel.
                    If Common_ACC4100.ReadWriteData(0, 6, ConfigList(j).Address, ConfigList(j).IndataValue, 0) = False Then
                        Dim MsgResult As Boolean = MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry
                        If MsgResult Then
                            ' Stepping back by one makes Next return to the same index, so the
                            ' write is retried.
                            j -= 1
                        Else
                            Return False
                        End If
                    End If
                ElseIf CancelFlag Then
                    CancelFlag = False
                    Return False
                End If
            End If
            ' Also runs for unchanged entries, so a cancel stops the loop between writes, clears
            ' the flag and reports failure.
            If CancelFlag = True Then
                CancelFlag = False
                Return False
            End If
            ProgressBar.Value = BarValue + CInt(j * AvgBarValue)
' Skipped entries jump here, which bypasses both the cancel check and the progress update.
NextStep:
        Next
        Return True
    End Function
    ''' <summary>
    ''' Resets only IndataValue, so the next WriteConfig sends the default for every entry whose
    ''' last read value differs from it.
    ''' </summary>
    Public Sub InitValue()
        For Each config As Config In ConfigList
            config.IndataValue = config.InitValue
        Next
    End Sub

End Class

' * 类名称：Config
' * 描述    ：参数结构体，内涵数据项目名称，数据项目地址，数据初值，参数读取值，参数存储值
Public Class Config
    ''' <summary>
    ''' BigConfig never sets Name. Address is the base plus the index, InitValue is the default,
    ''' ModValue is the last value read, and IndataValue is the value WriteConfig would send.
    ''' </summary>
    Public Property Name As String
    Public Property Address As UInt16
    Public Property InitValue As UInt16
    Public Property ModValue As UInt16
    Public Property IndataValue As UInt16
End Class
