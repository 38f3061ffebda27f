' Turns target values typed into the form's spinners into calibration words for six sensor
' channels and two battery inputs, and queues them for writing. Each handler combines the current
' readings in RValue with the coefficients in effect in RXishu (and, for channels, the type code
' in RSensorType) and fills the shared JZDataBuf. It then stores a start offset plus CompanyJZAddr
' in Common.ComCmd.WriteJZData. While WriteJZData is nonzero every handler returns at once, so a
' new write can be queued only after the pending one is cleared. The channel handlers fill an
' 18-word block at offset 0 that starts as a copy of JZSJData, and the battery handlers each write
' one word at offset 18 or 19.
Imports NorleNix

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Latest readings: Sensor(0..5) for the channels and Battery(0..1) for the two battery inputs,
    ''' used as divisor or subtrahend in every formula below.
    ''' </summary>
    Private RValue As ReadValue
    ''' <summary>
    ''' Coefficients now in effect, indexed like RValue; each new gain is scaled from the old one
    ''' and each new offset is built on top of it.
    ''' </summary>
    Private RXishu As ReadXishu
    ''' <summary>
    ''' Per-channel type code: 1 selects the gain slot at J+6, 2 the gain slot at J+12, and any
    ''' other value the offset slot at J.
    ''' </summary>
    Private RSensorType As ReadSensorType

    ''' <summary>
    ''' Spinners 11 to 16 hold the targets for channels 0 to 5 in that order; 21 and 23 hold the
    ''' targets for Battery(0) and Battery(1).
    ''' </summary>
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Marks spinners whose channel could not be calibrated; cleared at the start of the full
    ''' calibration and by the reset button.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider

    ''' <summary>
    ''' Calibrates all six channels from spinners 11-16 in one write. A channel whose result is out
    ''' of tolerance still goes out in the same block, but its slot holds &amp;HFFFF and its spinner
    ''' shows the error icon.
    ''' </summary>
    Private Sub Btn_All_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_All_1.Click
        ' Refuses while a previous write is still queued; any nonzero WriteJZData counts as True.
        If Common.ComCmd.WriteJZData Then Exit Sub
        ' Slots 0-5 hold offsets, 6-11 gains for type 1 and 12-17 gains for type 2; the whole
        ' block is queued, so it must be 18 words long.
        ReDim JZDataBuf(17)
        Try
            '先去保存原来数据
            Dim I As Byte
            ' Seeds every slot with the values now in use, so slots not touched below are written
            ' back unchanged: the two groups a channel's type does not use, and any channel
            ' skipped for a zero reading.
            For I = 0 To 17
                JZDataBuf(I) = JZSJData(I)
            Next
            '只能增加不能提高精度
            Dim J As Byte
            ErrorProvider1.Clear()
            '第0路
            J = 0
            ' A zero reading would make the gain formula divide by zero, so the channel is flagged
            ' and its copied slots are kept.
            If RValue.Sensor(J) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown11, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(J) = 1 Then

                    ' New gain = target × 100 × old gain / reading. Example: target 5.00, old gain
                    ' 1000 and reading 480 give about 1041.7, inside 700-1300, so it is kept; a
                    ' reading of 250 would give 2000 and be rejected.
                    JZDataBuf(J + 6) = NumericUpDown11.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                    ' Accepts only a change of up to 30 % either way around 1000, the value
                    ' Btn_Init_1 resets gains to; outside that band the slot becomes &HFFFF.
                    If JZDataBuf(J + 6) < 700 Or JZDataBuf(J + 6) > 1300 Then
                        JZDataBuf(J + 6) = &HFFFF
                        ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown11, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                    End If
                Else
                    If RSensorType.Sensor(J) = 2 Then
                        ' Same gain formula and band as type 1, stored in the third group of six
                        ' slots.
                        JZDataBuf(J + 12) = NumericUpDown11.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                        If JZDataBuf(J + 12) < 700 Or JZDataBuf(J + 12) > 1300 Then
                            JZDataBuf(J + 12) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown11, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    Else
                        ' New offset = target × 10 − reading + old offset, computed as signed
                        ' 16-bit and stored back through Cuint16. Example: target 12.3 gives 123,
                        ' and with reading 118 and old offset 5 the result is 10; target 10.0 with
                        ' reading 130 and old offset 0 gives −30. A negative target makes CUShort
                        ' throw, which lands in the Catch.
                        JZDataBuf(J) = Common_ACC1700.Cuint16(Common_ACC1700.Cint16(CUShort(NumericUpDown11.Value * 10)) - Common_ACC1700.Cint16(RValue.Sensor(J)) + Common_ACC1700.Cint16(RXishu.Sensor(J)))
                        ' Accepts offsets from −200 to 200 only; the signed reread lets a negative
                        ' offset such as −30 pass instead of failing as a large unsigned value.
                        If Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) > 200 Or Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) < -200 Then '这样才可以判断正负
                            JZDataBuf(J) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown11, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    End If
                End If

            End If

            ' Channels 1 to 5 repeat channel 0's steps with spinners 12 to 16, so any change to a
            ' formula or limit must be made in all six blocks.
            J = 1
            If RValue.Sensor(J) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown12, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
            Else

                If RSensorType.Sensor(J) = 1 Then
                    JZDataBuf(J + 6) = NumericUpDown12.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                    If JZDataBuf(J + 6) < 700 Or JZDataBuf(J + 6) > 1300 Then
                        JZDataBuf(J + 6) = &HFFFF
                        ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown12, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                    End If
                Else
                    If RSensorType.Sensor(J) = 2 Then
                        JZDataBuf(J + 12) = NumericUpDown12.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                        If JZDataBuf(J + 12) < 700 Or JZDataBuf(J + 12) > 1300 Then
                            JZDataBuf(J + 12) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown12, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    Else
                        JZDataBuf(J) = Common_ACC1700.Cuint16(Common_ACC1700.Cint16(CUShort(NumericUpDown12.Value * 10)) - Common_ACC1700.Cint16(RValue.Sensor(J)) + Common_ACC1700.Cint16(RXishu.Sensor(J)))
                        If Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) > 200 Or Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) < -200 Then '这样才可以判断正负
                            JZDataBuf(J) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown12, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    End If
                End If

            End If

            J = 2
            If RValue.Sensor(J) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown13, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(J) = 1 Then
                    JZDataBuf(J + 6) = NumericUpDown13.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                    If JZDataBuf(J + 6) < 700 Or JZDataBuf(J + 6) > 1300 Then
                        JZDataBuf(J + 6) = &HFFFF
                        ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown13, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                    End If
                Else
                    If RSensorType.Sensor(J) = 2 Then
                        JZDataBuf(J + 12) = NumericUpDown13.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                        If JZDataBuf(J + 12) < 700 Or JZDataBuf(J + 12) > 1300 Then
                            JZDataBuf(J + 12) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown13, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    Else
                        JZDataBuf(J) = Common_ACC1700.Cuint16(Common_ACC1700.Cint16(CUShort(NumericUpDown13.Value * 10)) - Common_ACC1700.Cint16(RValue.Sensor(J)) + Common_ACC1700.Cint16(RXishu.Sensor(J)))
                        If Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) > 200 Or Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) < -200 Then '这样才可以判断正负
                            JZDataBuf(J) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown13, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    End If
                End If
            End If

            J = 3
            If RValue.Sensor(J) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown14, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(J) = 1 Then
                    JZDataBuf(J + 6) = NumericUpDown14.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                    If JZDataBuf(J + 6) < 700 Or JZDataBuf(J + 6) > 1300 Then
                        JZDataBuf(J + 6) = &HFFFF
                        ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown14, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                    End If
                Else
                    If RSensorType.Sensor(J) = 2 Then
                        JZDataBuf(J + 12) = NumericUpDown14.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                        If JZDataBuf(J + 12) < 700 Or JZDataBuf(J + 12) > 1300 Then
                            JZDataBuf(J + 12) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown14, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    Else
                        JZDataBuf(J) = Common_ACC1700.Cuint16(Common_ACC1700.Cint16(CUShort(NumericUpDown14.Value * 10)) - Common_ACC1700.Cint16(RValue.Sensor(J)) + Common_ACC1700.Cint16(RXishu.Sensor(J)))
                        If Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) > 200 Or Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) < -200 Then '这样才可以判断正负
                            JZDataBuf(J) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown14, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    End If
                End If
            End If

            J = 4
            If RValue.Sensor(J) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown15, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(J) = 1 Then
                    JZDataBuf(J + 6) = NumericUpDown15.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                    If JZDataBuf(J + 6) < 700 Or JZDataBuf(J + 6) > 1300 Then
                        JZDataBuf(J + 6) = &HFFFF
                        ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown15, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                    End If
                Else
                    If RSensorType.Sensor(J) = 2 Then
                        JZDataBuf(J + 12) = NumericUpDown15.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                        If JZDataBuf(J + 12) < 700 Or JZDataBuf(J + 12) > 1300 Then
                            JZDataBuf(J + 12) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown15, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    Else
                        JZDataBuf(J) = Common_ACC1700.Cuint16(Common_ACC1700.Cint16(CUShort(NumericUpDown15.Value * 10)) - Common_ACC1700.Cint16(RValue.Sensor(J)) + Common_ACC1700.Cint16(RXishu.Sensor(J)))
                        If Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) > 200 Or Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) < -200 Then '这样才可以判断正负
                            JZDataBuf(J) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown15, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    End If
                End If
            End If

            J = 5
            If RValue.Sensor(J) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown16, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(J) = 1 Then
                    JZDataBuf(J + 6) = NumericUpDown16.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                    If JZDataBuf(J + 6) < 700 Or JZDataBuf(J + 6) > 1300 Then
                        JZDataBuf(J + 6) = &HFFFF
                        ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown16, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                    End If
                Else
                    If RSensorType.Sensor(J) = 2 Then
                        JZDataBuf(J + 12) = NumericUpDown16.Value * 100 * RXishu.Sensor(J) / RValue.Sensor(J)
                        If JZDataBuf(J + 12) < 700 Or JZDataBuf(J + 12) > 1300 Then
                            JZDataBuf(J + 12) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown16, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    Else
                        JZDataBuf(J) = Common_ACC1700.Cuint16(Common_ACC1700.Cint16(CUShort(NumericUpDown16.Value * 10)) - Common_ACC1700.Cint16(RValue.Sensor(J)) + Common_ACC1700.Cint16(RXishu.Sensor(J)))
                        If Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) > 200 Or Common_ACC1700.Cint16(CUShort(JZDataBuf(J))) < -200 Then '这样才可以判断正负
                            JZDataBuf(J) = &HFFFF
                            ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown16, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入))
                        End If
                    End If
                End If
            End If
            ' Queues the 18-word block at offset 0; this is reached even when some channels were
            ' flagged.
            Common.ComCmd.WriteJZData = 0 + CompanyJZAddr
        Catch ex As Exception
            ' Any exception, such as a negative or too large target in CUShort, cancels the whole
            ' write, though JZDataBuf keeps whatever was filled before the failure.
            Common.ComCmd.WriteJZData = 0
            MsgBox(Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Restores neutral calibration for each channel's type (gain 1000 or offset 0), copies the
    ''' other slots from JZSJData, and queues the block like the full calibration.
    ''' </summary>
    Private Sub Btn_Init_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init_1.Click
        If Common.ComCmd.WriteJZData Then Exit Sub
        ReDim JZDataBuf(17)
        '先保存原来的数据
        Dim J, I As Byte
        For I = 0 To 17
            JZDataBuf(I) = JZSJData(I)
        Next
        For J = 0 To 5
            If RSensorType.Sensor(J) = 1 Then
                ' 1000 is what the gain formula yields when the old gain is 1000 and the reading
                ' equals target × 100, that is no correction; it is also the middle of the
                ' 700-1300 band.
                JZDataBuf(J + 6) = 1000
            Else
                If RSensorType.Sensor(J) = 2 Then
                    JZDataBuf(J + 12) = 1000
                Else
                    JZDataBuf(J) = 0
                End If
            End If
        Next
        '只能增加不能提高精度
        ErrorProvider1.Clear()
        Common.ComCmd.WriteJZData = 0 + CompanyJZAddr
    End Sub

    ''' <summary>
    ''' Calibrates Battery(0) from spinner 21 as a single word at offset 18, right after the channel
    ''' block.
    ''' </summary>
    Private Sub Btn_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_21.Click
        If Common.ComCmd.WriteJZData Then Exit Sub '有数据还没有发送命令
        ReDim JZDataBuf(0)
        Try
            ' New factor = target × 10 × old factor / (|reading − 1| + 1). The divisor equals the
            ' reading for readings of 1 or more and is never zero, since a zero reading gives 2.
            ' Example: target 12.5, old factor 1000 and reading 125 give 1000.
            JZDataBuf(0) = NumericUpDown21.Value * 10 * RXishu.Battery(0) / (Math.Abs(RValue.Battery(0) - 1) + 1)
            ' An out-of-band result queues nothing and leaves WriteJZData clear, unlike the
            ' channel handler, which sends &HFFFF.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            ' Repeats the range test on whatever the word holds after the failure; if the
            ' assignment never completed, the word still has its ReDim default.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.提示))
                Exit Sub
            End If
        End Try

        ' Offset 18 is the first past the 18 channel slots; the second battery uses 19.
        Common.ComCmd.WriteJZData = 18 + CompanyJZAddr
        ' Clears only this spinner's error and leaves the channel errors as they are.
        ErrorProvider1.SetError(NumericUpDown21, "")
    End Sub

    ''' <summary>
    ''' Same steps as Btn_21_Click for Battery(1), using spinner 23 and queuing at offset 19.
    ''' </summary>
    Private Sub Btn_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_23.Click
        If Common.ComCmd.WriteJZData Then Exit Sub '有数据还没有发送命令
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = NumericUpDown23.Value * 10 * RXishu.Battery(1) / (Math.Abs(RValue.Battery(1) - 1) + 1)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.提示))
                Exit Sub
            End If
        End Try
        Common.ComCmd.WriteJZData = 19 + CompanyJZAddr
        ErrorProvider1.SetError(NumericUpDown23, "")
    End Sub

End Class
