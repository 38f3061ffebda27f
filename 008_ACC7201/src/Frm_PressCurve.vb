' Loads one curve of X/Y point pairs from BigConfig_Exp.ConfigList into DisCurve.Points and a
' column of paired NumericUpDown boxes, plots the pairs in a TeeChart series, and writes the box
' values back to the same ConfigList entries when OK is clicked. The boxes are the working copy:
' dragging a point on the chart rewrites its boxes, and editing a box moves its chart point. The
' ValueChanged handlers keep the X values in strictly increasing order and rescale the axes.
' IsLoad stays False while Load fills the boxes, so those handlers ignore the initial assignments.
' CurrentPoint is shared between the three mouse handlers and holds the index of the point being
' dragged, or -1 when no point is being dragged.
Imports NorleNix
Imports TeeChart
''' <summary>
''' Dialog that edits one pressure/speed curve, six points for Tag 0 and nine for Tag 1 to 3. Tag picks which block of
''' BigConfig_Exp.ConfigList is read on load and written back on OK.
''' </summary>
Public Class Frm_PressCurve
    '定义基本的变量
    Private CurrentPoint As Short
    ''' <summary>
    ''' Copied from the form's Tag on load and read again by the OK handler; a value outside 0 to 3
    ''' matches no Case, so the dialog loads and saves nothing.
    ''' </summary>
    Private frmTagStr As Integer
    ''' <summary>
    ''' Axis extents derived from the box values; MinX and MinY start at 0 and the boxes never go
    ''' below 0, so in practice they stay 0.
    ''' </summary>
    Private MaxX As Double
    Private MinX As Double
    Private MaxY As Double
    Private MinY As Double
    Private XNums() As NumericUpDown
    Private YNums() As NumericUpDown
    ''' <summary>
    ''' Remains False until Load has filled every box, so the ValueChanged handlers skip the
    ''' assignments made during setup.
    ''' </summary>
    Private IsLoad As Boolean = False
    ''' <summary>
    ''' Number of active points: 6 by default, raised to 9 on load when Tag is above 0; it bounds
    ''' every loop over the boxes.
    ''' </summary>
    Private XYNums As Byte = 6
    Private MaxY_Value As Integer = 6000    '最大的Y值
    Private MinY_Value As Integer = 0       '最小的Y值
    Private MaxX_Value As Integer = 30000   '最大的X值
    Private MinX_Value As Integer = 0       '最小得X值
