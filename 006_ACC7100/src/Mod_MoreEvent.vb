' Reads a device's event log over Modbus and turns it into display strings. ReadMoreEventlog_Big
' reads a record count and an index word at register 30000, then the 4-word header of each record,
' decoding event text, date and time and keeping the header address. ReadMoreEventlog_Small takes
' one such address and reads the 60 parameter samples stored after that header. Both fill
' module-level arrays from the InData buffer that ReadWriteData leaves behind. ClearMoreEvent
' writes the count and index registers and then raises Clear_MoreEvent.
Imports NorleNix.Communication.ModbusRTU
Imports NorleNix.Communication.ModbusCommon
Imports NorleNix
Imports NorleNix.Common

Imports ACC7100.Define_ACC7100
Imports ACC7100.Common_ACC7100
Imports ACC7100.ParaSet_ACC7100

Module Mod_MoreEvent
    Public selectID As Integer

    ''' <summary>
    ''' Word positions inside a record's 4-register header; 总数 is the header length.
    ''' </summary>
    Enum enum_MoreEventRecord_Big
        事件 = 0
        年月 = 1
        日时 = 2
        分秒 = 3
        总数 = 4
    End Enum

    ''' <summary>
    ''' Word offsets inside one 11-register sample; 总数 = 11 is the stride from one sample to the
    ''' next, and the three reserved words are read but not decoded.
    ''' </summary>
    Enum enum_MoreEventRecord_Small
        转速 = 0
        水温 = 1
        排压 = 2
        排温 = 3
        油压 = 4
        燃油位 = 5
        电池 = 6
        加载 = 7
        保留1 = 8
        保留2 = 9
        保留3 = 10
        总数 = 11
    End Enum

    Public Structure _MoreEventRecord_Big
        Public EventType As String
        Public EventDate As String
        Public EventTime As String
        ''' <summary>
        ''' Register address of the record header; ReadMoreEventlog_Small starts reading 4 registers
        ''' past it.
        ''' </summary>
        Public MoreEvent_SmallAddr As UInt32
    End Structure

    Public Structure _MoreEventRecord_Small
        Public 转速 As String
        Public 水温 As String
        Public 排压 As String
        Public 排温 As String
        Public 油压 As String
        Public 燃油位 As String
        Public 电池 As String
        Public 加载 As String
    End Structure

    Public MoreEventRecord_SmallAddr As UInt32
    Public Const MoreEventAddr As UInt32 = 30000
    ''' <summary>
    ''' Filled by ReadMoreEventlog_Big and then reordered in place, so an index into it does not
    ''' match the device's record slot.
    ''' </summary>
    Public MoreEventRecord_Big() As _MoreEventRecord_Big
    Public MoreEventRecord_Small() As _MoreEventRecord_Small

    ''' <summary>
    ''' Picked by the low byte of header word 0 when the high byte is 0; each language array has
    ''' nine entries in the same order.
    ''' </summary>
    Public MoreEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程开机", "调度开机", "保留", "远程停机", "保留", "保留"}
    Public MoreEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程開機", "調度開機", "保留", "遠程停機", "保留", "保留"}
    Public MoreEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start", "Scheduled Run", "Reserved", "Remote Stop", "Reserved", "Reserved"}

    Public Display_Item_C() As String = {"转速", "水温", "排气压力", "排气温度", "油压", "燃油位", "电池电压", "加载"}
    Public Display_Item_TW() As String = {"轉速", "水溫", "排氣壓力", "排氣溫度", "油壓", "燃油位", "電池電壓", "加載"}
    Public Display_Item_E() As String = {"Speed", "Temp.", "Discharge Pressure", "Discharge Temp", "Oil Press", "Fuel Level", "Battery", "Load"}

    Public Event ReadMoreOverEvent_Big()
    Public Event Clear_MoreEvent()
    Public Function ReadMoreEventlog_Big() As Boolean
        Const MoreEventBigNum As Integer = 4
        Const MoreEventSmallAddrNum As Integer = 11
        ' Each record spans 4 header registers plus 60 samples of 11 registers, so size = 4 + 660
        ' = 664.
        Dim size As Integer = MoreEventBigNum + MoreEventSmallAddrNum * 60
        Dim addr As UInt16
        Dim nLenth As Int16
        Dim selectID As Int16

        InitUserCustomStringInArray()

        Try
            ProgressBar.Value = 20
            ' Two registers: word 0 is the record count and word 1 is the index that drives the
            ' reordering below.
            If Not ReadWriteData(ModAddr, ModbusType.ModbusSlaver, MoreEventAddr, 2, 0, -1, 100) Then
                ReadMoreEventlog_Big = False
                Exit Function
            End If

            ProgressBar.Value = 40
            nLenth = InData(0)
            selectID = InData(1)

            If nLenth = 0 Then
                ' An empty log still counts as success, and the Finally block still raises
                ' ReadMoreOverEvent_Big.
                ReDim MoreEventRecord_Big(-1)
                ReadMoreEventlog_Big = True
                Exit Function
            End If

            ReDim MoreEventRecord_Big(nLenth - 1)
            Dim j As Int16
            For j = 0 To CShort(nLenth - 1)
                ' Record j's header sits at 30002 + 664*j, so j = 1 reads from 30666; from j = 54
                ' the sum passes 65535, CUShort throws and the Catch returns False.
                If Not ReadWriteData(ModAddr, ModbusType.ModbusSlaver, CUShort(MoreEventAddr + 2 + size * j), 4, 0, -1, 100) Then
                    ReadMoreEventlog_Big = False
                    Exit Function
                End If
                ' Progress runs from 40 to 90 over the records; with 4 records and j = 1 it is 40
                ' + 100\4 = 65.
                ProgressBar.Value = 40 + 50 * (j + 1) \ nLenth
                Dim temp16 As UInt16, H16 As UInt16, L16 As UInt16
                temp16 = InData(0)
                ' The high byte selects the text table (0 for the module's own events, 1 for the
                ' shutdown tables) and the low byte is the index into it; any other high byte
                ' gives a blank.
                H16 = temp16 >> 8
                L16 = temp16 Mod 256

                Select Case H16
                    Case 0
                        MoreEventRecord_Big(j).EventType = GetDisplayStr(MoreEvent_C, MoreEvent_TW, MoreEvent_E, L16)
                    Case 1
                        MoreEventRecord_Big(j).EventType = GetDisplayStr(ShutDown_C_real, ShutDown_TW_real, ShutDown_E_real, L16)
                    Case Else
                        MoreEventRecord_Big(j).EventType = " "
                End Select

                ' Year is the low byte of word 1 with "20" put in front, month is its high byte,
                ' and day is the low byte of word 2; Right(...,2) keeps only two digits per field.
                MoreEventRecord_Big(j).EventDate = "20" & Right(Format(InData(1) Mod 256, "00"), 2) & "-" & Right(Format(InData(1) >> 8, "00"), 2) & "-" & Right(Format(InData(2) Mod 256, "00"), 2)
                ' Hour is the high byte of word 2, minute the low byte of word 3 and second its
                ' high byte.
                MoreEventRecord_Big(j).EventTime = Format(InData(2) >> 8, "00") & ":" & Format(InData(3) Mod 256, "00") & ":" & Format(InData(3) >> 8, "00")

                ' Kept so the caller can pass it to ReadMoreEventlog_Small for this record's
                ' samples.
                MoreEventRecord_Big(j).MoreEvent_SmallAddr = MoreEventAddr + 2 + size * j
            Next

            ProgressBar.Value = 95

            ' Up to 4 records, or an index of 0, reverse the whole array; otherwise each side of
            ' the index is reversed on its own, e.g. 6 records with index 2 turn order 0,1,2,3,4,5
            ' into 1,0,5,4,3,2.
            If nLenth < 5 Then
                Array.Reverse(MoreEventRecord_Big)
            Else
                If selectID = 0 Then
                    Array.Reverse(MoreEventRecord_Big)
                Else
                    Array.Reverse(MoreEventRecord_Big, 0, selectID)
                    Array.Reverse(MoreEventRecord_Big, selectID, nLenth - selectID)
                End If
            End If

            Return (True)
        Catch ex As Exception
            ReadMoreEventlog_Big = False
        Finally
            ' Runs on every exit, including the empty-log return, read failures and exceptions, so
            ' listeners are always told the read has finished.
            RaiseEvent ReadMoreOverEvent_Big()
        End Try
    End Function

    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInt32) As Boolean
        Dim MoreEventSmallNum As Integer = 11

        Try
            ' Skips the 4-word header and reads all 660 sample registers in one request.
            If Not ReadWriteData(ModAddr, ModbusType.ModbusSlaver, CUShort(startAddr + 4), CUShort(MoreEventSmallNum * 60), 0, 0, 90) Then
                Return False
            End If

            Dim j As Int16, k As Integer
            ReDim MoreEventRecord_Small(59)
            For j = 0 To 59
                ' k is the first word of sample j, e.g. j = 2 gives 22.
                k = j * enum_MoreEventRecord_Small.总数
                MoreEventRecord_Small(j).转速 = IIf(InData(k + enum_MoreEventRecord_Small.转速) <> &HFFFF, InData(k + enum_MoreEventRecord_Small.转速), 0)
                MoreEventRecord_Small(j).水温 = IIf(InData(k + enum_MoreEventRecord_Small.水温) <> &HFFFF, Cint16(InData(k + enum_MoreEventRecord_Small.水温)) / 1, 0)
                MoreEventRecord_Small(j).排压 = IIf(InData(k + enum_MoreEventRecord_Small.排压) <> &HFFFF, InData(k + enum_MoreEventRecord_Small.排压), 0)
                MoreEventRecord_Small(j).排温 = IIf(InData(k + enum_MoreEventRecord_Small.排温) <> &HFFFF, Cint16(InData(k + enum_MoreEventRecord_Small.排温)) / 1, 0)
                MoreEventRecord_Small(j).油压 = IIf(InData(k + enum_MoreEventRecord_Small.油压) <> &HFFFF, InData(k + enum_MoreEventRecord_Small.油压), 0)
                MoreEventRecord_Small(j).燃油位 = IIf(InData(k + enum_MoreEventRecord_Small.燃油位) <> &HFFFF, InData(k + enum_MoreEventRecord_Small.燃油位), 0)
                ' Battery is stored in tenths, so a raw 245 becomes "24.5".
                MoreEventRecord_Small(j).电池 = Format(IIf(InData(k + enum_MoreEventRecord_Small.电池) <> &HFFFF, InData(k + enum_MoreEventRecord_Small.电池), 0) / 10, "0.0")
                MoreEventRecord_Small(j).加载 = Format(IIf(InData(k + enum_MoreEventRecord_Small.加载) <> &HFFFF, InData(k + enum_MoreEventRecord_Small.加载), 0), "0")

                ' These assignments recompute each field from the raw words, and a raw 0x7FFF or
                ' 0x7FFE is shown as 0.
                MoreEventRecord_Small(j).转速 = IIf(InData(k + enum_MoreEventRecord_Small.转速) = &H7FFF Or InData(k + enum_MoreEventRecord_Small.转速) = &H7FFE, 0, InData(k + enum_MoreEventRecord_Small.转速))
                MoreEventRecord_Small(j).水温 = Format(IIf(InData(k + enum_MoreEventRecord_Small.水温) = &H7FFF Or InData(k + enum_MoreEventRecord_Small.水温) = &H7FFE, 0, Cint16(InData(k + enum_MoreEventRecord_Small.水温)) / 1), "0")
                MoreEventRecord_Small(j).排压 = IIf(InData(k + enum_MoreEventRecord_Small.排压) = &H7FFF Or InData(k + enum_MoreEventRecord_Small.排压) = &H7FFE, 0, InData(k + enum_MoreEventRecord_Small.排压))
                MoreEventRecord_Small(j).排温 = Format(IIf(InData(k + enum_MoreEventRecord_Small.排温) = &H7FFF Or InData(k + enum_MoreEventRecord_Small.排温) = &H7FFE, 0, Cint16(InData(k + enum_MoreEventRecord_Small.排温)) / 1), "0")
                MoreEventRecord_Small(j).油压 = IIf(InData(k + enum_MoreEventRecord_Small.油压) = &H7FFF Or InData(k + enum_MoreEventRecord_Small.油压) = &H7FFE, 0, InData(k + enum_MoreEventRecord_Small.油压))
                MoreEventRecord_Small(j).燃油位 = IIf(InData(k + enum_MoreEventRecord_Small.燃油位) = &H7FFF Or InData(k + enum_MoreEventRecord_Small.燃油位) = &H7FFE, 0, InData(k + enum_MoreEventRecord_Small.燃油位))
                MoreEventRecord_Small(j).电池 = Format(IIf(InData(k + enum_MoreEventRecord_Small.电池) = &H7FFF Or InData(k + enum_MoreEventRecord_Small.电池) = &H7FFE, 0, InData(k + enum_MoreEventRecord_Small.电池)) / 10, "0.0")
                MoreEventRecord_Small(j).加载 = Format(IIf(InData(k + enum_MoreEventRecord_Small.加载) = &H7FFF Or InData(k + enum_MoreEventRecord_Small.加载) = &H7FFE, 0, InData(k + enum_MoreEventRecord_Small.加载)), "0")
            Next
            ProgressBar.Value = 100

            Return (True)
        Catch ex As Exception
            Return (False)
        Finally
        End Try
    End Function

    Public Function ClearMoreEvent() As Boolean
        ' &H7530 and &H7531 are registers 30000 and 30001, the count and index words that
        ' ReadMoreEventlog_Big reads first; the first failed write returns False at once.
        If Not ReadWriteData(0, ModbusType.WriteRegister, &H7530, 0, 0, -1, 100) Then
            Return (False)
        End If

        If Not ReadWriteData(0, ModbusType.WriteRegister, &H7531, 0, 0, -1, 100) Then
            Return (False)
        End If

        ' Raised only after both writes succeed.
        RaiseEvent Clear_MoreEvent()

        Return True
    End Function
End Module
