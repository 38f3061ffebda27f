' Mirrors a block of consecutive Modbus holding registers as a list of Config entries, each with a
' default, a pending and a last-read value. Reads fill the entries from the shared InData buffer
' after ReadWriteData. Writes send, one register at a time, each pending value that differs from
' the last-read one, while moving the shared ProgressBar and checking CancelFlag. How many
' registers a read or write covers depends on which block this is and on RealTimeData(66), so that
' value must be current before either call.
Imports NorleNix.Common

''' <summary>
''' 定义寄存器组,寄存器组含有触屏上一画面或几个画面上的设置项(Config),
''' 可以从ModBus读取若干参数或写入若干参数。在读写过程中，均有界面刷新。
''' </summary>
''' <remarks></remarks>
Public Class BigConfig
    ''' <summary>
    ''' 初始地址
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>本类定义了一组连续的寄存器地址</remarks>
    Public Property Addr As UInt32
    ''' <summary>
    ''' 名称
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Name As String
    ''' <summary>
    ''' 设置是否从File/ModBus读值
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IfRWValue As Boolean '设置是否从SQL/File/ModBus读值
    ''' <summary>
    ''' 保存初值，读值，设置值
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ConfigList As New List(Of Config)
    ''' <summary>
    ''' 根据参数生成属性
    ''' </summary>
    ''' <param name="InitValue">参数初值</param>
    ''' <param name="BigConfigAddr">寄存器组地址</param>
    ''' <param name="ConfigNum">寄存器数量</param>
    ''' <param name="_Name">此字符串用于界面显示</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Int16, ByVal _Name As String)
        ' Entry i gets address Addr + i and three equal values, so a WriteConfig right after
        ' construction sends nothing; InitValue must hold at least ConfigNum elements.
        Addr = BigConfigAddr
        Name = _Name
        For i = 0 To ConfigNum - 1
            Dim conf As New Config
            conf.InitValue = InitValue(i)
            conf.IndataValue = InitValue(i)
            conf.ModValue = InitValue(i)
            conf.Address = Addr + i
            ConfigList.Add(conf)
        Next
    End Sub
    ''' <summary>
    ''' 读配置参数
    ''' </summary>
    ''' <returns>读取成功与否</returns>
    ''' <remarks>根据地址读写</remarks>
    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then Return False
        Dim Num As Integer = ConfigList.Count
        Dim ReadSuccess As Boolean '读值判断成功条件
        ' Some blocks read fewer registers when RealTimeData(66) is below a threshold; for the
        ' engine block, 65 fails < 61 but passes < 75, giving Num = 58, while 80 keeps the full
        ' list count. ReadModValue and WriteConfig repeat these thresholds, so all three must stay
        ' in step.
        If Me.Addr = Addr_Config_Sensor And RealTimeData(66) < 28 Then Num = 389
        If Me.Addr = Addr_Config_Engine And RealTimeData(66) < 61 Then Num = 57 Else If Me.Addr = Addr_Config_Engine And RealTimeData(66) < 75 Then Num = 58
        If Me.Addr = Addr_Config_Timer And RealTimeData(66) < 61 Then Num = 15 Else If Me.Addr = Addr_Config_Timer And RealTimeData(66) < 75 Then Num = 16
        If Me.Addr = Addr_Config_Compressor And RealTimeData(66) < 67 Then Num = 6 Else If Me.Addr = Addr_Config_Compressor And RealTimeData(66) < 70 Then Num = 9

        ' Function code 3 reads Num holding registers starting at Me.Addr, and the loop then takes
        ' the values from the shared InData buffer.
        ReadSuccess = ReadWriteData(ModAddr, 3, Me.Addr, Num, 0)
        If ReadSuccess Then
            For i = 0 To Num - 1
                ' Both values are set, so after a full read nothing is pending for WriteConfig;
                ' the log flags registers whose device value differs from the default.
                ConfigList(i).IndataValue = InData(i)
                ConfigList(i).ModValue = InData(i)
                debugPrint(ConfigList(i).Address & vbTab & ConfigList(i).InitValue & vbTab & ConfigList(i).IndataValue & IIf(ConfigList(i).InitValue.Equals(ConfigList(i).IndataValue), "", vbTab & "我们不一样"), False)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' 读设置的配置参数值
    ''' </summary>
    ''' <returns>读取成功与否</returns>
    ''' <remarks></remarks>
    Public Function ReadModValue() As Boolean
        Dim img As String = ""
        If ConfigList Is Nothing Then Return False
        Dim Num As Integer = ConfigList.Count
        Dim ReadSuccess As Boolean '读值判断成功条件
        If Me.Addr = Addr_Config_Sensor And RealTimeData(66) < 28 Then Num = 389
        If Me.Addr = Addr_Config_Engine And RealTimeData(66) < 61 Then Num = 57 Else If Me.Addr = Addr_Config_Engine And RealTimeData(66) < 75 Then Num = 58
        If Me.Addr = Addr_Config_Timer And RealTimeData(66) < 61 Then Num = 15 Else If Me.Addr = Addr_Config_Timer And RealTimeData(66) < 75 Then Num = 16
        If Me.Addr = Addr_Config_Compressor And RealTimeData(66) < 67 Then Num = 6 Else If Me.Addr = Addr_Config_Compressor And RealTimeData(66) < 70 Then Num = 9
        ReadSuccess = ReadWriteData(ModAddr, 3, Me.Addr, Num, 0)

        If ReadSuccess Then
            For i = 0 To Num - 1
                ' Only ModValue is refreshed, so pending values in IndataValue survive and are
                ' compared with the fresh device values.
                ConfigList(i).ModValue = InData(i)
                img = IIf(ConfigList(i).ModValue.Equals(ConfigList(i).IndataValue), "", vbTab & "我们不一样")
                debugPrint(ConfigList(i).Address & vbTab & ConfigList(i).IndataValue & vbTab & ConfigList(i).ModValue & img, False)
            Next
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' 写设置的配置参数LIST
    ''' </summary>
    ''' <param name="BarValue">指定进度条的起点</param>
    ''' <param name="AvgBar">指定进度条的长度</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        ' Each entry moves the bar by AvgBar / Count; with AvgBar 50 over 100 entries that is 0.5,
        ' so at i = 9 the bar shows BarValue + CInt(4.5) = BarValue + 4, because CInt rounds
        ' halves to even.
        Dim AvgValue As Double = CDbl(AvgBar) / CDbl(ConfigList.Count) '平均值
        Dim i As Short, AddrCount As Short = ConfigList.Count - 1
        For i = 0 To AddrCount
            'PASSWORD特别说明
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                ' Index 3 of the module block is sent only when IFWriteContrPassword is set, and
                ' sensor indices 390 to 392 are never sent.
                If Me Is BigConfig_Module Then '特别:modbus中第3个寄存器是密码
                    If i = 3 And Not IFWriteContrPassword Then Continue For
                End If
                If Me Is BigConfig_Sensor Then
                    If i >= 390 And i <= 392 Then Continue For
                End If
                ' These skips match the reduced read counts, so registers left unread for the
                ' current RealTimeData(66) are not written either.
                If Me Is BigConfig_Sensor And i >= 389 And RealTimeData(66) < 28 Then Continue For
                If (Me Is BigConfig_Engine And i >= 57 Or Me Is BigConfig_Timer And i >= 15) And RealTimeData(66) < 61 Then Continue For
                If Me Is BigConfig_Timer And i >= 16 And RealTimeData(66) < 75 Then Continue For
                If Me Is BigConfig_Engine And i >= 58 And RealTimeData(66) < 75 Then Continue For
                If Me Is BigConfig_Compressor And i >= 6 And RealTimeData(66) < 67 Then Continue For
                If Me Is BigConfig_Compressor And i >= 9 And RealTimeData(66) < 70 Then Continue For
                debugPrint("写入参数地址" & ConfigList(i).Address & vbTab & "新值是" & ConfigList(i).IndataValue & vbTab & "旧值是" & ConfigList(i).ModValue, False)
                '       查看有没有取消的消息
                If Not CancelFlag Then
                    ' Function code 6 writes one register. On Retry, i is decremented so that Next
                    ' returns to the same entry. On Cancel, the method returns False, and
                    ' registers written earlier keep their new values.
                    If Not ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue, 0) Then
                        If MsgBox(Info(ParaSet_ACC4100B.info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                            i -= 1
                        Else
                            Return False
                        End If
                    End If
                Else
                    If CancelFlag Then
                        CancelFlag = False
                        Return False
                    End If
                End If

            End If

            ' Cancellation is checked after every entry, unchanged ones included, and the flag is
            ' cleared so the next write starts uncancelled.
            If CancelFlag Then
                CancelFlag = False
                Return False
            End If
            ProgressBar.Value = BarValue + CInt(i * AvgValue)
        Next i
        Return True
    End Function

    ''' <summary>
    ''' 设置初值
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitValue()
        ' ModValue is untouched, so the next WriteConfig sends every register whose device value
        ' differs from its default.
        For Each conf In ConfigList
            conf.IndataValue = conf.InitValue
        Next
    End Sub
End Class
''' <summary>
''' One register: Address, default InitValue, IndataValue that WriteConfig sends as the new value,
''' and ModValue last read back as the old value.
''' </summary>
Public Class Config
    Public Property Name As String
    Public Property Address As UInt16
    Public Property InitValue As UInt16
    Public Property ModValue As UInt16
    Public Property IndataValue As UInt16
End Class
