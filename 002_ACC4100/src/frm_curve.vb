' Lets the user edit an eight-point sensor calibration curve, both on a TeeChart plot and in
' sixteen numeric boxes, and then writes the result back into the shared sensor configuration. On
' load the form fills the shared DisCurve points, either from built-in default tables or from
' eight consecutive BigConfig_Sensor entries. It then copies them into the X and Y boxes and
' infers the number of active points from trailing duplicate points. Dragging a point, typing in a
' box, switching units or choosing a point count all keep the chart series, the boxes and DisCurve
' in step, and X is kept non-decreasing from one point to the next. IsLoad gates the box handlers
' so that bulk writes do not cascade, and Button1 converts psi, bar and °F back to the stored
' units before the form closes.
Imports TeeChart
Imports AxTeeChart
Imports NorleNix
Imports NorleNix.Common
Public Class Frm_curve
    ''' <summary>
    ''' Default curve tables. Row 0 holds X strings and row 1 holds Y strings. Each string packs
    ''' eight right-aligned 5-character fields, and the column is chosen by
    ''' Curve_CommBox.SelectedIndex.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String
    Public Edit_MPaIn_Curve(,) As String
    Public Edit_FlowIn_Curve(,) As String
    Public Edit_FlowGeneral_Curve(,) As String

    ''' <summary>
    ''' Index of the series point being dragged. -1 means no drag is in progress; it is set that way
    ''' after load and on every mouse up.
    ''' </summary>
    Private CurrentPoint As Short
    ''' <summary>
    ''' Copy of the form's Tag. Values "0" to "5" select the enum names carrying sensor numbers 3 to
    ''' 8, whose configuration entries are read on load and written by Button1.
    ''' </summary>
    Private frmTagStr As String
    ''' <summary>
    ''' Extremes of the current points, used to scale the axes. The box handlers compare them with
    ''' freshly computed values to decide whether the axes need rescaling.
    ''' </summary>
    Private MaxX As Double
    Private MinX As Double
    Private MaxY As Double
    Private MinY As Double


    ''' <summary>
    ''' X boxes are NumericUpDown1 to 8 and Y boxes are NumericUpDown9 to 16. Index i in both arrays
    ''' is point i, and the box handlers recover i from the control name.
    ''' </summary>
    Private XNums() As NumericUpDown
    Private YNums() As NumericUpDown
    ''' <summary>
    ''' Stays False while boxes are filled in bulk, so that the value-changed handlers return at
    ''' once instead of clamping, rescaling and repainting for each write.
    ''' </summary>
    Private IsLoad As Boolean = False
    ''' <summary>
    ''' Number of active points, from 1 to 8, taken from ComboBox1. Boxes from this index to 7 are
    ''' hidden and mirror the last active point.
    ''' </summary>
    Private XYNums As Byte

    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Builds the box arrays, localises the captions, sets the Y limits and axis formats, then
    ''' loads the curve into DisCurve and the boxes. Only after all that does it set the point count
    ''' and enable the handlers.
    ''' </summary>
    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The arrays must exist before everything else, because every later step and every handler
        ' indexes them.
        XNums = New System.Windows.Forms.NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}
        YNums = New System.Windows.Forms.NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}

        Call Linguister()


        Me.Text = Curve_Caption
        frmTagStr = Me.Tag
        ' Curve_Type 0 is the temperature curve, whose Y may go down to -50; the other types start
        ' at 0. The upper limit is 65536 in both cases, so box writes of any of these values stay
        ' in range.
        If Curve_Type = 0 Then
            For Each Myvalue In YNums
                Myvalue.Minimum = -50
            Next
            For Each Myvalue In YNums
                Myvalue.Maximum = 65536
            Next
        Else
            For Each Myvalue In YNums
                Myvalue.Minimum = 0
            Next
            For Each Myvalue In YNums
                Myvalue.Maximum = 65536
            Next
        End If

        AxTChart1.Header.Text.ControlDefault(0) = Curve_CommBox.SelectedItem

        ' Indexes 2 and 3 show X with one decimal, matching the tenths conversion in
        ' SetNumsPoint_Value; any other index uses whole numbers for both the series values and
        ' the bottom labels.
        If Curve_CommBox.SelectedIndex = 2 Then
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"

        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
        Else
            AxTChart1.Series(0).ValueFormat = "0"
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "0"
        End If

        ' Order matters here. Initial_Caure fills DisCurve first, and SetNumsPoint_Value then
        ' copies it into the boxes. IsLoad is still False, so those writes do not trigger the
        ' clamping handlers.
        Call Initial_Caure()
        Call SetNumsPoint_Value()

        CurrentPoint = -1

        ' GetXYnums counts the distinct points from the end. IsLoad becomes True only afterwards,
        ' so from here on user edits update the chart.
        ComboBox1.Text = GetXYnums()
        IsLoad = True

    End Sub

    ''' <summary>
    ''' Copies the eight DisCurve points into the X and Y boxes, scaling X for the two decimal input
    ''' modes.
    ''' </summary>
    Private Sub SetNumsPoint_Value()
        Dim i As Byte

        ' For indexes 2 and 3, stored X values are in tenths. A stored 45, for example, is shown
        ' as 4.5, and the boxes get one decimal place and a 0.1 step so that the tenth is visible
        ' and editable.
        If Curve_CommBox.SelectedIndex = 2 Then
            For Each Myvalue In XNums
                Myvalue.DecimalPlaces = 1
                Myvalue.Increment = 0.1
            Next
            For i = 0 To 7
                XNums(i).Value = DisCurve.Points(i).X / 10
                YNums(i).Value = DisCurve.Points(i).y

            Next
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            For Each Myvalue In XNums
                Myvalue.DecimalPlaces = 1
                Myvalue.Increment = 0.1
            Next
            For i = 0 To 7
                XNums(i).Value = DisCurve.Points(i).X / 10
                YNums(i).Value = DisCurve.Points(i).y

            Next
        Else
            ' Other indexes copy X and Y unchanged.
            For i = 0 To 7
                XNums(i).Value = DisCurve.Points(i).X
                YNums(i).Value = DisCurve.Points(i).y

            Next

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the series from the first XYNums boxes, tracks the extremes, and sets both axis
    ''' ranges with a margin below and above the data.
    ''' </summary>
    Private Sub Refurbish_display()
        Dim i As Byte
        AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        ' The maxima restart at 0, so they are never below 0. MinX and MinY keep whatever value
        ' they already hold.
        MaxX = 0 : MaxY = 0
        For i = 0 To XYNums - 1
            AxTChart1.Series(0).AddXY(XNums(i).Value, YNums(i).Value, "", 255)
            If MaxX < XNums(i).Value Then
                MaxX = XNums(i).Value
            End If
            If MinX > XNums(i).Value Then
                MinX = XNums(i).Value
            End If
            If MaxY < YNums(i).Value Then
                MaxY = YNums(i).Value
            End If
            If MinY > YNums(i).Value Then
                MinY = YNums(i).Value
            End If
        Next

        ' Worked example: X from 0 to 300 gives a bottom axis from -5 to 330. Y from 20 to 140
        ' gives a left axis from 11 to 168, since the top uses a factor of 1.2 here.
        AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)

        AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.2)
        AxTChart1.Series(0).Cursor = 2020
    End Sub

    ''' <summary>
    ''' Clicked returns the index of the point under the cursor, or a negative value when no point
    ''' is hit. Zoom is allowed only on empty chart area, so a point drag does not also start a zoom
    ''' rectangle.
    ''' </summary>
    Private Sub AxTChart1_OnMouseDown(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown

        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y)
        If CurrentPoint < 0 Then
            AxTChart1.Zoom.Enable = True
        Else
            AxTChart1.Zoom.Enable = False
        End If

    End Sub

    ''' <summary>
    ''' While a point is held, each mouse move converts the cursor position to chart values, clamps
    ''' Y and X, keeps X between its neighbours, repaints, and copies the point into its boxes.
    ''' </summary>
    Private Sub AxTChart1_OnMouseMove(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        With AxTChart1.Series(0)
            If CurrentPoint > -1 Then
                ' The checks run in order, and the first match wins. Above the axis top, Y goes to
                ' the top. Below the axis bottom but still positive, Y goes to the bottom. Below 0
                ' on a non-temperature curve, Y goes to 0, and below -50 on the temperature curve,
                ' Y goes to -50. So a temperature drag to -70 gives -50, while -20 reaches the
                ' final branch and is kept.
                If .YScreenToValue(e.y) > AxTChart1.Axis.Left.Maximum Then
                    .PointValue(CurrentPoint) = AxTChart1.Axis.Left.Maximum

                ElseIf .YScreenToValue(e.y) < AxTChart1.Axis.Left.Minimum And .YScreenToValue(e.y) > 0 Then
                    .PointValue(CurrentPoint) = AxTChart1.Axis.Left.Minimum
                ElseIf .YScreenToValue(e.y) < 0 And Curve_Type <> 0 Then
                    .PointValue(CurrentPoint) = 0
                ElseIf .YScreenToValue(e.y) < -50 And Curve_Type = 0 Then
                    .PointValue(CurrentPoint) = -50
                ElseIf .YScreenToValue(e.y) < -32768 And frmTagStr <> 0 Then
                    .PointValue(CurrentPoint) = -32768
                Else

                    .PointValue(CurrentPoint) = .YScreenToValue(e.y)

                End If

                ' X is first rounded by Format to a whole-number string and then compared with the
                ' numeric axis bounds through VB conversion. It is clamped to the axis top, to the
                ' axis bottom when still positive, or to 0 when negative; otherwise the unrounded
                ' cursor X is used.
                If Format(.XScreenToValue(e.x), "0") > AxTChart1.Axis.Bottom.Maximum Then

                    .ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Maximum

                ElseIf Format(.XScreenToValue(e.x), "0") < AxTChart1.Axis.Bottom.Minimum And Format(.XScreenToValue(e.x), "0") > 0 Then
                    .ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
                ElseIf Format(.XScreenToValue(e.x), "0") < 0 Then
                    .ValueLists(0).Value(CurrentPoint) = 0
                Else
                    .ValueLists(0).Value(CurrentPoint) = .XScreenToValue(e.x)
                End If

                ' Keeps the points ordered by X. If the previous point sits at 56 and the cursor
                ' is at 50, this point snaps to 56. In the same way it cannot pass the next active
                ' point.
                If CurrentPoint > 0 AndAlso .ValueLists(0).Value(CurrentPoint - 1) > Format(.XScreenToValue(e.x), "0") Then
                    .ValueLists(0).Value(CurrentPoint) = .ValueLists(0).Value(CurrentPoint - 1)
                ElseIf CurrentPoint < XYNums - 1 AndAlso .ValueLists(0).Value(CurrentPoint + 1) < Format(.XScreenToValue(e.x), "0") Then
                    .ValueLists(0).Value(CurrentPoint) = .ValueLists(0).Value(CurrentPoint + 1)
                End If
                ' The box writes that follow fire the box handlers, because IsLoad is True. Those
                ' handlers re-clamp the value and may rescale the axes.
                AxTChart1.Repaint()
                ' NumericUpDown.Value throws outside Minimum..Maximum. The Y lower bounds above
                ' match the box minimums set on load: -50 for temperature and 0 otherwise.
                XNums(CurrentPoint).Value = .ValueLists(0).Value(CurrentPoint)
                YNums(CurrentPoint).Value = .PointValue(CurrentPoint)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Ends the drag, so further mouse moves leave the points alone.
    ''' </summary>
    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        CurrentPoint = -1
        AxTChart1.Repaint()
    End Sub
    ''' <summary>
    ''' Builds the default tables, then fills DisCurve.Points(0 to 7) either from a table column or
    ''' from the sensor configuration, chosen by Curve_CommBox.SelectedIndex and Curve_Type. It also
    ''' sets the unit annotations and which buttons are visible.
    ''' </summary>
    Private Sub Initial_Caure()

        ' Each table is 2 by 16: two rows (X and Y) by sixteen columns, one column per
        ' SelectedIndex value.
        Edit_TemIn_Curve = New String(1, 15) {}
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 3) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 4) = "    0   32   64   96  128  192  256  480"
        Edit_TemIn_Curve(0, 5) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 6) = "   13   18   23   32   41   61  102  220"
        Edit_TemIn_Curve(0, 7) = "   55   76  106  197  426  952  952  952"

        Edit_TemIn_Curve(0, 8) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 9) = "    0   17   28   36   64  128  288  732"
        Edit_TemIn_Curve(0, 10) = "   19   32   56   77  106  217  327  508"
        Edit_TemIn_Curve(0, 11) = "   84   92  100  116  131  139  146  157"

        Edit_TemIn_Curve(0, 12) = "   41   46   50   59   67   71   76   82"

        Edit_TemIn_Curve(0, 13) = "   0   21   28   39   56  116  258  300"

        Edit_TemIn_Curve(0, 14) = "   0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 15) = "   0   21   28   39   56  116  258  300"

        Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 2) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 3) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 4) = "  163  110   85   73   64   53   44   35"
        Edit_TemIn_Curve(1, 5) = "  140  120  100   80   60   35   35   35"
        Edit_TemIn_Curve(1, 6) = "  120  110  100   90   80   70   60   40"
        Edit_TemIn_Curve(1, 7) = "  140  120  100   80   60   40   40   40"

        Edit_TemIn_Curve(1, 8) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 10) = "  140  120  100   90   80   60   50   40"
        Edit_TemIn_Curve(1, 11) = "  -40  -20    0   40   80  100  120  150"

        Edit_TemIn_Curve(1, 12) = "  -40  -20    0   40   80  100  120  150"
        Edit_TemIn_Curve(1, 13) = " 140  110  100   90   80   60   40   20"

        Edit_TemIn_Curve(1, 14) = " 140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 15) = " 140  110  100   90   80   60   40   20"

        Edit_OilIn_Curve = New String(1, 15) {}
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 3) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 4) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 5) = "    0   10   49   88  119  149  178  240"
        Edit_OilIn_Curve(0, 6) = "   12   58   93  124  152  184  250  251"
        Edit_OilIn_Curve(0, 7) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 8) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 9) = "   15   24   48   88  119  149  177  200"
        Edit_OilIn_Curve(0, 10) = "  25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 11) = "   5   10   15   20   25   30   35   45"
        Edit_OilIn_Curve(0, 12) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"

        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 4) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 5) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 6) = "    0  200  400  600  800 1000 1000 1000"
        Edit_OilIn_Curve(1, 7) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 10) = "   0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 11) = "   0  125  250  375  500  625 750  1000"
        Edit_OilIn_Curve(1, 12) = "   0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 13) = "   0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 14) = "   0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 15) = "   0  100  200  400  500  700 1000 1000"

        Edit_FuelIn_Curve = New String(1, 15) {}

        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 6) = "    4   16   28   53   65   77  102  126"
        Edit_FuelIn_Curve(0, 7) = "    0   13   26   52   65   78  104  130"

        Edit_FuelIn_Curve(0, 8) = "    0   19   38   76   95  114  152  190"
        Edit_FuelIn_Curve(0, 9) = "   10   27   44   78   95  112  146  180"
        Edit_FuelIn_Curve(0, 10) = "   10   21   32   54   65   76   98  120"
        Edit_FuelIn_Curve(0, 11) = "   0   20   40   80  100  120  160  200"

        Edit_FuelIn_Curve(0, 12) = "   0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 13) = "   0   20   40   80  100  120  160  200"

        Edit_FuelIn_Curve(0, 14) = "   0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 15) = "   0   20   40   80  100  120  160  200"

        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 1) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"

        Edit_FuelIn_Curve(1, 8) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 9) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 10) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 11) = "   0   10   20   40   50   60   80  100"

        Edit_FuelIn_Curve(1, 12) = "   0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 13) = "   0   10   20   40   50   60   80  100"

        Edit_FuelIn_Curve(1, 14) = "   0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 15) = "   0   10   20   40   50   60   80  100"

        Edit_MPaIn_Curve = New String(1, 15) {}
        Edit_MPaIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 3) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 4) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 5) = "   15   30   50   86  100  132  168  200"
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

        Edit_MPaIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 4) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 5) = "    0  100  200  400  500  700 1000 1000"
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

        ' This table is created with only two columns.
        Edit_FlowIn_Curve = New String(1, 1) {}
        Edit_FlowIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_FlowIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"

        Edit_FlowIn_Curve(1, 0) = "   15   30   50   86  100  132  168  200"
        Edit_FlowIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"

        Edit_FlowGeneral_Curve = New String(1, 15) {}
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

        ' The selected index is the table column read in the non-flow branches below.
        Dim myrange As Byte = Curve_CommBox.SelectedIndex
        Dim Isflow As Boolean
        ' Indexes 1, 2 and 3 read the points from BigConfig_Sensor instead of the default tables.
        If Curve_CommBox.SelectedIndex = 1 Or Curve_CommBox.SelectedIndex = 2 Or Curve_CommBox.SelectedIndex = 3 Then
            Isflow = True

        Else
            Isflow = False

        End If

        ' ReDim gives exactly eight points, 0 to 7, and drops any previous contents.
        ReDim DisCurve.Points(7)
        Dim i As Byte
        Dim one_Sensor As Config_Sensor, another_Sensor As Config_Sensor, one_sensorname As String, another_sensorname As String

        ' Pressure curve: its Y values are in kPa, and the unit button is shown so the user can
        ' cycle through kPa, bar and psi.
        If Curve_Type = 1 Then '压力量程
            Button3.Visible = True

            If Isflow = False Then '不是流量模式
                For i = 0 To 7
                    ' Mid takes the 5-character field for point i, starting at i*5+1. For i = 1 it
                    ' reads characters 6 to 10, so "    0   21   28 ..." yields "   21", which Val
                    ' turns into 21.
                    DisCurve.Points(i).x = Val(Mid(Edit_OilIn_Curve(0, myrange), i * 5 + 1, 5))
                    DisCurve.Points(i).y = Val(Mid(Edit_OilIn_Curve(1, myrange), i * 5 + 1, 5))
                Next
            Else '是流量模式
                ' Tags "0" to "5" pick the names for sensors 3 to 8. Any other tag falls back to
                ' the sensor 3 names, and both inner branches give the same names.
                If frmTagStr = "0" Then
                    one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                ElseIf frmTagStr = "1" Then
                    one_sensorname = "传感器4第1个点X电阻" : another_sensorname = "传感器4第1个点Y值"
                ElseIf frmTagStr = "2" Then
                    one_sensorname = "传感器5第1个点X电阻" : another_sensorname = "传感器5第1个点Y值"
                ElseIf frmTagStr = "3" Then
                    one_sensorname = "传感器6第1个点X电阻" : another_sensorname = "传感器6第1个点Y值"
                ElseIf frmTagStr = "4" Then
                    one_sensorname = "传感器7第1个点X电阻" : another_sensorname = "传感器7第1个点Y值"
                ElseIf frmTagStr = "5" Then
                    one_sensorname = "传感器8第1个点X电阻" : another_sensorname = "传感器8第1个点Y值"
                Else
                    If Curve_Type = 1 Then
                        one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                    Else
                        one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                    End If

                End If
                ' Enum.Parse turns the name into its Config_Sensor value. It throws if the name is
                ' not a member of the enum.
                one_Sensor = [Enum].Parse(GetType(Config_Sensor), one_sensorname)
                another_Sensor = [Enum].Parse(GetType(Config_Sensor), another_sensorname)
                For i = 0 To 7
                    ' The enum value serves as a base index into ConfigList. Entries base to
                    ' base+7 hold the eight X values, and the other name's entries hold the eight
                    ' Y values.
                    DisCurve.Points(i).x = BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + i)).IndataValue
                    DisCurve.Points(i).y = BigConfig_Sensor.ConfigList(0 + (CInt(another_Sensor) + i)).IndataValue
                Next
            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"

        ElseIf Curve_Type = 0 Then
            ' Temperature curve: its Y values are in °C, and the unit button toggles between °C
            ' and °F.
            Button3.Visible = True
            If Isflow = False Then
                For i = 0 To 7
                    DisCurve.Points(i).x = Val(Mid(Edit_TemIn_Curve(0, myrange), i * 5 + 1, 5))
                    DisCurve.Points(i).y = Val(Mid(Edit_TemIn_Curve(1, myrange), i * 5 + 1, 5))
                Next
            Else
                If frmTagStr = "0" Then
                    one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                ElseIf frmTagStr = "1" Then
                    one_sensorname = "传感器4第1个点X电阻" : another_sensorname = "传感器4第1个点Y值"
                ElseIf frmTagStr = "2" Then
                    one_sensorname = "传感器5第1个点X电阻" : another_sensorname = "传感器5第1个点Y值"
                ElseIf frmTagStr = "3" Then
                    one_sensorname = "传感器6第1个点X电阻" : another_sensorname = "传感器6第1个点Y值"
                ElseIf frmTagStr = "4" Then
                    one_sensorname = "传感器7第1个点X电阻" : another_sensorname = "传感器7第1个点Y值"
                ElseIf frmTagStr = "5" Then
                    one_sensorname = "传感器8第1个点X电阻" : another_sensorname = "传感器8第1个点Y值"
                Else
                    one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"
                End If

                one_Sensor = [Enum].Parse(GetType(Config_Sensor), one_sensorname)
                another_Sensor = [Enum].Parse(GetType(Config_Sensor), another_sensorname)
                For i = 0 To 7
                    DisCurve.Points(i).x = BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + i)).IndataValue
                    ' Only this branch passes the stored Y value through Cint16 before using it.
                    DisCurve.Points(i).y = Cint16(BigConfig_Sensor.ConfigList(0 + (CInt(another_Sensor) + i)).IndataValue)
                Next
            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
        ElseIf Curve_Type = 2 Then
            ' Curve_Type 2 uses a percentage Y with no unit switching, so the unit button is
            ' hidden.
            Button3.Visible = False
            If Isflow = False Then
                For i = 0 To 7
                    DisCurve.Points(i).x = Val(Mid(Edit_FuelIn_Curve(0, myrange), i * 5 + 1, 5))
                    DisCurve.Points(i).y = Val(Mid(Edit_FuelIn_Curve(1, myrange), i * 5 + 1, 5))
                Next
            Else
                If frmTagStr = "0" Then
                    one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                ElseIf frmTagStr = "1" Then
                    one_sensorname = "传感器4第1个点X电阻" : another_sensorname = "传感器4第1个点Y值"
                ElseIf frmTagStr = "2" Then
                    one_sensorname = "传感器5第1个点X电阻" : another_sensorname = "传感器5第1个点Y值"
                ElseIf frmTagStr = "3" Then
                    one_sensorname = "传感器6第1个点X电阻" : another_sensorname = "传感器6第1个点Y值"
                ElseIf frmTagStr = "4" Then
                    one_sensorname = "传感器7第1个点X电阻" : another_sensorname = "传感器7第1个点Y值"
                ElseIf frmTagStr = "5" Then
                    one_sensorname = "传感器8第1个点X电阻" : another_sensorname = "传感器8第1个点Y值"
                Else
                    one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                End If
                one_Sensor = [Enum].Parse(GetType(Config_Sensor), one_sensorname)
                another_Sensor = [Enum].Parse(GetType(Config_Sensor), another_sensorname)
                For i = 0 To 7
                    DisCurve.Points(i).x = BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + i)).IndataValue
                    DisCurve.Points(i).y = BigConfig_Sensor.ConfigList(0 + (CInt(another_Sensor) + i)).IndataValue
                Next
            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "％"
        End If
        ' The second annotation labels the X unit: mA for index 2, V for index 3, and Ω otherwise.
        ' Button4 ends up hidden in all three cases.
        If Curve_CommBox.SelectedIndex = 2 Then
            AxTChart1.Tools.Items(2).asAnnotation.Text = "mA"
            Button4.Visible = False
        ElseIf Curve_CommBox.SelectedIndex = 3 Then

            AxTChart1.Tools.Items(2).asAnnotation.Text = "V"
            Button4.Visible = False
        Else
            AxTChart1.Tools.Items(2).asAnnotation.Text = "Ω"
            Button4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Closes without writing anything back, leaving BigConfig_Sensor untouched.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes all eight points back to BigConfig_Sensor. This includes the hidden points, which
    ''' mirror the last active one. The Y conversion is chosen by the current unit annotation, so
    ''' values are stored in kPa or °C whatever unit is on screen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim tp As Byte
        Dim one_Sensor As Config_Sensor, another_Sensor As Config_Sensor, one_sensorname As String, another_sensorname As String
        Dim L1, L2, L3, L4 As Double
        If Curve_Type = 1 Then
            If AxTChart1.Tools.Items(1).asAnnotation.Text = "psi" Then
                L1 = Val(frmTagStr)
                ' Val returns 0 for a non-numeric tag, which then maps to sensor 3 like tag "0".
                ' Tags outside 0 to 5 use the sensor 3 names.
                If L1 >= 0 And L1 <= 5 Then

                    ' Arithmetic binds tighter than &, so the addition happens first: tag "2"
                    ' gives sensor number 5 inside the enum name.
                    one_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点X电阻" : another_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点Y值"

                Else
                    If Curve_Type = 1 Then
                        one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                    Else
                        one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                    End If
                End If
                one_Sensor = [Enum].Parse(GetType(Config_Sensor), one_sensorname)
                another_Sensor = [Enum].Parse(GetType(Config_Sensor), another_sensorname)
                For tp = 0 To 7
                    ' For indexes 2 and 3, X is multiplied back into tenths: 4.5 is stored as 45.
                    ' This reverses the division done on load.
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                    Else
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = XNums(tp).Value
                    End If
                    ' psi back to kPa: 145 psi times 100 divided by 14.5 gives 1000.
                    BigConfig_Sensor.ConfigList(0 + (CInt(another_Sensor) + tp)).IndataValue = Cuint16(YNums(tp).Value * 100 / 14.5)

                Next

            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa" Then
                L2 = Val(frmTagStr)
                If L2 >= 0 And L2 <= 5 Then
                    one_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点X电阻" : another_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点Y值"

                Else
                    If Curve_Type = 1 Then
                        one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                    Else
                        one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                    End If
                End If
                one_Sensor = [Enum].Parse(GetType(Config_Sensor), one_sensorname)
                another_Sensor = [Enum].Parse(GetType(Config_Sensor), another_sensorname)
                For tp = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                    Else
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = XNums(tp).Value
                    End If
                    ' kPa is the stored unit, so Y is written as shown.
                    BigConfig_Sensor.ConfigList(0 + (CInt(another_Sensor) + tp)).IndataValue = Cuint16(YNums(tp).Value)
                Next

            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "bar" Then
                L3 = Val(frmTagStr)
                If L3 >= 0 And L3 <= 5 Then
                    one_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点X电阻" : another_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点Y值"

                Else
                    If Curve_Type = 1 Then
                        one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                    Else
                        one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                    End If
                End If
                one_Sensor = [Enum].Parse(GetType(Config_Sensor), one_sensorname)
                another_Sensor = [Enum].Parse(GetType(Config_Sensor), another_sensorname)
                For tp = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                    Else
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = XNums(tp).Value
                    End If

                    ' bar back to kPa: 2.5 bar becomes 250.
                    BigConfig_Sensor.ConfigList(0 + (CInt(another_Sensor) + tp)).IndataValue = Cuint16(YNums(tp).Value * 100)
                Next

            End If
        ElseIf Curve_Type = 0 Then
            If AxTChart1.Tools.Items(1).asAnnotation.Text = "°F" Then
                L4 = Val(frmTagStr)
                If L4 >= 0 And L4 <= 5 Then
                    one_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点X电阻" : another_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点Y值"

                Else
                    one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                End If
                one_Sensor = [Enum].Parse(GetType(Config_Sensor), one_sensorname)
                another_Sensor = [Enum].Parse(GetType(Config_Sensor), another_sensorname)
                For tp = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                    Else
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = XNums(tp).Value
                    End If
                    ' °F back to °C: (212 - 32) / 1.8 gives 100.
                    BigConfig_Sensor.ConfigList(0 + (CInt(another_Sensor) + tp)).IndataValue = Cuint16((YNums(tp).Value - 32) / 1.8)

                Next

            Else
                Dim F1 As Double
                F1 = Val(frmTagStr)
                If F1 >= 0 And F1 <= 5 Then
                    one_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点X电阻" : another_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点Y值"

                Else
                    one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

                End If
                one_Sensor = [Enum].Parse(GetType(Config_Sensor), one_sensorname)
                another_Sensor = [Enum].Parse(GetType(Config_Sensor), another_sensorname)
                For tp = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                    Else
                        BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = XNums(tp).Value
                    End If
                    ' °C is the stored unit, so Y is written as shown.
                    BigConfig_Sensor.ConfigList(0 + (CInt(another_Sensor) + tp)).IndataValue = Cuint16(YNums(tp).Value)
                Next

            End If

        ElseIf Curve_Type = 2 Then
            Dim F2 As Double
            F2 = Val(frmTagStr)
            If F2 >= 0 And F2 <= 5 Then
                one_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点X电阻" : another_sensorname = "传感器" & Val(frmTagStr) + 3 & "第1个点Y值"

            Else
                one_sensorname = "传感器3第1个点X电阻" : another_sensorname = "传感器3第1个点Y值"

            End If
            one_Sensor = [Enum].Parse(GetType(Config_Sensor), one_sensorname)
            another_Sensor = [Enum].Parse(GetType(Config_Sensor), another_sensorname)
            For tp = 0 To 7
                If Curve_CommBox.SelectedIndex = 2 Then
                    BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                ElseIf Curve_CommBox.SelectedIndex = 3 Then
                    BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = (XNums(tp).Value * 10)

                Else
                    BigConfig_Sensor.ConfigList(0 + (CInt(one_Sensor) + tp)).IndataValue = XNums(tp).Value
                End If
                ' Percentage curves store Y as shown.
                BigConfig_Sensor.ConfigList(0 + (CInt(another_Sensor) + tp)).IndataValue = Cuint16(YNums(tp).Value)
            Next

        End If
        ' Indexes 2 and 3 are left as they are, and any other index is set to 1 before the form
        ' closes.
        If Curve_CommBox.SelectedIndex = 2 Then
            Curve_CommBox.SelectedIndex = 2
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            Curve_CommBox.SelectedIndex = 3
        Else
            Curve_CommBox.SelectedIndex = 1
        End If
        Me.Close()
    End Sub


    ''' <summary>
    ''' Cycles the Y unit: psi to kPa to bar and back to psi, or °C to °F and back. It converts
    ''' every active series point and the left axis, adjusts the Y box formats, then copies the
    ''' results into the boxes. For example, 1000 kPa becomes 10 bar, then 145 psi, then 1000 kPa
    ''' again.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Integer
        Dim MyValue As NumericUpDown
        Try
            If AxTChart1.Tools.Items(1).asAnnotation.Text = "psi" Then
                AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"

                For i = 0 To CInt(XYNums) - 1

                    ' X is assigned to itself and does not change; only Y is converted.
                    AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 14.5 * 100
                Next
                ' The 5-unit margin is added back before converting and then subtracted again. An
                ' axis from -5 to 1200 psi thus becomes -5 to about 8276 kPa.
                AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100)
                AxTChart1.Series(0).ValueFormat = "0"
                For Each MyValue In YNums
                    MyValue.DecimalPlaces = 0
                    MyValue.Increment = 1
                Next

            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa" Then
                AxTChart1.Tools.Items(1).asAnnotation.Text = "bar"
                For i = 0 To CInt(XYNums) - 1

                    AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 100
                Next
                ' From kPa to bar, the margin re-applied below is 1 rather than 5, and the boxes
                ' switch to two decimals with a 0.01 step.
                AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
                AxTChart1.Series(0).ValueFormat = "##0.00"
                For Each MyValue In YNums
                    MyValue.DecimalPlaces = 2
                    MyValue.Increment = 0.01
                Next

            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "bar" Then
                AxTChart1.Tools.Items(1).asAnnotation.Text = "psi"
                For i = 0 To CInt(XYNums) - 1

                    AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 14.5
                Next
                ' From bar to psi, the 1-unit margin is added back before converting and a 5-unit
                ' margin is subtracted after.
                AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)

                AxTChart1.Series(0).ValueFormat = "0.0"
                For Each MyValue In YNums
                    MyValue.DecimalPlaces = 1
                    MyValue.Increment = 0.1
                Next

            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "°C" Then
                AxTChart1.Tools.Items(1).asAnnotation.Text = "°F"

                For i = 0 To CInt(XYNums) - 1
                    AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 1.8 + 32
                Next
                ' °C to °F: 100 °C becomes 212 °F. The Y box minimum drops to -50*1.8+32, which is
                ' -58, so converted values down to -50 °C still fit.
                AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
                For Each MyValue In YNums
                    MyValue.Minimum = -50 * 1.8 + 32
                Next


            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "°F" Then
                AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
                For i = 0 To CInt(XYNums) - 1

                    AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    AxTChart1.Series(0).PointValue(i) = (AxTChart1.Series(0).PointValue(i) - 32) / 1.8
                Next
                ' °F to °C uses the inverse formula. The box minimum stays at -58 until after the
                ' values are written, and only then is it raised back to -50.
                AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)

            End If

            ' These box writes fire the Y handler, because IsLoad is True. That handler may
            ' replace the left axis range set above with one computed from the new values.
            For i = 0 To CInt(XYNums) - 1
                XNums(i).Value = AxTChart1.Series(0).ValueLists(0).Value(i)
                YNums(i).Value = AxTChart1.Series(0).PointValue(i)
            Next
            ' Refreshes the hidden boxes and the tail of DisCurve from the last active point, now
            ' in the new unit.
            SetOtherValue()
            ' The minimum is raised only after the °C values are in the boxes, so no box holds a
            ' value below its new limit when it changes.
            If AxTChart1.Tools.Items(1).asAnnotation.Text = "°C" Then
                For Each MyValue In YNums
                    MyValue.Minimum = -50
                Next
            End If
        Catch ex As Exception
            ' Any conversion or range error is shown in a message box captioned with ModName
            ' instead of propagating.
            MsgBox(ex.ToString, MsgBoxStyle.Information, ModName)
        End Try


    End Sub


    ''' <summary>
    ''' Replaces the curve with a default for the current Curve_Type: a first point, then seven
    ''' identical points. It resets the unit annotation for the temperature and pressure types.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click

        Select Case Curve_Type
            Case 0
                AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
                DisCurve.Points(0).x = 40
                DisCurve.Points(1).x = 200
                DisCurve.Points(2).x = 200
                DisCurve.Points(3).x = 200
                DisCurve.Points(4).x = 200
                DisCurve.Points(5).x = 200
                DisCurve.Points(6).x = 200
                DisCurve.Points(7).x = 200

                DisCurve.Points(0).y = 35
                DisCurve.Points(1).y = 120
                DisCurve.Points(2).y = 120
                DisCurve.Points(3).y = 120
                DisCurve.Points(4).y = 120
                DisCurve.Points(5).y = 120
                DisCurve.Points(6).y = 120
                DisCurve.Points(7).y = 120

            Case 1
                AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"
                DisCurve.Points(0).x = 40
                DisCurve.Points(1).x = 200
                DisCurve.Points(2).x = 200
                DisCurve.Points(3).x = 200
                DisCurve.Points(4).x = 200
                DisCurve.Points(5).x = 200
                DisCurve.Points(6).x = 200
                DisCurve.Points(7).x = 200

                DisCurve.Points(0).y = 0
                DisCurve.Points(1).y = 1000
                DisCurve.Points(2).y = 1000
                DisCurve.Points(3).y = 1000
                DisCurve.Points(4).y = 1000
                DisCurve.Points(5).y = 1000
                DisCurve.Points(6).y = 1000
                DisCurve.Points(7).y = 1000
            Case 2

                DisCurve.Points(0).x = 40
                DisCurve.Points(1).x = 200
                DisCurve.Points(2).x = 200
                DisCurve.Points(3).x = 200
                DisCurve.Points(4).x = 200
                DisCurve.Points(5).x = 200
                DisCurve.Points(6).x = 200
                DisCurve.Points(7).x = 200

                DisCurve.Points(0).y = 0
                DisCurve.Points(1).y = 100
                DisCurve.Points(2).y = 100
                DisCurve.Points(3).y = 100
                DisCurve.Points(4).y = 100
                DisCurve.Points(5).y = 100
                DisCurve.Points(6).y = 100
                DisCurve.Points(7).y = 100

        End Select
        ' Suspends the box handlers so that writing all sixteen boxes does not clamp or rescale
        ' partway through.
        IsLoad = False
        For i As Integer = 0 To 7
            ' X is divided by 10 here whatever the selected index, so the defaults 40 and 200 show
            ' as 4 and 20.
            XNums(i).Value = DisCurve.Points(i).X / 10
            YNums(i).Value = DisCurve.Points(i).Y

        Next
        IsLoad = True

        ' Two distinct points remain, because points 1 to 7 are equal. Refurbish_display then
        ' rebuilds the series and axes from the boxes.
        ComboBox1.Text = 2
        Refurbish_display()
    End Sub


    ''' <summary>
    ''' Handles a change in any X box. It clamps the value between the neighbouring points, pushes
    ''' it to the series, recomputes the X extremes, rescales the bottom axis when needed, and
    ''' refreshes the hidden tail after the last active point changes.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged
        If IsLoad = False Then Exit Sub
        Try
            Dim i As Byte
            Dim CurIndex As Byte
            Dim MaxLoc As Integer, MinLoc As Integer
            ' Recovers the point index from the last character of the control name: NumericUpDown3
            ' gives 3 - 1 = 2.
            i = Microsoft.VisualBasic.Right(CType(sender, NumericUpDown).Name, 1) - 1
            CurIndex = i

            ' Keeps X non-decreasing. With neighbours at 28 and 56, typing 60 gives 56. Each
            ' corrective write raises this handler again for the same box, and that nested call
            ' finds the value already in range.
            If i > 0 And i < XYNums - 1 Then
                If XNums(i).Value < XNums(i - 1).Value Then '第一个数组比上一个小就赋上一个数组的数
                    XNums(i).Value = XNums(i - 1).Value
                End If

                If XNums(i).Value > XNums(i + 1).Value Then '第一个数组比下一个大就赋下一个数组的数
                    XNums(i).Value = XNums(i + 1).Value
                End If
            End If
            ' The first point is limited only by the point after it.
            If i = 0 Then
                If XNums(i).Value > XNums(i + 1).Value Then
                    XNums(i).Value = XNums(i + 1).Value
                End If
            End If

            ' The last active point is limited only by the point before it.
            If i = XYNums - 1 Then
                If XNums(i).Value < XNums(i - 1).Value Then
                    XNums(i).Value = XNums(i - 1).Value
                End If
            End If

            With AxTChart1.Series(0)
                ' Only active points have series entries, so hidden boxes update nothing on the
                ' chart.
                If i < XYNums Then .ValueLists(0).Value(i) = XNums(i).Value
            End With

            ' MaxLoc and MinLoc start at 0, so the computed range always includes 0.
            For i = 0 To CInt(XYNums) - 1
                If MaxLoc < XNums(i).Value Then

                    MaxLoc = CInt(XNums(i).Value)
                End If
                If MinLoc > XNums(i).Value Then

                    MinLoc = CInt(XNums(i).Value)
                End If
            Next

            ' The axis is touched only when an extreme has actually changed, to avoid rescaling on
            ' every small edit.
            If MaxX <> MaxLoc Or MinX <> MinLoc Then
                MaxX = MaxLoc
                MinX = MinLoc
                ' Scanning down from 7 leaves j at the lowest index of a hidden box, or at 7 when
                ' all eight boxes are visible.
                Dim j As Integer = 7, k As Integer = 7
                Do While k >= 0
                    If XNums(k).Visible = False Then
                        j = k
                    End If
                    k -= 1
                Loop


                ' A span over 20 always rescales. Otherwise the rescale happens only when the
                ' first box lies below the minimum or box j comes within 4 of the maximum.
                If (MaxX - MinX) > 20 Then
                    AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)

                End If
                If CDbl(XNums(0).Value) < MinX Or CDbl(XNums(j).Value) > MaxX - 4 Then
                    AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
                End If
            End If
            ' Editing the last active point changes what the hidden boxes mirror, so they are
            ' refreshed.
            If CurIndex + 1 = XYNums Then
                Call SetOtherValue()
            End If
            AxTChart1.Repaint()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, ModName)
        End Try

    End Sub

    ''' <summary>
    ''' Handles a change in any Y box. It pushes the value to the series, recomputes the Y extremes
    ''' from 0, rescales the left axis when they change, and refreshes the hidden tail when the last
    ''' active point changed.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged
        If IsLoad = False Then Exit Sub
        Dim i As Byte
        Dim CurIndex As Byte
        Dim MaxLoc As Integer, MinLoc As Integer
        Dim s As NumericUpDown
        s = sender
        ' "NumericUpDown" is 13 characters long, so the digits start at character 14.
        ' NumericUpDown12 gives "12", and 12 - 9 = 3.
        i = Mid(s.Name, 14, Len(s.Name) - 13) - 9
        CurIndex = i
        With AxTChart1.Series(0)
            If i < XYNums Then .PointValue(i) = YNums(i).Value
        End With
        ' As in the X handler, the extremes start at 0, so 0 always lies within the range.
        For i = 0 To CInt(XYNums) - 1
            If MaxLoc < YNums(i).Value Then

                MaxLoc = CInt(YNums(i).Value)
            End If
            If MinLoc > YNums(i).Value Then

                MinLoc = CInt(YNums(i).Value)
            End If
        Next
        If MaxY <> MaxLoc Or MinY <> MinLoc Then
            MaxY = MaxLoc
            MinY = MinLoc


            ' Example: Y from 0 to 1000 gives -5 to 1100. This top factor is 1.1, whereas
            ' Refurbish_display uses 1.2.
            AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.1)

        End If

        If CurIndex + 1 = XYNums Then
            Call SetOtherValue()
        End If
        AxTChart1.Repaint()

    End Sub


    ''' <summary>
    ''' Pressing Enter in an X box moves focus to the Y box of the same point and selects its text,
    ''' so the user can enter values in X, Y order.
    ''' </summary>
    Private Sub NumericUpDown8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp, NumericUpDown7.KeyUp, NumericUpDown8.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim t As Byte = Microsoft.VisualBasic.Right(CType(sender, NumericUpDown).Name, 1) - 1
            YNums(t).Focus()
            YNums(t).Select(0, Len(YNums(t).Value))
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter in a Y box moves focus to the next point's X box. The last Y box, index 7,
    ''' keeps focus.
    ''' </summary>
    Private Sub NumericUpDown16_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown9.KeyUp, NumericUpDown10.KeyUp, NumericUpDown11.KeyUp, NumericUpDown12.KeyUp, NumericUpDown13.KeyUp, NumericUpDown14.KeyUp, NumericUpDown15.KeyUp, NumericUpDown16.KeyUp
        Dim i As Byte
        Dim Q As NumericUpDown
        If e.KeyCode = Keys.Enter Then
            Q = sender
            i = Mid(Q.Name, 14, Len(Q.Name) - 13) - 9
            If i < 7 Then
                XNums(i + 1).Focus()
                XNums(i + 1).Select(0, Len(XNums(i + 1).Value))

            End If

        End If
    End Sub
    ''' <summary>
    ''' A new point count shows the first XYNums box pairs, hides the rest and pads them with the
    ''' last active point, then redraws the chart from the active points.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        XYNums = Val(ComboBox1.Text)

        For i As Byte = 0 To CInt(XYNums) - 1
            XNums(i).Visible = True
            YNums(i).Visible = True
        Next
        Call SetOtherValue()
        Refurbish_display()
    End Sub
    ''' <summary>
    ''' Pads points XYNums to 7 with the last active point. With XYNums = 5, for example, boxes 5 to
    ''' 7 are hidden and take box 4's values, and DisCurve points 5 to 7 match them. X is copied to
    ''' DisCurve as shown in the box, with no factor of 10.
    ''' </summary>
    Private Sub SetOtherValue()
        For i As Byte = CInt(XYNums) To 7
            XNums(i).Visible = False
            YNums(i).Visible = False
            XNums(i).Value = XNums(XYNums - 1).Value
            YNums(i).Value = YNums(XYNums - 1).Value
            DisCurve.Points(i).X = XNums(i).Value
            DisCurve.Points(i).y = YNums(i).Value
        Next
    End Sub
    ''' <summary>
    ''' Inverse of the padding: it walks back from point 7 while each point equals its predecessor
    ''' in both X and Y. If points 5 to 7 equal point 4, the loop stops at i = 4 and returns 5. If
    ''' all eight points are equal, it returns 1.
    ''' </summary>
    Private Function GetXYnums() As Byte
        Dim i As Integer = 7
        Do While i >= 1

            If DisCurve.Points(i).X <> DisCurve.Points(i - 1).X Or DisCurve.Points(i).y <> DisCurve.Points(i - 1).y Then Exit Do
            i -= 1
        Loop
        Return i + 1

    End Function
    ''' <summary>
    ''' Sets the button, group box and hint captions for Simplified or Traditional Chinese. Any
    ''' other Language value gets English.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            Button1.Text = "确定"
            Button2.Text = "取消"
            Button3.Text = "单位"
            Button4.Text = "默认值"
            GroupBox1.Text = "坐标个数"
            GroupBox2.Text = "坐标值"
            Label1.Text = "注：在曲线界面按下鼠标右键，可拖动显示区域"

        ElseIf Language = _Language.繁体中文 Then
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
