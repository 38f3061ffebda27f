''' <summary>
''' Edits one six-point pressure-speed curve held in the shared configuration list, using six X
''' boxes, six Y boxes and a chart whose points can be dragged. Load picks the list block from the
''' form's Tag (and from RDIndex when Tag is 0). It shows stored X divided by 100 and Y unchanged,
''' draws the chart, and only then sets IsLoad so the box change handlers start reacting. After that
''' the boxes and the chart stay in step: a drag writes into the boxes, and their ValueChanged
''' handlers update the series and rescale the axes. OK writes the boxes back to the same block with
''' X multiplied by 100; Cancel closes without writing.
''' </summary>
Public Class Frm_RDCurve
    ''' <summary>
    ''' Index of the chart point being dragged, or -1 when no drag is active; mouse down sets it and
    ''' mouse up clears it.
    ''' </summary>
    Dim CurrentPoint As Short
    ''' <summary>
    ''' Curve selector read from Tag at load; values 0 to 3 pick a 12-entry block of ConfigList, and
    ''' any other value loads an all-zero curve and saves nothing.
    ''' </summary>
    Private frmTagStr As Integer '从目标控件的Tag属性获取点数据
    ''' <summary>
    ''' Data extents used to scale the axes; MinX and MinY are never reset and start at 0, and since
    ''' the boxes cannot go below 0 they stay 0, so both axes start at 0*0.8-5 = -5.
    ''' </summary>
    Dim MaxX As Double
    Dim MinX As Double
    Dim MaxY As Double
    Dim MinY As Double
    Dim XNums() As NumericUpDown                            '定义X轴上的输入框数组
    Dim YNums() As NumericUpDown                            '定义Y轴上的输入框数组
    ''' <summary>
    ''' Stays False while Load fills the boxes, so the ValueChanged handlers skip those writes while
    ''' the chart series still has no points.
    ''' </summary>
    Dim IsLoad As Boolean = False
    ''' <summary>
    ''' Points per curve; the fixed loops to 5 and the name parsing in the handlers also assume six.
    ''' </summary>
    Dim XYNums As Byte = 6                                  '表示几个坐标点
    ''' <summary>
    ''' Limits for the boxes and for dragging: Y from 0 to 6000, X from 0 to 300 in the displayed
    ''' (stored divided by 100) units.
    ''' </summary>
    Dim MaxY_Value As Integer = 6000
    Dim MinY_Value As Integer = 0
    Dim MaxX_Value As Integer = 300
    Dim MinX_Value As Integer = 0

    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub Frm_curve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Array order defines the point index: NumericUpDown1..6 are the X of points 0..5 and
        ' NumericUpDown9..14 their Y, and the handlers derive the same index from the control
        ' names.
        XNums = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6}
        YNums = New NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14}
        ' Must be read before Linguister, which picks the window title from it.
        frmTagStr = Tag                             '获取Tag属性
        Linguister()

        ' Ranges are set before values are loaded; assigning a Value outside Minimum..Maximum
        ' throws, so stored X must lie within 0..30000 and Y within 0..6000.
        For Each XNum As NumericUpDown In XNums
            XNum.Minimum = 0
        Next
        For Each XNum As NumericUpDown In XNums
            XNum.Maximum = MaxX_Value
        Next
        For Each XNum As NumericUpDown In YNums
            XNum.Minimum = 0
        Next
        For Each XNum As NumericUpDown In YNums
            XNum.Maximum = MaxY_Value
        Next
        AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.00"
        AxTChart1.Tools.Items(2).AsAnnotation.Text = "bar"
        ' ReDim without Preserve gives six fresh zeroed points, so a Tag outside 0 to 3 leaves
        ' them all at zero.
        ReDim Define_ACC5100.DisCurve.Points(5)                                     '当前的数组为6
        ' Each curve is 12 consecutive entries, six X then six Y: Tag 0 uses 0 to 11 when RDIndex
        ' is 0 and 12 to 23 otherwise, Tag 1 uses 24 to 35, Tag 2 uses 36 to 47, Tag 3 uses 48 to
        ' 59; Button1_Click writes the same layout.
        Select Case frmTagStr                                            '读取当前的设定值
            Case 0
                If Define_ACC5100.RDIndex = 0 Then
                    For i = 0 To 5
                        Define_ACC5100.DisCurve.Points(i).X = Define_ACC5100.BigConfig_RDCurve.ConfigList(0 + i).IndataValue
                        Define_ACC5100.DisCurve.Points(i).Y = Define_ACC5100.BigConfig_RDCurve.ConfigList(6 + i).IndataValue
                    Next
                Else
                    For i = 0 To 5
                        Define_ACC5100.DisCurve.Points(i).X = Define_ACC5100.BigConfig_RDCurve.ConfigList(12 + i).IndataValue
                        Define_ACC5100.DisCurve.Points(i).Y = Define_ACC5100.BigConfig_RDCurve.ConfigList(18 + i).IndataValue
                    Next
                End If
            Case 1
                For i = 0 To 5
                    Define_ACC5100.DisCurve.Points(i).X = Define_ACC5100.BigConfig_RDCurve.ConfigList(24 + i).IndataValue
                    Define_ACC5100.DisCurve.Points(i).Y = Define_ACC5100.BigConfig_RDCurve.ConfigList(30 + i).IndataValue
                Next
            Case 2
                For i = 0 To 5
                    Define_ACC5100.DisCurve.Points(i).X = Define_ACC5100.BigConfig_RDCurve.ConfigList(36 + i).IndataValue
                    Define_ACC5100.DisCurve.Points(i).Y = Define_ACC5100.BigConfig_RDCurve.ConfigList(42 + i).IndataValue
                Next
            Case 3
                For i = 0 To 5
                    Define_ACC5100.DisCurve.Points(i).X = Define_ACC5100.BigConfig_RDCurve.ConfigList(48 + i).IndataValue
                    Define_ACC5100.DisCurve.Points(i).Y = Define_ACC5100.BigConfig_RDCurve.ConfigList(54 + i).IndataValue
                Next
        End Select
        ' Stored X is hundredths of the displayed X, e.g. 2500 shows as 25; Y is copied unchanged.
        ' IsLoad is still False, so these writes do not reach the chart.
        For i = 0 To 5
            XNums(i).Value = Define_ACC5100.DisCurve.Points(i).X / 100
            YNums(i).Value = Define_ACC5100.DisCurve.Points(i).Y
        Next

        CurrentPoint = -1

        ' Fills the series before IsLoad turns True, because the handlers write into existing
        ' series points by index.
        Refurbish_display()

        IsLoad = True

    End Sub

    Private Sub SetNumsPoint_Value()
        If Define_ACC5100.Curve_CommBox.SelectedIndex = 2 Then                         '增压
            For Each XNum As NumericUpDown In XNums
                XNum.DecimalPlaces = 1
                XNum.Increment = 0.1         '增压
            Next
            For i = 0 To 7
                XNums(i).Value = Define_ACC5100.DisCurve.Points(i).X / 10                                 'X轴
                YNums(i).Value = Define_ACC5100.DisCurve.Points(i).Y                                        'Y轴
            Next
        ElseIf Define_ACC5100.Curve_CommBox.SelectedIndex = 3 Then
            For Each XNum As NumericUpDown In XNums
                XNum.DecimalPlaces = 1
                XNum.Increment = 0.1
            Next
            For i = 0 To 7
                XNums(i).Value = Define_ACC5100.DisCurve.Points(i).X / 10                                 'X轴
                YNums(i).Value = Define_ACC5100.DisCurve.Points(i).Y                                        'Y轴
            Next
        Else
            For i = 0 To 7
                XNums(i).Value = Define_ACC5100.DisCurve.Points(i).X                                 'X轴
                YNums(i).Value = Define_ACC5100.DisCurve.Points(i).Y                                        'Y轴
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the series from the six boxes and fits both axes; called once from Load.
    ''' </summary>
    Private Sub Refurbish_display()

        AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()

        ' Maxima restart at 50, so the bottom axis reaches at least 55 and the left at least 60;
        ' e.g. largest X 200 gives a bottom axis of -5 to 220, and largest Y 3000 gives a left
        ' axis of -5 to 3600.
        MaxX = 50
        MaxY = 50
        'XY轴刷新显示

        For i As Byte = 0 To XYNums - 1
            ' Points are added in box order, so series index i matches XNums(i) and YNums(i).
            AxTChart1.Series(0).AddXY(XNums(i).Value, YNums(i).Value, "", 255)
            If MaxX < XNums(i).Value Then MaxX = XNums(i).Value
            If MinX > XNums(i).Value Then MinX = XNums(i).Value

            If MaxY < YNums(i).Value Then MaxY = YNums(i).Value
            If MinY > YNums(i).Value Then MinY = YNums(i).Value
        Next

        AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
        AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.2)
        AxTChart1.Series(0).Cursor = 2020
    End Sub

    Private Sub AxTChart1_OnMouseDown(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' Clicked gives the index of the point under the cursor or a negative value; zoom is off
        ' while a point is held, so dragging moves the point instead of drawing a zoom box.
        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y)     '获得单击的点
        If (CurrentPoint < 0) Then AxTChart1.Zoom.Enable = True Else AxTChart1.Zoom.Enable = False
    End Sub

    Private Sub AxTChart1_OnMouseMove(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        With AxTChart1.Series(0)
            If (CurrentPoint > -1) Then                  '将单击的点的数据定位到当前鼠标位置
                With AxTChart1.Series(0)
                    If (CurrentPoint > -1) Then             '当选中某个柱体时也可以按鼠标改变Y值
                        ' Y clamp: above 6000 becomes 6000 and below 0 becomes 0, e.g. a cursor at
                        ' -3 gives 0; the middle branch applies only when the left axis minimum is
                        ' above 0.
                        If (.YScreenToValue(e.y) > MaxY_Value) Then .PointValue(CurrentPoint) = MaxY_Value _
                        Else If ((.YScreenToValue(e.y) < AxTChart1.Axis.Left.Minimum And .YScreenToValue(e.y) > 0)) Then .PointValue(CurrentPoint) = AxTChart1.Axis.Left.Minimum _
                        Else If (.YScreenToValue(e.y) < MinY_Value) Then .PointValue(CurrentPoint) = MinY_Value _
                        Else .PointValue(CurrentPoint) = .YScreenToValue(e.y)

                        ' X is compared after formatting to a whole number and is clamped to
                        ' 0..300 the same way; otherwise the raw converted X is stored.
                        If ((Format(.XScreenToValue(e.x), "0") > MaxX_Value)) Then .ValueLists.Items(0).Value(CurrentPoint) = MaxX_Value _
                        Else If (Format(.XScreenToValue(e.x), "0") < AxTChart1.Axis.Bottom.Minimum And Format(.XScreenToValue(e.x), "0") > 0) Then .ValueLists.Items(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum _
                        Else If (Format(.XScreenToValue(e.x), "0.0") < MinX_Value) Then .ValueLists.Items(0).Value(CurrentPoint) = MinX_Value _
                        Else .ValueLists.Items(0).Value(CurrentPoint) = .XScreenToValue(e.x)
                        ' Stops points crossing: a point dragged left of its predecessor takes the
                        ' predecessor's X, and one dragged past its successor takes the
                        ' successor's X; e.g. with neighbours at 40 and 60, a cursor at 75 gives
                        ' 60.
                        If ((CurrentPoint > 0) And (.ValueLists.Items(0).Value(CurrentPoint - 1) > Format(.XScreenToValue(e.x), "0"))) Then .ValueLists.Items(0).Value(CurrentPoint) = .ValueLists.Items(0).Value(CurrentPoint - 1) _
                        Else If ((CurrentPoint < XYNums - 1) And (.ValueLists.Items(0).Value(CurrentPoint + 1) < Format(.XScreenToValue(e.x), "0"))) Then .ValueLists.Items(0).Value(CurrentPoint) = .ValueLists.Items(0).Value(CurrentPoint + 1)
                        AxTChart1.Repaint()
                        ' Writing the boxes fires their ValueChanged handlers, which repeat the
                        ' series update, the neighbour ordering and the axis scaling; X is rounded
                        ' to a whole number here, so a drag drops any fraction.
                        XNums(CurrentPoint).Value = Format(.ValueLists.Items(0).Value(CurrentPoint), "0")
                        YNums(CurrentPoint).Value = .PointValue(CurrentPoint)
                    End If
                End With
            End If
        End With
    End Sub

    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        ' Ends the drag; the next mouse down decides again whether zoom is enabled.
        CurrentPoint = -1
        AxTChart1.Repaint()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' ConfigList is left as it was loaded.
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Writes the boxes back into the same block Load read, with X multiplied by 100, e.g. 12.5
        ' becomes 1250; a Tag outside 0 to 3 writes nothing before closing.
        Select Case frmTagStr                                            '设定控件的新点值(frmTagStr为点数据)->获取值
            Case 0
                If Define_ACC5100.RDIndex = 0 Then
                    For i = 0 To 5
                        Define_ACC5100.BigConfig_RDCurve.ConfigList(0 + i).IndataValue = XNums(i).Value * 100
                        Define_ACC5100.BigConfig_RDCurve.ConfigList(6 + i).IndataValue = YNums(i).Value
                    Next
                Else
                    For i = 0 To 5
                        Define_ACC5100.BigConfig_RDCurve.ConfigList(12 + i).IndataValue = XNums(i).Value * 100
                        Define_ACC5100.BigConfig_RDCurve.ConfigList(18 + i).IndataValue = YNums(i).Value
                    Next
                End If
            Case 1
                For i = 0 To 5
                    Define_ACC5100.BigConfig_RDCurve.ConfigList(24 + i).IndataValue = XNums(i).Value * 100
                    Define_ACC5100.BigConfig_RDCurve.ConfigList(30 + i).IndataValue = YNums(i).Value
                Next
            Case 2
                For i = 0 To 5
                    Define_ACC5100.BigConfig_RDCurve.ConfigList(36 + i).IndataValue = XNums(i).Value * 100
                    Define_ACC5100.BigConfig_RDCurve.ConfigList(42 + i).IndataValue = YNums(i).Value
                Next
            Case 3
                For i = 0 To 5
                    Define_ACC5100.BigConfig_RDCurve.ConfigList(48 + i).IndataValue = XNums(i).Value * 100
                    Define_ACC5100.BigConfig_RDCurve.ConfigList(54 + i).IndataValue = YNums(i).Value
                Next
        End Select
        Me.Close()
    End Sub

    Private Sub NumericUpDown8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged
        Dim MaxValue, MinValue As Integer  '当前表的X轴最大 小值
        Dim i As Byte
        Dim NumIndex As Byte
        If Not IsLoad Then Exit Sub
        With CType(sender, NumericUpDown)
            ' Point index comes from the last character of the name, so NumericUpDown1..6 give
            ' 0..5; this depends on single-digit suffixes.
            NumIndex = Strings.Right(.Name, 1) - 1
            i = NumIndex
            ' Ordering pass: later boxes are pushed up to the previous value plus 1 (capped at
            ' 300) and earlier boxes down to the next value minus 1 (floored at 0). Each push
            ' fires that box's handler, so the cascade continues; e.g. 10,20,30,40,50,60 with the
            ' second box set to 35 becomes 10,35,36,40,50,60.
            If (NumIndex = 0) Then
                If (XNums(NumIndex).Value >= XNums(NumIndex + 1).Value) Then
                    For j = NumIndex To 4
                        If (XNums(j).Value >= XNums(j + 1).Value) Then XNums(j + 1).Value = Math.Min(XNums(j).Value + 1, XNums(j + 1).Maximum)
                    Next
                End If
            End If
            If ((NumIndex > 0) And (NumIndex < XYNums - 1)) Then
                For j = NumIndex To 4
                    If (XNums(j).Value >= XNums(j + 1).Value) Then XNums(j + 1).Value = Math.Min(XNums(j).Value + 1, XNums(j + 1).Maximum)
                    If (XNums(j).Value <= XNums(j - 1).Value) Then XNums(j - 1).Value = Math.Max(XNums(j).Value - 1, XNums(j - 1).Minimum)
                Next
            End If
            If (NumIndex = XYNums - 1) Then
                If (XNums(NumIndex).Value <= XNums(NumIndex - 1).Value) Then XNums(NumIndex - 1).Value = Math.Max(XNums(NumIndex).Value - 1, XNums(NumIndex - 1).Minimum)
            End If
            With AxTChart1.Series(0)              '有点的变化都需要将将和低轴数据画出来
                ' Only the edited point's X is copied here; neighbours moved above reach the
                ' series through their own handler calls.
                .ValueLists.Items(0).Value(NumIndex) = XNums(NumIndex).Value
            End With

            ' MaxValue and MinValue are Integers starting at 0, so box values are rounded on
            ' assignment, and MinValue stays 0 because no box can go negative.
            For NumIndex = 0 To XYNums - 1
                If (CInt(MaxValue) < XNums(NumIndex).Value) Then MaxValue = XNums(NumIndex).Value
                If (CInt(MinValue) > XNums(NumIndex).Value) Then MinValue = XNums(NumIndex).Value
            Next
            If (Not (MaxX = MaxValue)) Or (Not (MinX = MinValue)) Then
                MaxX = MaxValue
                MinX = MinValue
                If (MaxY < 50) Then MaxY = 50
                ' The bottom axis is rescaled only when the span exceeds 20, and unlike
                ' Refurbish_display there is no floor of 50; e.g. a largest X of 100 gives -5 to
                ' 110.
                If (MaxX - MinX > 20) Then AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
            End If
            If (i + 1 = XYNums) Then SetOtherValue()      '联动设置其他的曲线

            AxTChart1.Repaint()

        End With

    End Sub

    Private Sub NumericUpDown16_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged
        Dim MaxValue, MinValue As Integer  '当前表的Y轴最大 小值
        Dim i As Byte
        Dim NumIndex As Byte
        If Not IsLoad Then Exit Sub
        With CType(sender, NumericUpDown)
            ' "NumericUpDown" is 13 characters, so Mid from 14 takes the numeric suffix;
            ' subtracting 9 maps NumericUpDown9..14 to 0..5, e.g. NumericUpDown12 gives 3.
            NumIndex = Mid(.Name, 14, Len(.Name) - 13) - 9
            ' Y values need no ordering, so the new value goes straight into the series.
            AxTChart1.Series(0).PointValue(NumIndex) = YNums(NumIndex).Value

            i = NumIndex
            For NumIndex = 0 To XYNums - 1
                If (CInt(MaxValue) < YNums(NumIndex).Value) Then MaxValue = YNums(NumIndex).Value
                If (CInt(MinValue) > YNums(NumIndex).Value) Then MinValue = YNums(NumIndex).Value
            Next

            If (Not (MaxY = MaxValue)) Or (Not (MinY = MinValue)) Then
                MaxY = MaxValue
                MinY = MinValue
                If (MaxY < 50) Then MaxY = 50
                ' Uses factor 1.1 where load used 1.2; e.g. a largest Y of 3000 gives -5 to 3300,
                ' and small curves still reach at least 55.
                AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.1)
            End If
            If (i + 1 = XYNums) Then SetOtherValue()
            AxTChart1.Repaint()
        End With

    End Sub

    Private Sub NumericUpDown8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp
        Dim NumIndex As Byte
        Dim FocusIndex As Byte
        ' Enter in an X box moves focus to the Y box of the same point and selects its text from
        ' the start.
        If e.KeyCode = Keys.Enter Then
            NumIndex = Strings.Right(CType(sender, NumericUpDown).Name, 1) - 1
            FocusIndex = NumIndex
            YNums(FocusIndex).Focus()               'Y轴联动焦点选择
            YNums(FocusIndex).Select(0, Len(YNums(FocusIndex).Value))
        End If
    End Sub

    Private Sub NumericUpDown16_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown9.KeyUp, NumericUpDown10.KeyUp, NumericUpDown11.KeyUp, NumericUpDown12.KeyUp, NumericUpDown13.KeyUp, NumericUpDown14.KeyUp
        Dim NumIndex As Byte
        If e.KeyCode = Keys.Enter Then
            With CType(sender, NumericUpDown)
                NumIndex = Mid(.Name, 14, Len(.Name) - 13) - 9
                ' Enter in a Y box moves to the next point's X box; on the last point (index 5),
                ' focus stays put.
                If (NumIndex < 5) Then                                            'X轴联动焦点选择
                    XNums(NumIndex + 1).Focus()
                    XNums(NumIndex + 1).Select(0, Len(XNums(NumIndex + 1).Value))
                End If
            End With
        End If
    End Sub

    Private Sub SetOtherValue()

    End Sub

    Private Function GetXYnums() As Byte
        Dim i As Integer = 7
        Do While i >= 1
            If (Define_ACC5100.DisCurve.Points(i).X <> Define_ACC5100.DisCurve.Points(i - 1).X) Or (Define_ACC5100.DisCurve.Points(i).Y <> Define_ACC5100.DisCurve.Points(i - 1).Y) Then
                Exit Do
            End If
            i -= 1
        Loop
        GetXYnums = i + 1
    End Function

    ''' <summary>
    ''' Sets the captions for the current language: simplified Chinese, traditional Chinese, or
    ''' English for any other setting.
    ''' </summary>
    Private Sub Linguister()
        If (NorleNix.Common.Language = NorleNix.Common._Language.简体中文) Then
            ' The title is the generic curve title when Tag is above 0 or BitDataN(BitData(0), 15)
            ' is true; otherwise it is the low-pressure title for RDIndex 0 and the high-pressure
            ' title for any other RDIndex.
            If ((frmTagStr > 0)) Then Me.Text = "容调曲线设置" _
            Else If Common_ACC5100.BitDataN(Define_ACC5100.BitData(0), 15) Then Me.Text = "容调曲线设置" _
            Else If (Define_ACC5100.RDIndex = 0) Then Me.Text = "低压容调曲线设置" _
            Else Me.Text = "高压容调曲线设置"

            Button1.Text = "确定"               '按键
            Button2.Text = "取消"

            GroupBox2.Text = "坐标值"
            ' The note tells the user that X is pressure and Y is speed, with pressure rising from
            ' point 0; the X handler enforces that order.
            Label1.Text = "注：X代表压力 Y代表转速，从第0个点开始设，压力依次递增"
            AxTChart1.Header.Text.ControlDefault(0) = "压力-转速"
        ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.繁体中文) Then
            If ((frmTagStr > 0)) Then Me.Text = "容調曲線設置" _
            Else If Common_ACC5100.BitDataN(Define_ACC5100.BitData(0), 15) Then Me.Text = "容調曲線設置" _
            Else If (Define_ACC5100.RDIndex = 0) Then Me.Text = "低壓容調曲線設置" _
            Else Me.Text = "高壓容調曲線設置"

            Button1.Text = "確定"               '按键
            Button2.Text = "取消"

            GroupBox2.Text = "坐標值"
            Label1.Text = "註：X代表壓力 Y代表轉速，從第0個點開始設，壓力依次遞增"
            AxTChart1.Header.Text.ControlDefault(0) = "壓力-轉速"

        Else
            ' The English captions use the same three-way title rule as the Chinese branches.
            If ((frmTagStr > 0)) Then Me.Text = "CapacityAdj.Curve Set" _
            Else If Common_ACC5100.BitDataN(Define_ACC5100.BitData(0), 15) Then Me.Text = "CapacityAdj.Curve Set" _
            Else If (Define_ACC5100.RDIndex = 0) Then Me.Text = "CapacityAdj.Curve Set.LowPress" _
            Else Me.Text = "CapacityAdj.Curve Set.HighPress"

            Button1.Text = "Ok"               '按键
            Button2.Text = "Cancel"

            GroupBox2.Text = "Coordinate"
            Label1.Text = "Remark:X represents pressure, Y represents speed, set from the zero point, the pressure gradually increases in sequence"
            AxTChart1.Header.Text.ControlDefault(0) = "Press.-Speed"
        End If

    End Sub

End Class
