''' <summary>
''' Dialog for viewing and editing a sensor calibration curve of up to eight X/Y points, shown both
''' in sixteen NumericUpDown controls and as a draggable TeeChart series. On load, Initial_Caure
''' fills the shared DisCurve points, either from built-in string tables or from consecutive
''' BigConfig_Sensor entries chosen by the form's Tag. SetNumsPoint_Value then copies those points
''' into the controls, and GetXYnums picks the point count that drives the chart. The ValueChanged
''' and mouse handlers keep the controls and the series in step; IsLoad mutes the handlers during
''' bulk updates, and SetOtherValue pads unused slots with the last active point. Button3 cycles the
''' Y unit and rescales everything, while Button1 converts the shown values back to stored units,
''' writes them into BigConfig_Sensor and closes; the shared Curve_Type, Curve_MPa and Curve_CommBox
''' decide table, unit, decimals and X scaling throughout.
''' </summary>
Public Class Frm_curve
    ''' <summary>
    ''' Each Edit_*_Curve table is filled by Initial_Caure as a two-row string array. Row 0 holds
    ''' the eight X values and row 1 the eight Y values for one column, each number in its own
    ''' 5-character slot. This table is read only for Curve_Type 1 when the selection index is not
    ''' 1, 2 or 3.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String '油压电阻曲线
    ''' <summary>
    ''' Read only for Curve_Type 0, using the same two-row, 5-character-slot layout, with the column
    ''' chosen by the selection index.
    ''' </summary>
    Public Edit_TemIn_Curve(,) As String '水温电阻曲线
    ''' <summary>
    ''' Read for both Curve_Type 2 and Curve_Type 3, which therefore start from the same default
    ''' points and differ only in the unit label.
    ''' </summary>
    Public Edit_FuelIn_Curve(,) As String '辅助“通用量程”曲线
    Public Edit_MPaIn_Curve(,) As String '压力电阻曲线
    ''' <summary>
    ''' Sized with just columns 0 and 1, unlike the sixteen columns of the other tables.
    ''' </summary>
    Public Edit_FlowIn_Curve(,) As String '频率曲线
    Public Edit_FlowGeneral_Curve(,) As String '通用量程曲线
    ''' <summary>
    ''' Holds -1 when no point is being dragged. OnMouseDown sets it from the series hit test and
    ''' OnMouseUp resets it, and OnMouseMove edits the series only while it is above -1.
    ''' </summary>
    Private CurrentPoint As Short 'Marker point index
    ''' <summary>
    ''' Copy of the form's Tag taken during Load. The texts "0" to "9" select the configuration
    ''' entries of sensors 1 to 10; any other value falls back to sensor 1.
    ''' </summary>
    Private frmTagStr As String
    ''' <summary>
    ''' Refurbish_display resets MaxX and MaxY to 0 before each redraw but leaves MinX and MinY,
    ''' which start at 0, so there they can only move lower. The X and Y ValueChanged handlers later
    ''' overwrite all four.
    ''' </summary>
    Private MaxX As Double ' 自动范围时，最大x,最小x,最大y,最小y
    Private MinX As Double
    Private MaxY As Double
    Private MinY As Double
    ''' <summary>
    ''' Built in Load so that index i pairs NumericUpDown(i+1) for X with NumericUpDown(i+9) for Y.
    ''' The handlers derive i from the control names, so this order must match the numbering.
    ''' </summary>
    Private XNums As NumericUpDown() 'numeric x array
    Private YNums As NumericUpDown() 'numeric y array
    ''' <summary>
    ''' False until Load finishes, and again during Button4's bulk copy. While it is false, both
    ''' ValueChanged handlers return at once, so values set in bulk are not pushed one by one into
    ''' the chart.
    ''' </summary>
    Private IsLoad As Boolean = False

    ''' <summary>
    ''' Number of active points, taken from ComboBox1's text. Drawing, clamping and visibility loops
    ''' stop at XYNums - 1, and slots XYNums to 7 are padding that repeats the last active point.
    ''' </summary>
    Private XYNums As Byte

    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs on every close, whether from Button1, Button2 or the window frame. The shared MPa
        ' flag is therefore off for the next opening unless the caller sets it again.
        Curve_MPa = False
    End Sub
    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The arrays must exist before anything else in Load, because Initial_Caure,
        ' SetNumsPoint_Value and the combo handler all index into them.
        XNums = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}
        YNums = New NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}
        Linguister()
        Me.Text = Curve_Caption
        frmTagStr = Me.Tag
        ' The Y minimum is -50 for Curve_Type 0 and 0 otherwise, with a maximum of 9000 in both
        ' cases. NumericUpDown throws when Value is set outside these bounds, so every later Y
        ' assignment must land inside them; MouseMove floors dragged values at the same two
        ' minimums.
        If Curve_Type = 0 Then
            For Each tmpNumericUpDown In YNums

                tmpNumericUpDown.Minimum = -50 '设置NumericXY范围
            Next
            For Each tmpNumericUpDown In YNums
                tmpNumericUpDown.Maximum = 9000
            Next
        Else
            For Each tmpNumericUpDown In YNums

                tmpNumericUpDown.Minimum = 0 '设置NumericXY范围
            Next
            For Each tmpNumericUpDown In YNums
                tmpNumericUpDown.Maximum = 9000
            Next

        End If

        ' The chart title is the item currently selected in the shared combo box, whose index also
        ' decides the X scaling everywhere below.
        Me.AxTChart1.Header.Text.ControlDefault(0) = Curve_CommBox.SelectedItem
        ' Selections 2 and 3 are the ones whose X values are stored in tenths, so the bottom axis
        ' shows one decimal. Every other selection shows whole numbers for both the series marks
        ' and the X axis.
        If Curve_CommBox.SelectedIndex = 2 Then
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
        Else
            AxTChart1.Series(0).ValueFormat = "0"
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "0"

        End If
        ' In MPa mode the Y values are in tenths, so the series marks and the Y controls switch to
        ' one decimal before any fractional value such as 1.5 is assigned.
        If Curve_MPa Then
            AxTChart1.Series(0).ValueFormat = "##0.0"
            For Each tmpNumericUpDown In YNums

                tmpNumericUpDown.DecimalPlaces = 1 '设置NumericXY保留一位小数
                tmpNumericUpDown.Increment = 0.1 '设置NumericXY增量为0.1
            Next
        End If


        ' The order matters. Initial_Caure fills DisCurve and sets the unit labels,
        ' SetNumsPoint_Value copies the points into the controls, and only then is the point count
        ' chosen from those points.
        Call Initial_Caure()
        Call SetNumsPoint_Value()
        Me.CurrentPoint = -1
        ' GetXYnums counts points up to the trailing run of repeats. Setting the combo text to
        ' that count, when it matches one of its items, raises ComboBox1_SelectedIndexChanged,
        ' which sets XYNums, hides the padding slots and draws the chart.
        Me.ComboBox1.Text = GetXYnums()
        ' Set last, so that every Value assignment made above, including the padding done through
        ' the combo handler, bypasses the ValueChanged handlers.
        IsLoad = True
    End Sub
    ''' <summary>
    ''' Copies the eight DisCurve points into the controls. X is divided by 10 for selections 2 and
    ''' 3, and Y is divided by 10 in MPa mode. Example: stored X 125 and Y 15 at selection 2 with
    ''' MPa on gives 12.5 and 1.5.
    ''' </summary>
    Private Sub SetNumsPoint_Value()
        Dim up As Byte
        If Curve_CommBox.SelectedIndex = 2 Then

            ' The X controls switch to one decimal before the divided values arrive, so a value
            ' like 12.5 is shown as 12.5 and not rounded for display.
            For Each tmpNumericUpDown In XNums
                tmpNumericUpDown.DecimalPlaces = 1 '设置NumericXY保留一位小数
                tmpNumericUpDown.Increment = 0.1 '设置NumericXY增量为0.1
            Next
            If Curve_MPa Then
                For up = 0 To 7
                    Me.XNums(up).Value = DisCurve.Points(up).X / 10
                    Me.YNums(up).Value = DisCurve.Points(up).Y / 10
                Next
            Else
                For up = 0 To 7
                    Me.XNums(up).Value = DisCurve.Points(up).X / 10
                    Me.YNums(up).Value = DisCurve.Points(up).Y
                Next
            End If

        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            For Each tmpNumericUpDown In XNums
                tmpNumericUpDown.DecimalPlaces = 1 '设置NumericXY保留一位小数
                tmpNumericUpDown.Increment = 0.1 '设置NumericXY增量为0.1
            Next
            If Curve_MPa Then
                For up = 0 To 7
                    Me.XNums(up).Value = DisCurve.Points(up).X / 10
                    Me.YNums(up).Value = DisCurve.Points(up).Y / 10
                Next
            Else
                For up = 0 To 7
                    Me.XNums(up).Value = DisCurve.Points(up).X / 10
                    Me.YNums(up).Value = DisCurve.Points(up).Y
                Next
            End If

        Else

            If Curve_MPa Then
                For up = 0 To 7
                    ' For selections other than 2 and 3, X goes into the control unchanged.
                    ' Example: a table X of 86 shows as 86.
                    Me.XNums(up).Value = DisCurve.Points(up).X
                    Me.YNums(up).Value = DisCurve.Points(up).Y / 10
                Next
            Else
                For up = 0 To 7
                    Me.XNums(up).Value = DisCurve.Points(up).X
                    Me.YNums(up).Value = DisCurve.Points(up).Y
                Next
            End If
        End If

        If Curve_MPa Then
            For up = 0 To 7
                Me.YNums(up).Value = DisCurve.Points(up).Y * 0.1
            Next
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the series from the first XYNums control pairs and fits both axes with margins.
    ''' Example: X from 0 to 200 and Y from 0 to 1000, with MinX and MinY at 0, gives a bottom axis
    ''' of -5 to 220 and a left axis of -5 to 1200.
    ''' </summary>
    Private Sub Refurbish_display()
        ' Clipping keeps points that fall outside the current axis range from being painted beyond
        ' the chart's plotting area.
        Me.AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        MaxX = 0
        MaxY = 0
        Dim up As Byte
        For up = 0 To Me.XYNums - 1

            ' Each point is added with an empty label and colour 255. Values are read from the
            ' controls, so the chart always shows what the controls hold in display units.
            AxTChart1.Series(0).AddXY(Me.XNums(up).Value, Me.YNums(up).Value, "", 255)

            If MaxX < Me.XNums(up).Value Then MaxX = Me.XNums(up).Value
            If MinX > Me.XNums(up).Value Then MinX = Me.XNums(up).Value
            If MaxY < Me.YNums(up).Value Then MaxY = Me.YNums(up).Value
            If MinY > Me.YNums(up).Value Then MinY = Me.YNums(up).Value
        Next
        ' Below the lowest value the axes get 80 percent minus 5; above the highest, 10 percent on
        ' X and 20 percent on Y.
        AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
        AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.2)
        AxTChart1.Series(0).Cursor = 2020  '设置序列可点击

    End Sub
    Private Sub AxTChart1_OnMouseDown(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' Clicked returns the index of the series point under the cursor, or -1 when no point is
        ' hit.
        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y) 'get index of point to drag
        ' Zoom stays on only when the press lands on empty chart space. Pressing on a point
        ' disables it, so the drag moves the point instead of drawing a zoom rectangle.
        If CurrentPoint < 0 Then
            AxTChart1.Zoom.Enable = True
        Else
            AxTChart1.Zoom.Enable = False
        End If
    End Sub

    Private Sub AxTChart1_OnMouseMove(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        ' While a point is held, this maps the pointer to chart values, clamps Y and X, keeps X in
        ' order between the neighbours, and then mirrors the result into the point's controls.
        Dim xSeries As TeeChart.ISeries = AxTChart1.Series(0)
        If CurrentPoint > -1 Then
            ' Y is clamped to the visible axis. A negative value is floored at 0 for every
            ' Curve_Type except 0, and at -50 for Curve_Type 0, the Y controls' minimums.
            If xSeries.YScreenToValue(e.y) > AxTChart1.Axis.Left.Maximum Then
                xSeries.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Maximum

            ElseIf xSeries.YScreenToValue(e.y) < AxTChart1.Axis.Left.Minimum And xSeries.YScreenToValue(e.y) > 0 Then
                ' The branches are tested in order, so only a positive value below the axis
                ' minimum is raised to that minimum here. Examples: with an axis minimum of 10, a
                ' pointer at 4 gives 10; for Curve_Type 1, -3 gives 0; for Curve_Type 0, -30 is
                ' kept and -70 becomes -50.
                xSeries.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Minimum
            ElseIf xSeries.YScreenToValue(e.y) < 0 And Curve_Type <> 0 Then
                xSeries.PointValue(CurrentPoint) = 0
            ElseIf xSeries.YScreenToValue(e.y) < -50 And Curve_Type = 0 Then

                xSeries.PointValue(CurrentPoint) = -50
            ElseIf xSeries.YScreenToValue(e.y) < -32768 And frmTagStr <> 0 Then

                xSeries.PointValue(CurrentPoint) = -32768
            Else
                xSeries.PointValue(CurrentPoint) = xSeries.YScreenToValue(e.y)
            End If

            ' The comparisons use the pointer X rounded to a whole number, but the final branch
            ' stores the unrounded value. X is capped at the axis maximum, a positive value below
            ' the axis minimum is raised to it, and any negative value becomes 0.
            If CDbl(Format(xSeries.XScreenToValue(e.x), "0")) > AxTChart1.Axis.Bottom.Maximum Then
                xSeries.ValueLists.Items(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Maximum
            ElseIf CDbl(Format(xSeries.XScreenToValue(e.x), "0")) < AxTChart1.Axis.Bottom.Minimum And CDbl(Format(xSeries.XScreenToValue(e.x), "0")) > 0 Then
                xSeries.ValueLists.Items(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
            ElseIf CDbl(Format(xSeries.XScreenToValue(e.x), "0")) < 0 Then
                xSeries.ValueLists.Items(0).Value(CurrentPoint) = 0
            Else
                xSeries.ValueLists.Items(0).Value(CurrentPoint) = xSeries.XScreenToValue(e.x)
            End If

            ' This keeps the X values non-decreasing. A point dragged past a neighbour is snapped
            ' onto that neighbour's X. Example: with neighbours at 50 and 86, a drag to 40 stores
            ' 50 and a drag to 90 stores 86; the first and last points only check their single
            ' inner neighbour.
            If CurrentPoint > 0 AndAlso xSeries.ValueLists.Items(0).Value(CurrentPoint - 1) > CDbl(Format(xSeries.XScreenToValue(e.x), "0")) Then
                xSeries.ValueLists.Items(0).Value(CurrentPoint) = xSeries.ValueLists.Items(0).Value(CurrentPoint - 1)
            ElseIf CurrentPoint < XYNums - 1 AndAlso xSeries.ValueLists.Items(0).Value(CurrentPoint + 1) < CDbl(Format(xSeries.XScreenToValue(e.x), "0")) Then
                xSeries.ValueLists.Items(0).Value(CurrentPoint) = xSeries.ValueLists.Items(0).Value(CurrentPoint + 1)
            End If
            Me.AxTChart1.Repaint()

            ' Writing the controls raises their ValueChanged handlers, because IsLoad is true.
            ' Those handlers clamp X against the neighbours again, rescale the axes and, for the
            ' last active point, refresh the padding slots through SetOtherValue.
            XNums(CurrentPoint).Value = xSeries.ValueLists.Items(0).Value(CurrentPoint)
            YNums(CurrentPoint).Value = xSeries.PointValue(CurrentPoint)
        End If
        xSeries = Nothing
    End Sub

    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        CurrentPoint = -1 'This prevents dragging without pressing the mouse button
        Me.AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Rebuilds the default tables and then fills DisCurve either from a table column or from
    ''' configuration entries. It also sets Button3 visibility and both unit annotations according
    ''' to Curve_Type and the shared selection.
    ''' </summary>
    Private Sub Initial_Caure()

        ' Every string holds eight numbers, read as Mid(s, i*5+1, 5) followed by Val. Example: in
        ' "    0   21   28 ...", slot 1 is "   21", which gives 21. Each number must stay inside
        ' its own 5-character slot, because Val skips blanks and would join digits from two
        ' neighbouring numbers.
        ReDim Edit_TemIn_Curve(1, 15)
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300" '水温
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300" '水温
        Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300" '水温
        Edit_TemIn_Curve(0, 3) = "    0   21   28   39   56  116  258  300" '水温
        Edit_TemIn_Curve(0, 4) = "    0   32   64   96  128  192  256  480" '油温
        Edit_TemIn_Curve(0, 5) = "    0   47   77  133  246  480  480  480" '涡轮增压油温
        Edit_TemIn_Curve(0, 6) = "   13   18   23   32   41   61  102  220" '进气温度
        Edit_TemIn_Curve(0, 7) = "   55   76  106  197  426  952  952  952" '排温
        Edit_TemIn_Curve(0, 8) = "    0   21   28   39   56  116  258  300" '电缆温度
        Edit_TemIn_Curve(0, 9) = "    0   17   28   36   64  128  288  732" '铁芯温度
        Edit_TemIn_Curve(0, 10) = "  19   32   56   77  106  217  327  508" '电子调速器温度
        Edit_TemIn_Curve(0, 11) = "  80   91  102  112  122  133  143  154" '速度分段1
        Edit_TemIn_Curve(0, 12) = "  39   45   51   57   62   68   74   80" '速度分段2
        Edit_TemIn_Curve(0, 13) = " 803  910 1016 1121 1225 1328 1430 1536" '速度分段3
        Edit_TemIn_Curve(0, 14) = "   0   21   28   39   56  116  258  300" '通道14
        Edit_TemIn_Curve(0, 15) = "   0   21   28   39   56  116  258  300" '通道15
        Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20" '水温
        Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20" '水温
        Edit_TemIn_Curve(1, 2) = "  140  110  100   90   80   60   40   20" '水温
        Edit_TemIn_Curve(1, 3) = "  140  110  100   90   80   60   40   20" '水温
        Edit_TemIn_Curve(1, 4) = "  163  110   85   73   64   53   44   35" '油温
        Edit_TemIn_Curve(1, 5) = "  140  120  100   80   60   35   35   35" '涡轮增压油温
        Edit_TemIn_Curve(1, 6) = "  120  110  100   90   80   70   60   40" '进气温度
        Edit_TemIn_Curve(1, 7) = "  140  120  100   80   60   40   40   40" '排温
        Edit_TemIn_Curve(1, 8) = "  140  110  100   90   80   60   40   20" '电缆温度
        Edit_TemIn_Curve(1, 9) = "  180  130  110  100   80   60   40   20" '铁芯温度
        Edit_TemIn_Curve(1, 10) = " 140  120  100   90   80   60   50   40" '电子调速器温度
        ' Val reads "-50" as -50. These negative Y values sit in the table read only for
        ' Curve_Type 0, the one type whose Y controls Load allows down to -50.
        Edit_TemIn_Curve(1, 11) = " -50  -23    4   31   58   85  112  140" '速度分段1
        Edit_TemIn_Curve(1, 12) = " -50  -23    4   31   58   85  112  140" '速度分段2
        Edit_TemIn_Curve(1, 13) = " -50  -23    4   31   58   85  112  140" '速度分段3
        Edit_TemIn_Curve(1, 14) = " 140  110  100   90   80   60   40   20" '通道14
        Edit_TemIn_Curve(1, 15) = " 140  110  100   90   80   60   40   20" '通道15

        ' Columns are indexed by the shared selection index. A curve's Y values may fall while X
        ' rises, as in column 7; only X order is enforced by the editing handlers.
        ReDim Edit_OilIn_Curve(1, 15)
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200" '油压
        Edit_OilIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200" '油压
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200" '油压
        Edit_OilIn_Curve(0, 3) = "   15   30   50   86  100  132  168  200" '油压
        Edit_OilIn_Curve(0, 4) = "    0   16   32   48   64   96  128  176" '增压油压
        Edit_OilIn_Curve(0, 5) = "    0   10   49   88  119  149  178  240" '燃油压力
        Edit_OilIn_Curve(0, 6) = "   12   58   93  124  152  184  250  251" '进气温度
        Edit_OilIn_Curve(0, 7) = "    0   38   62  101  127  160  206  207" '排温
        Edit_OilIn_Curve(0, 8) = "   15   30   50   86  100  132  168  200" '电缆温度
        Edit_OilIn_Curve(0, 9) = "   15   24   48   88  119  149  177  200" '铁芯温度
        Edit_OilIn_Curve(0, 10) = "  25   35   59   98  134  162  192  200" '电子调速器温度
        Edit_OilIn_Curve(0, 11) = "   5   10   15   20   25   30   35   45" '速度分段1
        Edit_OilIn_Curve(0, 12) = "  15   30   50   86  100  132  168  200" '速度分段2
        Edit_OilIn_Curve(0, 13) = "  15   30   50   86  100  132  168  200" '速度分段3
        Edit_OilIn_Curve(0, 14) = "  15   30   50   86  100  132  168  200" '通道14
        Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200" '通道15
        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000" '油压
        Edit_OilIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000" '油压
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000" '油压
        Edit_OilIn_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000" '油压
        Edit_OilIn_Curve(1, 4) = "    0    0  179  241  338  503  703 1034" '增压油压
        Edit_OilIn_Curve(1, 5) = "    0    0  200  400  600  800 1000 1000" '燃油压力
        Edit_OilIn_Curve(1, 6) = "    0  200  400  600  800 1000 1000 1000" '进气温度
        Edit_OilIn_Curve(1, 7) = " 1034 1034  758  483  345  207   69    0" '排温
        Edit_OilIn_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000" '电缆温度
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000" '铁芯温度
        Edit_OilIn_Curve(1, 10) = "   0    0  200  400  600  800 1000 1000" '电子调速器温度
        Edit_OilIn_Curve(1, 11) = "   0  125  250  375  500  625 750  1000" '速度分段1
        Edit_OilIn_Curve(1, 12) = "   0  100  200  400  500  700 1000 1000" '速度分段2
        Edit_OilIn_Curve(1, 13) = "   0  100  200  400  500  700 1000 1000" '速度分段3
        Edit_OilIn_Curve(1, 14) = "   0  100  200  400  500  700 1000 1000" '通道14
        Edit_OilIn_Curve(1, 15) = "   0  100  200  400  500  700 1000 1000" '通道15

        ReDim Edit_FuelIn_Curve(1, 15)
        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200" '液位
        Edit_FuelIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200" '液位
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200" '液位
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200" '液位
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200" '油液位
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200" '燃油位
        Edit_FuelIn_Curve(0, 6) = "    5   10   15   20   25   30   35   45" '增压油液位
        ' A curve may repeat its last point to fill the eight slots. For this column, X is 4 then
        ' 126 six times and Y is 0 then 100, so GetXYnums later reports 2 active points.
        Edit_FuelIn_Curve(0, 7) = "    4  126  126  126  126  126  126  126" '废气阀位置
        Edit_FuelIn_Curve(0, 8) = "   10  180  180  180  180  180  180  180" '废气阀执行器
        Edit_FuelIn_Curve(0, 9) = "   33  240  240  240  240  240  240  240" '负载1位置
        Edit_FuelIn_Curve(0, 10) = "  18   25   41   56   72   72   72   72" '同步发电机1负载档位
        Edit_FuelIn_Curve(0, 11) = "   0   20   40   80  100  120  160  200" '通道11
        Edit_FuelIn_Curve(0, 12) = "   0   20   40   80  100  120  160  200" '通道12
        Edit_FuelIn_Curve(0, 13) = "   0   20   40   80  100  120  160  200" '通道13
        Edit_FuelIn_Curve(0, 14) = "   0   20   40   80  100  120  160  200" '通道14
        Edit_FuelIn_Curve(0, 15) = "   0   20   40   80  100  120  160  200" '通道15
        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100" '液位
        Edit_FuelIn_Curve(1, 1) = "    0   10   20   40   50   60   80  100" '液位
        Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100" '液位
        Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100" '液位
        Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100" '油液位
        Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100" '燃油位
        Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100" '增压油液位
        Edit_FuelIn_Curve(1, 7) = "    0  100  100  100  100  100  100  100" '废气阀位置
        Edit_FuelIn_Curve(1, 8) = "    0  100  100  100  100  100  100  100" '废气阀执行器
        Edit_FuelIn_Curve(1, 9) = "  100    0    0    0    0    0    0    0" '负载1位置
        Edit_FuelIn_Curve(1, 10) = " 100   75   50   25    0    0    0    0" '同步发电机1负载档位
        Edit_FuelIn_Curve(1, 11) = "   0   10   20   40   50   60   80  100" '通道11
        Edit_FuelIn_Curve(1, 12) = "   0   10   20   40   50   60   80  100" '通道12
        Edit_FuelIn_Curve(1, 13) = "   0   10   20   40   50   60   80  100" '通道13
        Edit_FuelIn_Curve(1, 14) = "   0   10   20   40   50   60   80  100" '通道14
        Edit_FuelIn_Curve(1, 15) = "   0   10   20   40   50   60   80  100" '通道15

        ReDim Edit_MPaIn_Curve(1, 15)
        Edit_MPaIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200" '压力
        Edit_MPaIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200" '压力
        Edit_MPaIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200" '压力
        Edit_MPaIn_Curve(0, 3) = "   15   30   50   86  100  132  168  200" '压力
        Edit_MPaIn_Curve(0, 4) = "   15   30   50   86  100  132  168  200" '增压压力
        Edit_MPaIn_Curve(0, 5) = "   15   30   50   86  100  132  168  200" '燃油压力
        Edit_MPaIn_Curve(0, 6) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 8) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 9) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 10) = "  15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 11) = "  15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 12) = "  15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000" '压力
        Edit_MPaIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000" '压力
        Edit_MPaIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000" '压力
        Edit_MPaIn_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000" '压力
        Edit_MPaIn_Curve(1, 4) = "    0  100  200  400  500  700 1000 1000" '增压压力
        Edit_MPaIn_Curve(1, 5) = "    0  100  200  400  500  700 1000 1000" '燃油压力
        Edit_MPaIn_Curve(1, 6) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 9) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 10) = "   0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 11) = "   0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 12) = "   0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 13) = "   0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 14) = "   0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 15) = "   0  100  200  400  500  700 1000 1000"

        ' Only two columns are created here, so indexes above 1 are out of range for this table.
        ReDim Edit_FlowIn_Curve(1, 1)
        Edit_FlowIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_FlowIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_FlowIn_Curve(1, 0) = "   15   30   50   86  100  132  168  200"
        Edit_FlowIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"

        ReDim Edit_FlowGeneral_Curve(1, 15)
        Edit_FlowGeneral_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 3) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 4) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 5) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 6) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 8) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 9) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 10) = "  15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 11) = "  15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 12) = "  15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 15) = "  15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 4) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 5) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 6) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 9) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 10) = "   0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 11) = "   0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 12) = "   0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 13) = "   0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 14) = "   0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 15) = "   0  100  200  400  500  700 1000 1000"

        Dim NI As Byte
        ' The selection index is kept as a Byte. A selection must therefore exist, and table
        ' lookups with it need it to lie between 0 and 15.
        NI = Curve_CommBox.SelectedIndex
        Dim boolSensor As Boolean
        ' Selections 1, 2 and 3 load the curve from BigConfig_Sensor entries. Any other selection
        ' loads it from column NI of the table chosen by Curve_Type.
        If Curve_CommBox.SelectedIndex = 1 Or Curve_CommBox.SelectedIndex = 2 Or Curve_CommBox.SelectedIndex = 3 Then
            boolSensor = True
        Else
            boolSensor = False
        End If
        ' Gives DisCurve eight fresh points with all coordinates at zero. A Curve_Type outside 0
        ' to 3 leaves them at zero and leaves the unit labels unchanged.
        ReDim DisCurve.Points(7)
        Dim i As Byte
        Dim ConfigSensor As Mod_Enum_ACC7200.Config_Sensor
        Dim strConfigSensor As String
        Dim ConfigSensorY As Mod_Enum_ACC7200.Config_Sensor
        Dim strConfigSensorY As String

        If Curve_Type = 1 Then
            ' Pressure curves allow unit switching through Button3. In MPa mode the Y controls
            ' take tenths before SetNumsPoint_Value assigns fractional values.
            Button3.Visible = True
            If Curve_MPa Then
                For Each tmpNumericUpDown In YNums

                    tmpNumericUpDown.DecimalPlaces = 1
                    tmpNumericUpDown.Increment = 0.1
                Next
            End If

            If Not boolSensor Then
                For i = 0 To 7
                    ' Slot i of each string supplies point i, with X from row 0 and Y from row 1
                    ' of the same column.
                    DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, NI), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_OilIn_Curve(1, NI), i * 5 + 1, 5))
                Next
            Else
                ' Tags "0" to "9" choose the member names of sensors 1 to 10. Any other tag falls
                ' back to sensor 1, and both inner fallback branches choose that same pair.
                If frmTagStr = "0" Then
                    strConfigSensor = "传感器1第1个点X电阻"
                    strConfigSensorY = "传感器1第1个点Y值"
                ElseIf frmTagStr = "1" Then
                    strConfigSensor = "传感器2第1个点X电阻"
                    strConfigSensorY = "传感器2第1个点Y值"
                ElseIf frmTagStr = "2" Then
                    strConfigSensor = "传感器3第1个点X电阻"
                    strConfigSensorY = "传感器3第1个点Y值"
                ElseIf frmTagStr = "3" Then
                    strConfigSensor = "传感器4第1个点X电阻"
                    strConfigSensorY = "传感器4第1个点Y值"
                ElseIf frmTagStr = "4" Then
                    strConfigSensor = "传感器5第1个点X电阻"
                    strConfigSensorY = "传感器5第1个点Y值"
                ElseIf frmTagStr = "5" Then
                    strConfigSensor = "传感器6第1个点X电阻"
                    strConfigSensorY = "传感器6第1个点Y值"
                ElseIf frmTagStr = "6" Then
                    strConfigSensor = "传感器7第1个点X电阻"
                    strConfigSensorY = "传感器7第1个点Y值"
                ElseIf frmTagStr = "7" Then
                    strConfigSensor = "传感器8第1个点X电阻"
                    strConfigSensorY = "传感器8第1个点Y值"
                ElseIf frmTagStr = "8" Then
                    strConfigSensor = "传感器9第1个点X电阻"
                    strConfigSensorY = "传感器9第1个点Y值"
                ElseIf frmTagStr = "9" Then
                    strConfigSensor = "传感器10第1个点X电阻"
                    strConfigSensorY = "传感器10第1个点Y值"
                Else
                    If Curve_Type = 1 Then
                        strConfigSensor = "传感器1第1个点X电阻"
                        strConfigSensorY = "传感器1第1个点Y值"
                    Else
                        strConfigSensor = "传感器1第1个点X电阻"
                        strConfigSensorY = "传感器1第1个点Y值"
                    End If

                End If

                ' Enum.Parse throws when the name is not a Config_Sensor member. The member's
                ' value is used as a list index, so the eight X values are the eight consecutive
                ' ConfigList entries starting at the X member, and likewise for Y.
                ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
                ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
                For i = 0 To 7
                    DisCurve.Points(i).X = BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue
                    DisCurve.Points(i).Y = BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue
                Next
            End If

            If Curve_MPa Then
                ' Annotation 1 holds the Y unit text. Button3 and Button1 both branch on this
                ' exact text, so it must stay one of the strings they test.
                AxTChart1.Tools.Items(1).AsAnnotation.Text = "MPa"
            Else
                AxTChart1.Tools.Items(1).AsAnnotation.Text = "kPa"
            End If

        ElseIf Curve_Type = 0 Then
            Button3.Visible = True
            If Not boolSensor Then
                For i = 0 To 7
                    ' Temperature curves start in °C, and Button3 stays visible so the unit can be
                    ' switched to °F.
                    DisCurve.Points(i).X = Val(Mid(Edit_TemIn_Curve(0, NI), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_TemIn_Curve(1, NI), i * 5 + 1, 5))
                Next
            Else
                If frmTagStr = "0" Then
                    strConfigSensor = "传感器1第1个点X电阻"
                    strConfigSensorY = "传感器1第1个点Y值"
                ElseIf frmTagStr = "1" Then
                    strConfigSensor = "传感器2第1个点X电阻"
                    strConfigSensorY = "传感器2第1个点Y值"
                ElseIf frmTagStr = "2" Then
                    strConfigSensor = "传感器3第1个点X电阻"
                    strConfigSensorY = "传感器3第1个点Y值"
                ElseIf frmTagStr = "3" Then
                    strConfigSensor = "传感器4第1个点X电阻"
                    strConfigSensorY = "传感器4第1个点Y值"
                ElseIf frmTagStr = "4" Then
                    strConfigSensor = "传感器5第1个点X电阻"
                    strConfigSensorY = "传感器5第1个点Y值"
                ElseIf frmTagStr = "5" Then
                    strConfigSensor = "传感器6第1个点X电阻"
                    strConfigSensorY = "传感器6第1个点Y值"
                ElseIf frmTagStr = "6" Then
                    strConfigSensor = "传感器7第1个点X电阻"
                    strConfigSensorY = "传感器7第1个点Y值"
                ElseIf frmTagStr = "7" Then
                    strConfigSensor = "传感器8第1个点X电阻"
                    strConfigSensorY = "传感器8第1个点Y值"
                ElseIf frmTagStr = "8" Then
                    strConfigSensor = "传感器9第1个点X电阻"
                    strConfigSensorY = "传感器9第1个点Y值"
                ElseIf frmTagStr = "9" Then
                    strConfigSensor = "传感器10第1个点X电阻"
                    strConfigSensorY = "传感器10第1个点Y值"
                Else
                    strConfigSensor = "传感器1第1个点X电阻"
                    strConfigSensorY = "传感器1第1个点Y值"
                End If
                ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
                ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
                For i = 0 To 7
                    DisCurve.Points(i).X = BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue
                    ' Only the temperature branch passes Y through Cint16 before storing it; the
                    ' other types store IndataValue as read.
                    DisCurve.Points(i).Y = Cint16(BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue)
                Next
            End If

            AxTChart1.Tools.Items(1).AsAnnotation.Text = "°C"

        ElseIf Curve_Type = 2 Then
            ' Types 2 and 3 hide Button3, so their Y unit label never changes after this point.
            Button3.Visible = False
            If Not boolSensor Then
                For i = 0 To 7
                    DisCurve.Points(i).X = Val(Mid(Edit_FuelIn_Curve(0, NI), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_FuelIn_Curve(1, NI), i * 5 + 1, 5))
                Next
            Else
                If frmTagStr = "0" Then
                    strConfigSensor = "传感器1第1个点X电阻"
                    strConfigSensorY = "传感器1第1个点Y值"
                ElseIf frmTagStr = "1" Then
                    strConfigSensor = "传感器2第1个点X电阻"
                    strConfigSensorY = "传感器2第1个点Y值"
                ElseIf frmTagStr = "2" Then
                    strConfigSensor = "传感器3第1个点X电阻"
                    strConfigSensorY = "传感器3第1个点Y值"
                ElseIf frmTagStr = "3" Then
                    strConfigSensor = "传感器4第1个点X电阻"
                    strConfigSensorY = "传感器4第1个点Y值"
                ElseIf frmTagStr = "4" Then
                    strConfigSensor = "传感器5第1个点X电阻"
                    strConfigSensorY = "传感器5第1个点Y值"
                ElseIf frmTagStr = "5" Then
                    strConfigSensor = "传感器6第1个点X电阻"
                    strConfigSensorY = "传感器6第1个点Y值"
                ElseIf frmTagStr = "6" Then
                    strConfigSensor = "传感器7第1个点X电阻"
                    strConfigSensorY = "传感器7第1个点Y值"
                ElseIf frmTagStr = "7" Then
                    strConfigSensor = "传感器8第1个点X电阻"
                    strConfigSensorY = "传感器8第1个点Y值"
                ElseIf frmTagStr = "8" Then
                    strConfigSensor = "传感器9第1个点X电阻"
                    strConfigSensorY = "传感器9第1个点Y值"
                ElseIf frmTagStr = "9" Then
                    strConfigSensor = "传感器10第1个点X电阻"
                    strConfigSensorY = "传感器10第1个点Y值"
                Else
                    strConfigSensor = "传感器1第1个点X电阻"
                    strConfigSensorY = "传感器1第1个点Y值"
                End If
                ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
                ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
                For i = 0 To 7
                    DisCurve.Points(i).X = BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue
                    DisCurve.Points(i).Y = BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue
                Next
            End If

            AxTChart1.Tools.Items(1).AsAnnotation.Text = "％"

        ElseIf Curve_Type = 3 Then
            Button3.Visible = False
            If Not boolSensor Then
                For i = 0 To 7
                    ' Type 3 reads the same table as type 2 and differs only in its unit label.
                    DisCurve.Points(i).X = Val(Mid(Edit_FuelIn_Curve(0, NI), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_FuelIn_Curve(1, NI), i * 5 + 1, 5))
                Next
            Else
                If frmTagStr = "0" Then
                    strConfigSensor = "传感器1第1个点X电阻"
                    strConfigSensorY = "传感器1第1个点Y值"
                ElseIf frmTagStr = "1" Then
                    strConfigSensor = "传感器2第1个点X电阻"
                    strConfigSensorY = "传感器2第1个点Y值"
                ElseIf frmTagStr = "2" Then
                    strConfigSensor = "传感器3第1个点X电阻"
                    strConfigSensorY = "传感器3第1个点Y值"
                ElseIf frmTagStr = "3" Then
                    strConfigSensor = "传感器4第1个点X电阻"
                    strConfigSensorY = "传感器4第1个点Y值"
                ElseIf frmTagStr = "4" Then
                    strConfigSensor = "传感器5第1个点X电阻"
                    strConfigSensorY = "传感器5第1个点Y值"
                ElseIf frmTagStr = "5" Then
                    strConfigSensor = "传感器6第1个点X电阻"
                    strConfigSensorY = "传感器6第1个点Y值"
                ElseIf frmTagStr = "6" Then
                    strConfigSensor = "传感器7第1个点X电阻"
                    strConfigSensorY = "传感器7第1个点Y值"
                ElseIf frmTagStr = "7" Then
                    strConfigSensor = "传感器8第1个点X电阻"
                    strConfigSensorY = "传感器8第1个点Y值"
                ElseIf frmTagStr = "8" Then
                    strConfigSensor = "传感器9第1个点X电阻"
                    strConfigSensorY = "传感器9第1个点Y值"
                ElseIf frmTagStr = "9" Then
                    strConfigSensor = "传感器10第1个点X电阻"
                    strConfigSensorY = "传感器10第1个点Y值"
                Else
                    strConfigSensor = "传感器1第1个点X电阻"
                    strConfigSensorY = "传感器1第1个点Y值"
                End If
                ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
                ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
                For i = 0 To 7
                    DisCurve.Points(i).X = BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue
                    DisCurve.Points(i).Y = BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue
                Next
            End If

            AxTChart1.Tools.Items(1).AsAnnotation.Text = "mm/s"

        End If
        ' Annotation 2 labels the X unit: mA for selection 2, V for selection 3, Ω otherwise.
        ' Button4 is hidden in all three cases.
        If Curve_CommBox.SelectedIndex = 2 Then
            AxTChart1.Tools.Items(2).AsAnnotation.Text = "mA"
            Button4.Visible = False
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            AxTChart1.Tools.Items(2).AsAnnotation.Text = "V"
            Button4.Visible = False
        Else
            AxTChart1.Tools.Items(2).AsAnnotation.Text = "Ω"
            Button4.Visible = False
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without touching BigConfig_Sensor; only Button1 writes the edited points there.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Converts the eight control pairs back to stored units and writes them to the X and Y entries
    ''' of the sensor chosen by the tag, then closes. The conversion applied to Y depends on
    ''' Curve_Type and on the unit currently shown in annotation 1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Byte
        Dim ConfigSensor As Mod_Enum_ACC7200.Config_Sensor
        Dim strConfigSensor As String
        Dim ConfigSensorY As Mod_Enum_ACC7200.Config_Sensor
        Dim strConfigSensorY As String
        Dim dou As Double
        If Curve_Type = 1 Then
            If AxTChart1.Tools.Items(1).AsAnnotation.Text = "psi" Then
                dou = Val(frmTagStr)
                Dim boolSensor As Boolean
                ' Val of the tag picks the sensor. A value from 0 to 9 gives sensor tag+1;
                ' example: tag "4" builds the names for sensor 5. Values outside that range fall
                ' back to sensor 1.
                If dou >= 0 And dou <= 9 Then
                    boolSensor = True
                Else
                    boolSensor = False
                End If
                If boolSensor Then
                    strConfigSensor = "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻"
                    strConfigSensorY = "传感器" & Val(frmTagStr) + 1 & "第1个点Y值"
                Else
                    If Curve_Type = 1 Then
                        strConfigSensor = "传感器1第1个点X电阻"
                        strConfigSensorY = "传感器1第1个点Y值"
                    Else
                        strConfigSensor = "传感器1第1个点X电阻"
                        strConfigSensorY = "传感器1第1个点Y值"
                    End If
                End If

                ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
                ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
                For i = 0 To 7
                    ' Selections 2 and 3 store X in tenths, reversing the division on load.
                    ' Example: 12.5 is stored as 125. Other selections store X as shown.
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    Else
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value
                    End If

                    ' From psi with the MPa flag on, Y is multiplied by 0.06895, so 145 becomes
                    ' 9.99775. Without the flag, Y is multiplied by 100 and divided by 14.5
                    ' through Cuint16, so 145 psi becomes 1000.
                    If Curve_MPa Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue = Val(YNums(i).Value * 0.06895)
                    Else
                        BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue = Cuint16(YNums(i).Value * 100 / 14.5)
                    End If
                Next
            ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "MPa" Then
                dou = Val(frmTagStr)
                Dim boolSensor As Boolean
                If dou >= 0 And dou <= 9 Then
                    boolSensor = True
                Else
                    boolSensor = False
                End If
                If boolSensor Then
                    strConfigSensor = "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻"
                    strConfigSensorY = "传感器" & Val(frmTagStr) + 1 & "第1个点Y值"
                Else
                    If Curve_Type = 1 Then
                        strConfigSensor = "传感器1第1个点X电阻"
                        strConfigSensorY = "传感器1第1个点Y值"
                    Else
                        strConfigSensor = "传感器1第1个点X电阻"
                        strConfigSensorY = "传感器1第1个点Y值"
                    End If
                End If

                ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
                ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    Else
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value
                    End If

                    ' MPa values are stored in tenths, matching the division by 10 on load.
                    ' Example: 1.0 MPa is stored as 10.
                    BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue = Cuint16(YNums(i).Value * 10)
                Next
            ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "kPa" Then
                dou = Val(frmTagStr)
                Dim boolSensor As Boolean
                If dou >= 0 And dou <= 9 Then
                    boolSensor = True
                Else
                    boolSensor = False
                End If
                If boolSensor Then
                    strConfigSensor = "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻"
                    strConfigSensorY = "传感器" & Val(frmTagStr) + 1 & "第1个点Y值"
                Else
                    If Curve_Type = 1 Then
                        strConfigSensor = "传感器1第1个点X电阻"
                        strConfigSensorY = "传感器1第1个点Y值"
                    Else
                        strConfigSensor = "传感器1第1个点X电阻"
                        strConfigSensorY = "传感器1第1个点Y值"
                    End If
                End If

                ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
                ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    Else
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value
                    End If

                    ' kPa is the stored pressure unit when the MPa flag is off, so Y is written as
                    ' shown.
                    BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue = Cuint16(YNums(i).Value)
                Next
            ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "bar" Then
                dou = Val(frmTagStr)
                Dim boolSensor As Boolean
                If dou >= 0 And dou <= 9 Then
                    boolSensor = True
                Else
                    boolSensor = False
                End If
                If boolSensor Then
                    strConfigSensor = "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻"
                    strConfigSensorY = "传感器" & Val(frmTagStr) + 1 & "第1个点Y值"
                Else
                    If Curve_Type = 1 Then
                        strConfigSensor = "传感器1第1个点X电阻"
                        strConfigSensorY = "传感器1第1个点Y值"
                    Else
                        strConfigSensor = "传感器1第1个点X电阻"
                        strConfigSensorY = "传感器1第1个点Y值"
                    End If
                End If

                ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
                ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    Else
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value
                    End If
                    ' From bar, Y is stored as shown when the MPa flag is on and multiplied by 100
                    ' otherwise. Example: 2.5 bar becomes 250.
                    If Curve_MPa Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue = Cuint16(YNums(i).Value)
                    Else
                        BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue = Cuint16(YNums(i).Value * 100)
                    End If
                Next
            End If
        ElseIf Curve_Type = 0 Then
            If AxTChart1.Tools.Items(1).AsAnnotation.Text = "°F" Then
                dou = Val(frmTagStr)
                Dim boolSensor As Boolean
                If dou >= 0 And dou <= 9 Then
                    boolSensor = True
                Else
                    boolSensor = False
                End If
                If boolSensor Then
                    strConfigSensor = "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻"
                    strConfigSensorY = "传感器" & Val(frmTagStr) + 1 & "第1个点Y值"
                Else
                    strConfigSensor = "传感器1第1个点X电阻"
                    strConfigSensorY = "传感器1第1个点Y值"
                End If

                ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
                ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    Else
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value
                    End If

                    ' °F is converted back to °C before storing. Example: 212 becomes (212 - 32) /
                    ' 1.8 = 100.
                    BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue = Cuint16((YNums(i).Value - 32) / 1.8)
                Next
            Else
                dou = Val(frmTagStr)
                Dim boolSensor As Boolean
                If dou >= 0 And dou <= 9 Then
                    boolSensor = True
                Else
                    boolSensor = False
                End If
                If boolSensor Then
                    strConfigSensor = "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻"
                    strConfigSensorY = "传感器" & Val(frmTagStr) + 1 & "第1个点Y值"
                Else
                    strConfigSensor = "传感器1第1个点X电阻"
                    strConfigSensorY = "传感器1第1个点Y值"
                End If

                ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
                ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                    Else
                        BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value
                    End If
                    ' °C is the stored temperature unit, so Y is written as shown.
                    BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue = Cuint16(YNums(i).Value)
                Next
            End If

        ElseIf Curve_Type = 2 Then
            dou = Val(frmTagStr)
            Dim boolSensor As Boolean
            If dou >= 0 And dou <= 9 Then
                boolSensor = True
            Else
                boolSensor = False
            End If
            If boolSensor Then
                strConfigSensor = "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻"
                strConfigSensorY = "传感器" & Val(frmTagStr) + 1 & "第1个点Y值"
            Else
                strConfigSensor = "传感器1第1个点X电阻"
                strConfigSensorY = "传感器1第1个点Y值"
            End If

            ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
            ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
            For i = 0 To 7
                If Curve_CommBox.SelectedIndex = 2 Then
                    BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                ElseIf Curve_CommBox.SelectedIndex = 3 Then
                    BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                Else
                    BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value
                End If
                ' Types 2 and 3 have no unit switching, so their Y values are written as shown.
                BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue = Cuint16(YNums(i).Value)
            Next
        ElseIf Curve_Type = 3 Then
            dou = Val(frmTagStr)
            Dim boolSensor As Boolean
            If dou >= 0 And dou <= 9 Then
                boolSensor = True
            Else
                boolSensor = False
            End If
            If boolSensor Then
                strConfigSensor = "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻"
                strConfigSensorY = "传感器" & Val(frmTagStr) + 1 & "第1个点Y值"
            Else
                strConfigSensor = "传感器1第1个点X电阻"
                strConfigSensorY = "传感器1第1个点Y值"
            End If

            ConfigSensor = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensor)
            ConfigSensorY = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_Sensor), strConfigSensorY)
            For i = 0 To 7
                If Curve_CommBox.SelectedIndex = 2 Then
                    BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                ElseIf Curve_CommBox.SelectedIndex = 3 Then
                    BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value * 10
                Else
                    BigConfig_Sensor.ConfigList(0 + ConfigSensor + i).IndataValue = XNums(i).Value
                End If
                BigConfig_Sensor.ConfigList(0 + ConfigSensorY + i).IndataValue = Cuint16(YNums(i).Value)
            Next
        End If

        ' Selections 2 and 3 stay as they are; any other selection becomes 1. Index 1 is one of
        ' the indexes that Initial_Caure loads from BigConfig_Sensor.
        If Curve_CommBox.SelectedIndex = 2 Then
            Curve_CommBox.SelectedIndex = 2
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            Curve_CommBox.SelectedIndex = 3
        Else
            Curve_CommBox.SelectedIndex = 1
        End If

        ' Closing also runs FormClosing, which clears the shared MPa flag.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cycles the Y unit and rescales the series, the left axis and the Y controls to match. With
    ''' Curve_Type 1 in MPa mode the cycle is psi, MPa, bar and back to psi; otherwise it is psi,
    ''' kPa, bar and back, plus °C and °F toggling into each other.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Integer

        Try
            If Curve_Type = 1 And Curve_MPa Then
                If AxTChart1.Tools.Items(1).AsAnnotation.Text = "psi" Then
                    AxTChart1.Tools.Items(1).AsAnnotation.Text = "MPa"
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' The value is rounded to one decimal, divided by 14.5 to give bar, then
                        ' multiplied by 100 and divided by 1000. Example: 145 psi becomes 10 bar,
                        ' then 1000, then 1.0 MPa.
                        AxTChart1.Series(0).PointValue(i) = Val(Format(AxTChart1.Series(0).PointValue(i), "0.0")) / 14.5 * 100 / 1000
                    Next
                    Dim IN1(7) As Object
                    For i = 0 To XYNums - 1
                        IN1(i) = AxTChart1.Series(0).PointValue(i)
                    Next

                    ' The old axis bounds go through the same conversion. Adding 5 before and
                    ' subtracting 5 after re-applies a margin below the lowest value similar to
                    ' the one Refurbish_display uses.
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 / 1000 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100 / 1000)
                    AxTChart1.Series(0).ValueFormat = "##0.0"
                    For Each tmpNumericUpDown In YNums
                        tmpNumericUpDown.DecimalPlaces = 1 '设置NumericXY保留一位小数
                        tmpNumericUpDown.Increment = 0.1 '设置NumericXY增量为0.1
                        ' In MPa mode the Y controls show one decimal and allow up to 3276.7.
                        tmpNumericUpDown.Maximum = 3276.7 '设置NumericY范围
                    Next
                ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "MPa" Then
                    AxTChart1.Tools.Items(1).AsAnnotation.Text = "bar"
                    For Each tmpNumericUpDown In YNums
                        tmpNumericUpDown.DecimalPlaces = 0
                        tmpNumericUpDown.Increment = 1
                        tmpNumericUpDown.Maximum = 32767 '设置NumericY范围
                    Next

                    Dim IN1(7) As Object
                    For i = 0 To XYNums - 1
                        IN1(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' Multiplying by 1000 and dividing by 100 is a factor of 10. Example: 1.0
                        ' MPa becomes 10 bar.
                        AxTChart1.Series(0).PointValue(i) = 1000 * Val(Format(AxTChart1.Series(0).PointValue(i), "0.0")) / 100
                    Next

                    AxTChart1.Axis.Left.SetMinMax(1000 * (AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, 1000 * AxTChart1.Axis.Left.Maximum / 100)
                    AxTChart1.Series(0).ValueFormat = "##0"


                ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "bar" Then
                    AxTChart1.Tools.Items(1).AsAnnotation.Text = "psi"
                    For Each tmpNumericUpDown In YNums

                        tmpNumericUpDown.DecimalPlaces = 0
                        tmpNumericUpDown.Increment = 1
                        tmpNumericUpDown.Maximum = 475126 '设置NumericY范围
                    Next


                    Dim IN1(7) As Object
                    For i = 0 To XYNums - 1
                        IN1(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' Multiplying by 14.5 closes the cycle. Example: 10 bar becomes 145 psi,
                        ' so 145 psi returns to 145 after going through MPa and bar.
                        AxTChart1.Series(0).PointValue(i) = Val(Format(AxTChart1.Series(0).PointValue(i), "0.0")) * 14.5
                    Next

                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
                    AxTChart1.Series(0).ValueFormat = "##0"
                ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "°C" Then
                    AxTChart1.Tools.Items(1).AsAnnotation.Text = "°F"
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' °C becomes °F as value × 1.8 + 32. Example: 100 becomes 212.
                        AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 1.8 + 32
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
                ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "°F" Then
                    AxTChart1.Tools.Items(1).AsAnnotation.Text = "°C"
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        AxTChart1.Series(0).PointValue(i) = (AxTChart1.Series(0).PointValue(i) - 32) / 1.8
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
                End If

            Else
                If AxTChart1.Tools.Items(1).AsAnnotation.Text = "psi" Then
                    AxTChart1.Tools.Items(1).AsAnnotation.Text = "kPa"
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' Math.Floor and CUShort keep whole kPa. Examples: 145 psi becomes 1000,
                        ' and 100 psi becomes 689.65, stored as 689. A negative value makes
                        ' CUShort throw an OverflowException, which the Catch below shows in a
                        ' message box.
                        AxTChart1.Series(0).PointValue(i) = CUShort(Math.Floor(AxTChart1.Series(0).PointValue(i) / 14.5 * 100))
                    Next
                    ' The series values are captured before the control limits change. Lowering a
                    ' control's Maximum clamps its Value and raises ValueChanged, whose handler
                    ' copies the control value into the series, so the restore loop below puts the
                    ' converted values back.
                    Dim IN1(7) As Object
                    For i = 0 To XYNums - 1
                        IN1(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100)
                    AxTChart1.Series(0).ValueFormat = "0"
                    For Each tmpNumericUpDown In YNums

                        tmpNumericUpDown.DecimalPlaces = 0
                        tmpNumericUpDown.Increment = 1
                        tmpNumericUpDown.Maximum = 32767 '设置NumericY范围
                    Next
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).PointValue(i) = IN1(i)
                    Next
                ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "kPa" Then
                    AxTChart1.Tools.Items(1).AsAnnotation.Text = "bar"
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' kPa becomes bar by dividing by 100. Example: 250 kPa becomes 2.5 bar,
                        ' shown with two decimals.
                        AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 100
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
                    AxTChart1.Series(0).ValueFormat = "##0.00"
                    Dim IN1(7) As Object
                    For i = 0 To XYNums - 1
                        IN1(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    For Each tmpNumericUpDown In YNums
                        tmpNumericUpDown.DecimalPlaces = 2 '设置NumericXY保留两位小数
                        tmpNumericUpDown.Increment = 0.01 '设置NumericXY增量为0.01
                        ' The Y controls allow two decimals up to 327.67 while bar is shown.
                        tmpNumericUpDown.Maximum = 327.67 '设置NumericY范围
                    Next
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).PointValue(i) = IN1(i)
                    Next
                ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "bar" Then
                    AxTChart1.Tools.Items(1).AsAnnotation.Text = "psi"
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' bar becomes psi by multiplying by 14.5. Example: 2.5 bar becomes 36.25
                        ' psi, and the Y controls then allow one decimal up to 4751.3.
                        AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 14.5
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
                    AxTChart1.Series(0).ValueFormat = "0.0"
                    Dim IN1(7) As Object
                    For i = 0 To XYNums - 1
                        IN1(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    For Each tmpNumericUpDown In YNums
                        tmpNumericUpDown.DecimalPlaces = 1 '设置NumericXY保留一位小数
                        tmpNumericUpDown.Increment = 0.1 '设置NumericXY增量为0.1
                        tmpNumericUpDown.Maximum = 4751.3 '设置NumericY范围
                    Next
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).PointValue(i) = IN1(i)
                    Next

                ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "°C" Then
                    AxTChart1.Tools.Items(1).AsAnnotation.Text = "°F"
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' The Fahrenheit value is capped at 18032, the same limit given to the Y
                        ' controls below. Example: 100 °C becomes 212 °F.
                        AxTChart1.Series(0).PointValue(i) = IIf(AxTChart1.Series(0).PointValue(i) * 1.8 + 32 >= 18032, 18032, AxTChart1.Series(0).PointValue(i) * 1.8 + 32)
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)

                    Dim IN1(7) As Object
                    For i = 0 To XYNums - 1
                        IN1(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    For Each tmpNumericUpDown In YNums
                        tmpNumericUpDown.DecimalPlaces = 0
                        tmpNumericUpDown.Increment = 1
                        tmpNumericUpDown.Maximum = 18032 '设置NumericY范围
                    Next
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).PointValue(i) = IN1(i)
                    Next
                ElseIf AxTChart1.Tools.Items(1).AsAnnotation.Text = "°F" Then
                    AxTChart1.Tools.Items(1).AsAnnotation.Text = "°C"
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        Dim dou As Double = AxTChart1.Series(0).PointValue(i)
                        ' °F becomes °C as (value - 32) / 1.8. Example: 212 becomes 100, and the Y
                        ' controls then allow up to 10000.
                        dou = (dou - 32) / 1.8
                        AxTChart1.Series(0).PointValue(i) = dou
                    Next
                    Dim IN1(7) As Object
                    For i = 0 To XYNums - 1
                        IN1(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
                    For Each tmpNumericUpDown In YNums

                        tmpNumericUpDown.DecimalPlaces = 0
                        tmpNumericUpDown.Increment = 1
                        tmpNumericUpDown.Maximum = 10000 '设置NumericY范围
                    Next
                    For i = 0 To XYNums - 1
                        AxTChart1.Series(0).PointValue(i) = IN1(i)
                    Next
                End If
            End If
            ' Copying the series into the controls raises their ValueChanged handlers, which write
            ' the same values back into the series and rescale the axes.
            For i = 0 To XYNums - 1
                Me.XNums(i).Value = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                Me.YNums(i).Value = AxTChart1.Series(0).PointValue(i)
            Next
            ' Refreshes the hidden padding slots so they repeat the converted last active point.
            Me.SetOtherValue()
        Catch ex As Exception
            ' Any exception in the conversion, such as a value outside a control's range, is shown
            ' with its full text instead of ending the click.
            MsgBox(ex.ToString, MsgBoxStyle.Information, NorleNix.Common.ModName)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a two-level default curve for the current type: point 0 at X 40 with a low Y, and
    ''' points 1 to 7 at X 200 with a high Y. Types 0 and 1 also reset the unit label to °C or kPa;
    ''' types 2 and 3 keep their label, and any other type changes nothing in DisCurve.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Select Case Curve_Type
            Case 0
                AxTChart1.Tools.Items(1).AsAnnotation.Text = "°C"
                DisCurve.Points(0).X = 40
                DisCurve.Points(1).X = 200
                DisCurve.Points(2).X = 200
                DisCurve.Points(3).X = 200
                DisCurve.Points(4).X = 200
                DisCurve.Points(5).X = 200
                DisCurve.Points(6).X = 200
                DisCurve.Points(7).X = 200
                DisCurve.Points(0).Y = 35
                DisCurve.Points(1).Y = 120
                DisCurve.Points(2).Y = 120
                DisCurve.Points(3).Y = 120
                DisCurve.Points(4).Y = 120
                DisCurve.Points(5).Y = 120
                DisCurve.Points(6).Y = 120
                DisCurve.Points(7).Y = 120
            Case 1
                AxTChart1.Tools.Items(1).AsAnnotation.Text = "kPa"
                DisCurve.Points(0).X = 40
                DisCurve.Points(1).X = 200
                DisCurve.Points(2).X = 200
                DisCurve.Points(3).X = 200
                DisCurve.Points(4).X = 200
                DisCurve.Points(5).X = 200
                DisCurve.Points(6).X = 200
                DisCurve.Points(7).X = 200
                DisCurve.Points(0).Y = 0
                DisCurve.Points(1).Y = 1000
                DisCurve.Points(2).Y = 1000
                DisCurve.Points(3).Y = 1000
                DisCurve.Points(4).Y = 1000
                DisCurve.Points(5).Y = 1000
                DisCurve.Points(6).Y = 1000
                DisCurve.Points(7).Y = 1000
            Case 2, 3
                DisCurve.Points(0).X = 40
                DisCurve.Points(1).X = 200
                DisCurve.Points(2).X = 200
                DisCurve.Points(3).X = 200
                DisCurve.Points(4).X = 200
                DisCurve.Points(5).X = 200
                DisCurve.Points(6).X = 200
                DisCurve.Points(7).X = 200
                DisCurve.Points(0).Y = 0
                DisCurve.Points(1).Y = 100
                DisCurve.Points(2).Y = 100
                DisCurve.Points(3).Y = 100
                DisCurve.Points(4).Y = 100
                DisCurve.Points(5).Y = 100
                DisCurve.Points(6).Y = 100
                DisCurve.Points(7).Y = 100
        End Select
        ' The handlers are muted while all sixteen controls change, so the series is not updated
        ' point by point with a half-written curve.
        IsLoad = False
        Dim up As Byte
        For up = 0 To 7
            ' X is divided by 10 for every selection. Example: 40 becomes 4 and 200 becomes 20. Y
            ' is copied as stored.
            Me.XNums(up).Value = DisCurve.Points(up).X / 10
            Me.YNums(up).Value = DisCurve.Points(up).Y
        Next
        IsLoad = True
        ' Two points match the default curve's shape, since points 1 to 7 repeat. If the text
        ' matches a list item, the combo handler also pads the slots and redraws.
        Me.ComboBox1.Text = 2
        ' The chart is rebuilt straight from the controls, because the muted handlers did not
        ' update the series.
        Call Refurbish_display()
    End Sub

    ''' <summary>
    ''' Keeps edited X values ordered between their neighbours, writes them into the series,
    ''' rescales the bottom axis when the range changes, and refreshes the padding when the last
    ''' active point changes.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged
        If IsLoad = False Then Return
        Try
            Dim up As Byte
            ' The index comes from the last character of the control name. Example: NumericUpDown3
            ' gives 2; this works because the X controls are numbered 1 to 8.
            up = Strings.Right(CType(sender, NumericUpDown).Name, 1) - 1
            ' Hidden padding slots are ignored, so the values SetOtherValue writes into them never
            ' move the chart.
            If up >= XYNums Then Return
            ' An inner point is clamped between its neighbours. Setting Value re-enters this
            ' handler with the clamped value, which then passes both checks. Example: with
            ' neighbours 50 and 100, entering 120 stores 100.
            If up > 0 And up < XYNums - 1 Then
                If Me.XNums(up).Value < Me.XNums(up - 1).Value Then
                    Me.XNums(up).Value = Me.XNums(up - 1).Value
                End If
                If Me.XNums(up).Value > Me.XNums(up + 1).Value Then
                    Me.XNums(up).Value = Me.XNums(up + 1).Value
                End If
            End If
            If up = 0 Then
                If Me.XNums(up).Value > Me.XNums(up + 1).Value Then
                    Me.XNums(up).Value = Me.XNums(up + 1).Value
                End If
            End If
            If up = XYNums - 1 Then
                If Me.XNums(up).Value < Me.XNums(up - 1).Value Then
                    Me.XNums(up).Value = Me.XNums(up - 1).Value
                End If
            End If
            With AxTChart1.Series(0)
                .ValueLists.Items(0).Value(up) = Me.XNums(up).Value
            End With
            ' MinX1 ends as the largest X and MaxX1 as the smallest; they are then assigned
            ' crosswise to MaxX and MinX. Both start at 0, so the largest is never below 0 and the
            ' smallest never above 0, and Integer rounding applies to fractional X.
            Dim MinX1 As Integer
            Dim MaxX1 As Integer
            For i As Byte = 0 To XYNums - 1
                If MinX1 < Me.XNums(i).Value Then
                    MinX1 = Me.XNums(i).Value
                End If
                If MaxX1 > Me.XNums(i).Value Then
                    MaxX1 = Me.XNums(i).Value
                End If
            Next
            If MaxX <> MinX1 Or MinX <> MaxX1 Then
                MaxX = MinX1
                MinX = MaxX1
                ' The bottom axis is refitted only when the X span exceeds 20, using the same
                ' margins as Refurbish_display. Example: X from 0 to 200 gives -5 to 220.
                If MaxX - MinX > 20 Then AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
            End If
            ' When the last active point changes, the padding slots are updated so they keep
            ' repeating it.
            If up + 1 = XYNums Then
                Call SetOtherValue()
            End If
            AxTChart1.Repaint()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, NorleNix.Common.ModName)
        End Try
    End Sub

    ''' <summary>
    ''' Writes an edited Y value into the series, refits the left axis whenever the extremes change,
    ''' and refreshes the padding when the last active point changes.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged
        If IsLoad = False Then Return

        Dim NumUpDown As NumericUpDown = CType(sender, NumericUpDown)
        Dim up As Byte
        ' The index is the number after the 13-character prefix, minus 9. Examples: NumericUpDown9
        ' gives 0 and NumericUpDown16 gives 7.
        up = Mid(NumUpDown.Name, 14, Len(NumUpDown.Name) - 13) - 9
        If up >= XYNums Then Return
        AxTChart1.Series(0).PointValue(up) = Me.YNums(up).Value
        ' As in the X handler, MinY1 ends as the largest value and MaxY1 as the smallest, both
        ' bounded by the starting 0. Integer assignment rounds fractional values such as 1.5 MPa
        ' to whole numbers.
        Dim MinY1 As Integer
        Dim MaxY1 As Integer
        For i As Byte = 0 To XYNums - 1
            If MinY1 < Me.YNums(i).Value Then
                MinY1 = Me.YNums(i).Value
            End If
            If MaxY1 > Me.YNums(i).Value Then
                MaxY1 = Me.YNums(i).Value
            End If
        Next
        If MaxY <> MinY1 Or MinY <> MaxY1 Then
            MaxY = MinY1
            MinY = MaxY1
            ' The top margin here is 10 percent, while Refurbish_display uses 20 percent, so the
            ' left axis range changes slightly after the first Y edit.
            AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.1)
        End If
        If up + 1 = XYNums Then
            Call SetOtherValue()
        End If
        AxTChart1.Repaint()
    End Sub

    Private Sub NumericUpDown8_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp, NumericUpDown7.KeyUp, NumericUpDown8.KeyUp
        ' Enter on an X control moves focus to the Y control of the same point and selects its
        ' text from the start.
        If e.KeyCode = Keys.Enter Then
            Dim up As Byte
            up = Strings.Right(CType(sender, NumericUpDown).Name, 1) - 1
            Me.YNums(up).Focus()
            With Me.YNums(up)
                .Select(0, Len(Me.YNums(up).Value))
            End With
        End If
    End Sub

    Private Sub NumericUpDown16_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown9.KeyUp, NumericUpDown10.KeyUp, NumericUpDown11.KeyUp, NumericUpDown12.KeyUp, NumericUpDown13.KeyUp, NumericUpDown14.KeyUp, NumericUpDown15.KeyUp, NumericUpDown16.KeyUp
        ' Enter on a Y control moves focus to the next point's X control. There is no next control
        ' after the eighth point, so nothing moves there.
        If e.KeyCode = Keys.Enter Then
            Dim NumUpDown As NumericUpDown = CType(sender, NumericUpDown)
            Dim up As Byte
            up = Mid(NumUpDown.Name, 14, Len(NumUpDown.Name) - 13) - 9
            If up < 7 Then
                Me.XNums(up + 1).Focus()
                With Me.XNums(up + 1)
                    .Select(0, Len(Me.XNums(up + 1).Value))
                End With
            End If
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Val of the combo text sets the point count. The first XYNums pairs are made visible
        ' here, and SetOtherValue hides the rest before the chart is rebuilt. Example: "3" shows
        ' points 0 to 2 and hides 3 to 7.
        XYNums = Val(ComboBox1.Text)
        Dim up As Byte
        For up = 0 To XYNums - 1
            Me.XNums(up).Visible = True
            Me.YNums(up).Visible = True
        Next
        Call SetOtherValue()
        Call Refurbish_display()
    End Sub
    ''' <summary>
    ''' Hides slots XYNums to 7 and fills each with the last active point's values, which is the
    ''' trailing-repeat shape that GetXYnums counts back. With eight active points the loop does not
    ''' run.
    ''' </summary>
    Private Sub SetOtherValue()
        Dim up As Byte
        For up = XYNums To 7
            Me.XNums(up).Visible = False
            Me.YNums(up).Visible = False
            ' Because these slots are at or beyond XYNums, the ValueChanged handlers return
            ' without touching the series when these values are set.
            Me.XNums(up).Value = Me.XNums(XYNums - 1).Value
            Me.YNums(up).Value = Me.YNums(XYNums - 1).Value
            ' DisCurve receives the control values in their displayed form, without the scaling by
            ' 10 applied on load and save.
            DisCurve.Points(up).X = Me.XNums(up).Value
            DisCurve.Points(up).Y = Me.YNums(up).Value
        Next
    End Sub
    ''' <summary>
    ''' Counts the active points by scanning back from the last point until one differs from its
    ''' predecessor in X or Y, and returns that index plus one. Example: X 40, 200, 200, … with Y
    ''' 35, 120, 120, … stops at index 1 and returns 2.
    ''' </summary>
    Private Function GetXYnums() As Byte
        Dim i As Integer
        For i = 7 To 1 Step -1
            If Not DisCurve.Points(i).X = DisCurve.Points(i - 1).X Or Not DisCurve.Points(i).Y = DisCurve.Points(i - 1).Y Then Exit For
        Next
        ' If all eight points are equal, the loop finishes with i at 0. This line raises it to 1,
        ' so the count returned is never less than 2.
        If i = 0 Then i = 1
        Return i + 1
    End Function
    ''' <summary>
    ''' Sets the button, group and label captions from the shared Language setting: simplified
    ''' Chinese, traditional Chinese, or English for any other value.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Button1.Text = "确定"
            Button2.Text = "取消"
            Button3.Text = "单位"
            Button4.Text = "默认值"
            GroupBox1.Text = "坐标个数"
            GroupBox2.Text = "坐标值"
            Label1.Text = "注：在曲线界面按下鼠标右键，可拖动显示区域"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Button1.Text = "確定"
            Button2.Text = "取消"
            Button3.Text = "單位"
            Button4.Text = "默認值"
            GroupBox1.Text = "坐標個數"
            GroupBox2.Text = "坐標值"
            Label1.Text = "注：在曲綫界面按下鼠標右鍵，可拖動顯示區域"
        Else
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
            Button3.Text = "Unit"
            Button4.Text = "Default"
            GroupBox1.Text = "Points"
            GroupBox2.Text = "Coordinate"
            Label1.Text = "Remark:Click and drag the right mouse button in the coordinate area enable users to drag the display area."
        End If

    End Sub

End Class