#Region "显示窗体"
    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    Private Sub Frm_curve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Index n in XNums pairs with index n in YNums as one curve point, so the order of both
        ' arrays fixes the point order.
        XNums = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8, NumericUpDown19}
        YNums = New NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16, NumericUpDown17}

        Linguister()

        ' A Tag of Nothing converts to 0 and selects the six-point layout.
        frmTagStr = Tag
        If frmTagStr > 0 Then XYNums = 9
        Dim xn As NumericUpDown
        ' Limits are set before any Value is assigned, because NumericUpDown throws when Value
        ' falls outside Minimum..Maximum; a stored X above 30000 or Y above 6000 still throws on
        ' the assignments below.
        For Each xn In XNums
            xn.Minimum = 0
        Next
        For Each xn In XNums
            xn.Maximum = MaxX_Value
        Next
        For Each xn In YNums
            xn.Minimum = 0
        Next
        For Each xn In YNums
            xn.Maximum = MaxY_Value
        Next
        Select Case frmTagStr
            Case 0			'ST1转速设定
                '初始化点
                ReDim DisCurve.Points(5)
                For n As Integer = 0 To 5
                    ' For Tag 0, X comes from entries 4 to 9 and Y from entries 10 to 15.
                    DisCurve.Points(n).X = BigConfig_Exp.ConfigList(4 + n).IndataValue
                    DisCurve.Points(n).Y = BigConfig_Exp.ConfigList(10 + n).IndataValue
                Next

                '修改窗体初始值
                For n As Integer = 0 To 5
                    XNums(n).Value = DisCurve.Points(n).X
                    YNums(n).Value = DisCurve.Points(n).Y
                Next

            Case 1			'ST2转速设定
                '初始化点
                ReDim DisCurve.Points(8)
                For n As Integer = 0 To 8
                    ' For Tag 1, X comes from entries 16 to 24 and Y from entries 25 to 33.
                    DisCurve.Points(n).X = BigConfig_Exp.ConfigList(16 + n).IndataValue
                    DisCurve.Points(n).Y = BigConfig_Exp.ConfigList(25 + n).IndataValue
                Next

                '修改窗体初始值
                For n As Integer = 0 To 8
                    XNums(n).Value = DisCurve.Points(n).X
                    YNums(n).Value = DisCurve.Points(n).Y
                Next

            Case 2			'ST3转速设定
                '初始化点
                ReDim DisCurve.Points(8)
                For n As Integer = 0 To 8
                    ' For Tag 2, X comes from entries 34 to 42 and Y from entries 43 to 51.
                    DisCurve.Points(n).X = BigConfig_Exp.ConfigList(34 + n).IndataValue
                    DisCurve.Points(n).Y = BigConfig_Exp.ConfigList(43 + n).IndataValue
                Next

                '修改窗体初始值
                For n As Integer = 0 To 8
                    XNums(n).Value = DisCurve.Points(n).X
                    YNums(n).Value = DisCurve.Points(n).Y
                Next

            Case 3			'ST4转速设定
                '初始化点
                ReDim DisCurve.Points(8)
                For n As Integer = 0 To 8
                    ' For Tag 3, X comes from entries 52 to 60 and Y from entries 61 to 69.
                    DisCurve.Points(n).X = BigConfig_Exp.ConfigList(52 + n).IndataValue
                    DisCurve.Points(n).Y = BigConfig_Exp.ConfigList(61 + n).IndataValue
                Next

                '修改窗体初始值
                For n As Integer = 0 To 8
                    XNums(n).Value = DisCurve.Points(n).X
                    YNums(n).Value = DisCurve.Points(n).Y
                Next

        End Select

        CurrentPoint = -1
        ' The chart is built from the box values, not from DisCurve, so what is plotted matches
        ' what OK will save.
        Refurbish_display()     '刷新显示
        IsLoad = True
    End Sub

    Private Sub SetNumsPoint_Value()
        ' For combo indexes 2 and 3 the X boxes show one decimal with a 0.1 step and display the
        ' stored X divided by 10, so a stored 155 shows as 15.5.
        If Curve_CommBox.SelectedIndex = 2 Then '如果是MPa
            For Each NU As NumericUpDown In XNums
                NU.DecimalPlaces = 1
                NU.Increment = 1.0 / 10
            Next

            For n As Byte = 0 To 7
                XNums(n).Value = DisCurve.Points(n).X / 10.0
                YNums(n).Value = DisCurve.Points(n).Y
            Next
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            For Each NU As NumericUpDown In XNums
                NU.DecimalPlaces = 1
                NU.Increment = 1.0 / 10
            Next
            For n As Byte = 0 To 7
                XNums(n).Value = DisCurve.Points(n).X / 10.0
                YNums(n).Value = DisCurve.Points(n).Y
            Next
        Else
            For n As Byte = 0 To 7
                XNums(n).Value = DisCurve.Points(n).X
                YNums(n).Value = DisCurve.Points(n).Y
            Next
        End If
        ' When Curve_MPa is set, Y is also shown at one tenth of its stored value.
        If Curve_MPa = True Then    '如果是MPa
            For n As Byte = 0 To 7
                YNums(n).Value = DisCurve.Points(n).Y * 0.1
            Next
        End If
    End Sub
    Private Sub Refurbish_display()
        AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        MaxX = 50
        MaxY = 50
        ' MaxX and MaxY start at 50, so the axes never end below about that size; with all X at or
        ' below 40 the bottom axis runs from 0*0.8-5 = -5 to 50*1.1 = 55.
        For n As Byte = 0 To XYNums - 1
            AxTChart1.Series(0).AddXY(Convert.ToDouble(XNums(n).Value), Convert.ToDouble(YNums(n).Value), "", &HFF)
            If MaxX < Convert.ToDouble(XNums(n).Value) Then
                MaxX = Convert.ToDouble(XNums(n).Value)
            End If
            If MinX > Convert.ToDouble(XNums(n).Value) Then
                MinX = Convert.ToDouble(XNums(n).Value)
            End If
            If MaxY < Convert.ToDouble(YNums(n).Value) Then
                MaxY = Convert.ToDouble(YNums(n).Value)
            End If
            If MinY > Convert.ToDouble(YNums(n).Value) Then
                MinY = Convert.ToDouble(YNums(n).Value)
            End If
        Next n
        AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
        ' The left axis leaves 20% headroom above the largest Y; with Y at most 3000 it runs from
        ' -5 to 3600.
        AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.2)
        AxTChart1.Series(0).Cursor = 2020
    End Sub
#End Region

#Region "图象控件"
    Private Sub AxTChart1_OnMouseDown(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown      '当按下鼠标时
        ' Clicked returns the index of the series point under the cursor, or a negative value on a
        ' miss.
        CurrentPoint = CType(AxTChart1.Series(0).Clicked(e.x, e.y), Int16)
        If CurrentPoint < 0 Then
            ' Zoom is on only for a miss, so pressing on a point starts a drag instead of a zoom
            ' rectangle.
            AxTChart1.Zoom.Enable = True
        Else
            AxTChart1.Zoom.Enable = False
        End If
    End Sub

    Private Sub AxTChart1_OnMouseMove(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove    ''当鼠标移动时
        With AxTChart1.Series(0)
            If CurrentPoint > -1 Then
                With AxTChart1.Series(0) '搞定控件

                    If CurrentPoint > -1 Then
                        ' Y is clamped in order: above 6000 becomes 6000, a positive value below
                        ' the axis minimum becomes that minimum, a value below 0 becomes 0,
                        ' otherwise the cursor value is used.
                        If .YScreenToValue(e.y) > MaxY_Value Then       '如果比最大值还要大
                            .PointValue(CurrentPoint) = MaxY_Value
                        ElseIf .YScreenToValue(e.y) < AxTChart1.Axis.Left.Minimum And .YScreenToValue(e.y) > 0 Then '如果比最小值还要小
                            .PointValue(CurrentPoint) = AxTChart1.Axis.Left.Minimum
                        ElseIf .YScreenToValue(e.y) < MinY_Value Then
                            .PointValue(CurrentPoint) = MinY_Value
                        Else
                            .PointValue(CurrentPoint) = .YScreenToValue(e.y)
                        End If

                        ' X is compared after formatting to a whole-number string, which VB
                        ' converts back to a number, and is clamped the same way against 30000,
                        ' the bottom-axis minimum and 0.
                        If Format(.XScreenToValue(e.x), "0") > MaxX_Value Then       '如果比最大值还要大
                            .ValueLists.Items(0).Value(CurrentPoint) = MaxX_Value
                        ElseIf Format(.XScreenToValue(e.x), "0") < AxTChart1.Axis.Bottom.Minimum And Format(.XScreenToValue(e.x), "0") > 0 Then '如果比最小值还要小
                            .ValueLists.Items(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
                        ElseIf Format(.XScreenToValue(e.x), "0.0") < MinX_Value Then
                            .ValueLists.Items(0).Value(CurrentPoint) = MinX_Value
                        Else
                            .ValueLists.Items(0).Value(CurrentPoint) = .XScreenToValue(e.x)
                        End If

                        ' The dragged X may not pass its neighbours: with neighbours at 100 and
                        ' 200, a cursor X of 250 snaps the point to 200 and a cursor X of 80 snaps
                        ' it to 100.
                        If CurrentPoint > 0 AndAlso .ValueLists.Items(0).Value(CurrentPoint - 1) > Format(.XScreenToValue(e.x), "0") Then
                            .ValueLists.Items(0).Value(CurrentPoint) = .ValueLists.Items(0).Value(CurrentPoint - 1)
                        ElseIf CurrentPoint < XYNums - 1 AndAlso .ValueLists.Items(0).Value(CurrentPoint + 1) < Format(.XScreenToValue(e.x), "0") Then
                            .ValueLists.Items(0).Value(CurrentPoint) = .ValueLists.Items(0).Value(CurrentPoint + 1)
                        End If


                    End If
                    AxTChart1.Repaint()
                    ' X is rounded to a whole number for the box; because IsLoad is True, these
                    ' assignments also trigger the ValueChanged handlers, which re-check ordering
                    ' and rescale the axes.
                    XNums(CurrentPoint).Value = Format(.ValueLists.Items(0).Value(CurrentPoint), "0")
                    YNums(CurrentPoint).Value = .PointValue(CurrentPoint)
                End With
            End If

        End With

    End Sub

    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp          '当鼠标弹起时
        ' Releasing the button ends the drag, so later mouse moves no longer move a point.
        CurrentPoint = -1
        AxTChart1.Repaint()
    End Sub
#End Region

#Region "事件"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click     '退出
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click     '确定
        Select Case frmTagStr
            Case 0			'ST1转速设定
                For n As Integer = 0 To 5
                    ' Convert.ToUInt16 rounds a Decimal to the nearest whole number, with ties
                    ' going to the even number; box limits of 30000 and 6000 keep every value
                    ' within UInt16 range.
                    BigConfig_Exp.ConfigList(4 + n).IndataValue = Convert.ToUInt16(XNums(n).Value)
                    BigConfig_Exp.ConfigList(10 + n).IndataValue = Convert.ToUInt16(YNums(n).Value)
                Next
            Case 1			'ST2转速设定
                For n As Integer = 0 To 8
                    BigConfig_Exp.ConfigList(16 + n).IndataValue = Convert.ToUInt16(XNums(n).Value)
                    BigConfig_Exp.ConfigList(25 + n).IndataValue = Convert.ToUInt16(YNums(n).Value)
                Next
            Case 2			'ST3转速设定
                For n As Integer = 0 To 8
                    BigConfig_Exp.ConfigList(34 + n).IndataValue = Convert.ToUInt16(XNums(n).Value)
                    BigConfig_Exp.ConfigList(43 + n).IndataValue = Convert.ToUInt16(YNums(n).Value)
                Next
            Case 3			'ST4转速设定
                For n As Integer = 0 To 8
                    BigConfig_Exp.ConfigList(52 + n).IndataValue = Convert.ToUInt16(XNums(n).Value)
                    BigConfig_Exp.ConfigList(61 + n).IndataValue = Convert.ToUInt16(YNums(n).Value)
                Next
        End Select

        Me.Close()
    End Sub

    Private Sub NumericUpDown8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown1.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged, NumericUpDown19.ValueChanged

        ' Keeps X strictly increasing: the first box is held below the second, a middle box is
        ' held between its neighbours, and the last box is held above the one before it.
        If Not IsLoad Then Exit Sub
        ' The name's last digit gives the index: NumericUpDown1 to 8 and 19 map to 0 to 8.
        Dim xn As Byte = Strings.Right(DirectCast(sender, NumericUpDown).Name, 1) - 1
        ' The index is saved because xn is reused as the loop variable further down.
        Dim sn As Byte = xn
        Dim tMaxX, tMinX As Integer

        If xn = 0 Then
            ' Each corrective assignment changes Value and so raises this handler again for the
            ' same box. For example, with index 1 at 200, index 2 set to 150 and index 3 at 180,
            ' the first check lifts index 2 to 201 and the second check then lowers it to 179.
            If XNums(xn).Value >= XNums(xn + 1).Value Then
                If XNums(xn + 1).Value >= 1 Then
                    XNums(xn).Value = XNums(xn + 1).Value - 1
                Else
                    XNums(xn).Value = XNums(xn + 1).Value
                End If
            End If
        ElseIf xn > 0 And xn < XYNums - 1 Then

            If XNums(xn).Value <= XNums(xn - 1).Value Then
                If XNums(xn - 1).Value >= 1 Then
                    XNums(xn).Value = XNums(xn - 1).Value + 1
                Else
                    XNums(xn).Value = XNums(xn - 1).Value
                End If
            End If
            If XNums(xn).Value >= XNums(xn + 1).Value Then
                If XNums(xn + 1).Value >= 1 Then
                    XNums(xn).Value = XNums(xn + 1).Value - 1
                Else
                    XNums(xn).Value = XNums(xn + 1).Value
                End If
            End If
        ElseIf xn = XYNums - 1 Then
            If XNums(xn).Value <= XNums(xn - 1).Value Then
                If XNums(xn - 1).Value >= 1 Then
                    XNums(xn).Value = XNums(xn - 1).Value + 1
                Else
                    XNums(xn).Value = XNums(xn - 1).Value
                End If
            End If
        End If

        With AxTChart1.Series(0)
            ' The chart's X list for this point is updated in place; its Y value is left
            ' unchanged.
            .ValueLists.Items(0).Value(xn) = XNums(xn).Value
        End With

        ' tMaxX and tMinX start at 0, so tMinX stays 0 because no box goes below 0.
        For xn = 0 To XYNums - 1
            If CType(tMaxX, Decimal) < XNums(xn).Value Then tMaxX = XNums(xn).Value
            If CType(tMinX, Decimal) > XNums(xn).Value Then tMinX = XNums(xn).Value
        Next
        If MaxX <> tMaxX Or MinX <> tMinX Then
            MaxX = tMaxX
            MinX = tMinX
            If MaxY < 50 Then MaxY = 50
            ' The bottom axis is rescaled only when the extent has changed and the span is wider
            ' than 20.
            If MaxX - MinX > 20 Then
                AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
            End If
        End If
        ' SetOtherValue runs only when the last active point's X was edited.
        If sn + 1 = XYNums Then
            SetOtherValue()
        End If
        AxTChart1.Repaint()

    End Sub

    Private Sub NumericUpDown16_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, _
        NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged, NumericUpDown17.ValueChanged
        If Not IsLoad Then Exit Sub
        With CType(sender, NumericUpDown)
            ' "NumericUpDown" is 13 characters long, so the text from character 14 onward is the
            ' control's number; NumericUpDown9 to 17 map to indexes 0 to 8, and NumericUpDown12
            ' gives 3.
            Dim xn As Byte = Mid(.Name, 14, Len(.Name) - 13) - 9
            Dim sn As Byte = xn
            Dim tMaxY, tMinY As Integer
            ' Only the chart Y value is updated; Y has no ordering rule.
            AxTChart1.Series(0).PointValue(xn) = YNums(xn).Value
            For xn = 0 To XYNums - 1
                If CType(tMaxY, Decimal) < YNums(xn).Value Then tMaxY = YNums(xn).Value
                If CType(tMinY, Decimal) > YNums(xn).Value Then tMinY = YNums(xn).Value
            Next
            If MaxY <> tMaxY Or MinY <> tMinY Then
                MaxY = tMaxY
                MinY = tMinY
                If MaxY < 50 Then MaxY = 50
                ' The top of the axis here is MaxY*1.1, so a largest Y of 3000 gives 3300, which
                ' is lower than the 1.2 factor used on load.
                AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.1)
            End If
            If sn + 1 = XYNums Then
                SetOtherValue()
            End If
            AxTChart1.Repaint()
        End With
    End Sub

    Private Sub NumericUpDown8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp, NumericUpDown1.KeyUp, NumericUpDown7.KeyUp, NumericUpDown8.KeyUp, NumericUpDown19.KeyUp
        ' Enter in an X box moves focus to the Y box of the same point and selects its text.
        If e.KeyCode = Keys.Enter Then
            Dim xn As Byte = Strings.Right(DirectCast(sender, NumericUpDown).Name, 1) - 1
            YNums(xn).Focus()
            YNums(xn).Select(0, Len(YNums(xn).Value))
        End If
    End Sub

    Private Sub NumericUpDown16_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles NumericUpDown9.KeyUp, NumericUpDown10.KeyUp, _
        NumericUpDown11.KeyUp, NumericUpDown12.KeyUp, NumericUpDown13.KeyUp, NumericUpDown14.KeyUp, NumericUpDown15.KeyUp, NumericUpDown16.KeyUp, NumericUpDown17.KeyUp
        If e.KeyCode = Keys.Enter Then
            With CType(sender, NumericUpDown)
                Dim xn As Byte = Mid(.Name, 14, Len(.Name) - 13) - 9
                ' Enter in a Y box moves to the next point's X box; on the last active point focus
                ' stays where it is.
                If xn < XYNums - 1 Then
                    XNums(xn + 1).Focus()
                    XNums(xn + 1).Select(0, Len(XNums(xn + 1).Value))
                End If
            End With
        End If
    End Sub

    Private Sub SetOtherValue()
    End Sub

    '获取最小的点数
    Private Function GetXYnums() As Byte
        ' Scans down from index 7 and stops at the first point that differs from the one before
        ' it, so the return value counts the points before any trailing duplicates. If points 5, 6
        ' and 7 equal point 4 and point 4 differs from point 3, the scan stops at 4 and returns 5.
        ' If all points are equal, the loop ends with sn at 0 and returns 1.
        Dim sn As Integer = 7
        For sn = 7 To 1 Step -1
            If DisCurve.Points(sn).X <> DisCurve.Points(sn - 1).X Or DisCurve.Points(sn).Y <> DisCurve.Points(sn - 1).Y Then
                Exit For
            End If
        Next
        Return sn + 1
    End Function

    Private Sub Linguister()
        ' Simplified and Traditional Chinese get their own texts; any other Common.Language value
        ' falls through to English.
        If Common.Language = Common._Language.简体中文 Then
            Me.Text = "升压曲线设置"
            Button1.Text = "确定"
            Button2.Text = "取消"
            GroupBox2.Text = "坐标值"
            Label1.Text = "注：X代表压力 Y代表转速，从第6个点开始设，压力依次递减，第6个点小于卸荷动作压力"
            AxTChart1.Header.Text.ControlDefault(0) = "压力-转速"

        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.Text = "升壓曲線設置"
            Button1.Text = "確定"
            Button2.Text = "取消"
            GroupBox2.Text = "坐標值"
            Label1.Text = "注：X代表壓力 Y代表轉速，從第6個點開始設，壓力依次遞減，第6個點小於卸荷動作壓力"
            AxTChart1.Header.Text.ControlDefault(0) = "壓力-轉速"
        Else
            Me.Text = "Press.Rise Curve Set"
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
            GroupBox2.Text = "Coordinate"
            Label1.Text = "Remark:X represents pressure, Y represents speed, " & _
               "set from the sixth point, pressure decreases in turn, " & _
                "pressure at the sixth point is less than unloading action pressure. "
            AxTChart1.Header.Text.ControlDefault(0) = "Press.-Speed"
        End If
    End Sub

#End Region

End Class
