' Lets the user edit an eight-point sensor curve as a draggable TeeChart series and as two columns
' of NumericUpDown boxes, then writes the result into BigConfig_AIN8_2. Load builds the box arrays
' first, then Initial_Caure fills DisCurve.Points from a built-in text table or from the stored
' sensor entries. SetNumsPoint_Value then scales those points into the boxes, and the point count
' placed in ComboBox1 drives ComboBox1_SelectedIndexChanged, which sets XYNums and draws the
' chart. After that, mouse drags, box edits and unit changes keep the series and the boxes in step
' through the shared XYNums, CurrentPoint and IsLoad fields. Button1 converts the shown units back
' to stored units and closes the form. Shared globals such as Curve_Type, Curve_MPa and
' Curve_CommBox decide which table, scale and unit labels apply.
Imports NorleNix.CRC16
Imports System.IO.Ports
Imports NorleNix
Imports NorleNix.Common
Imports System.Runtime.InteropServices
Public Class Frm_AIN8_2curve

    ''' <summary>
    ''' Default tables filled by Initial_Caure: row 0 holds X strings and row 1 holds Y strings, and
    ''' the column is Curve_CommBox.SelectedIndex. Each string packs eight fields of five
    ''' characters, read with Mid(s, k * 5 + 1, 5) and Val.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String

    Public Edit_MPaIn_Curve(,) As String
    Public Edit_FlowIn_Curve(,) As String
    Public Edit_FlowGeneral_Curve(,) As String

    ''' <summary>
    ''' Index of the chart point being dragged, or -1 when no drag is in progress; mouse down sets
    ''' it, and mouse up and Load reset it.
    ''' </summary>
    Dim CurrentPoint As Short
    ''' <summary>
    ''' Copy of the form's Tag. The values "0" to "9" select the config entries of the sensor
    ''' numbered one higher, and any other value falls back to the first sensor's entries.
    ''' </summary>
    Dim frmTagStr As String
    ''' <summary>
    ''' Extents from the last redraw, compared by the ValueChanged handlers to decide whether an
    ''' axis must be rescaled. MinX and MinY start at 0 and are never reset, so the minimum they
    ''' report is never above 0.
    ''' </summary>
    Dim MaxX, MinX, MaxY, MinY As Double
    ''' <summary>
    ''' XNums(i) and YNums(i) hold point i of the series. The handlers recover i from the control
    ''' name, so array order must follow the name numbering: 1 to 8 for X, 9 to 16 for Y.
    ''' </summary>
    Private XNums As NumericUpDown()
    Private YNums As NumericUpDown()
    ''' <summary>
    ''' While False, the box ValueChanged handlers return at once, so programmatic bulk assignments
    ''' do not feed half-updated values back into the chart.
    ''' </summary>
    Dim IsLoad As Boolean = False
    ''' <summary>
    ''' Number of active points taken from ComboBox1. Boxes from index XYNums to 7 are hidden and
    ''' mirror the last active point.
    ''' </summary>
    Dim XYNums As Byte

    ''' <summary>
    ''' Clears the shared Curve_MPa flag on every close, whether by OK, Cancel or the window button,
    ''' so the next opening starts in non-MPa mode unless the caller sets it again.
    ''' </summary>
    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Curve_MPa = False
    End Sub

    ''' <summary>
    ''' Order matters here: the box arrays must exist before Initial_Caure and SetNumsPoint_Value
    ''' index them. IsLoad stays False until the boxes hold their first values.
    ''' </summary>
    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        XNums = {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}
        YNums = {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}
        Linguister()
        Me.Text = Curve_Caption
        frmTagStr = Me.Tag
        ' Y limits are set before any value is assigned, because NumericUpDown rejects a Value
        ' outside Minimum..Maximum. Curve_Type 0 allows -50 to 10000; every other type allows 0 to
        ' 32767.
        If Curve_Type = 0 Then
            For Each item As NumericUpDown In YNums
                item.Minimum = -50
            Next
            For Each item As NumericUpDown In YNums
                item.Maximum = 10000
            Next
        Else
            For Each item As NumericUpDown In YNums
                item.Minimum = 0
            Next
            For Each item As NumericUpDown In YNums
                item.Maximum = 32767
            Next
        End If
        ' The chart header shows the input type chosen in Curve_CommBox.
        AxTChart1.Header.Text.ControlDefault(0) = Curve_CommBox.SelectedItem


        ' Inputs 2 and 3 store X in tenths, so the bottom axis shows one decimal. Every other
        ' input shows whole X values.
        If Curve_CommBox.SelectedIndex = 2 Then
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
        Else
            AxTChart1.Series(0).ValueFormat = "0"
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "0"
        End If
        ' In MPa mode, Y values are shown as tenths (for example, stored 35 is shown as 3.5), so
        ' the series and the Y boxes get one decimal and a 0.1 step.
        If Curve_MPa Then
            AxTChart1.Series(0).ValueFormat = "##0.0"
            For Each item As NumericUpDown In YNums
                item.DecimalPlaces = 1
                item.Increment = 0.1
            Next
        End If
        ' Initial_Caure fills DisCurve, and SetNumsPoint_Value copies it into the boxes while
        ' IsLoad is still False, so the chart is not touched yet.
        Initial_Caure()
        SetNumsPoint_Value()
        CurrentPoint = -1
        ' GetXYnums counts the points up to the last one that differs from its predecessor. The
        ' count placed in ComboBox1 is what ComboBox1_SelectedIndexChanged reads into XYNums
        ' before it draws.
        ComboBox1.Text = GetXYnums()
        ' From here on, box edits update the chart.
        IsLoad = True
    End Sub

    ''' <summary>
    ''' Copies DisCurve.Points into the boxes with the display scaling. For inputs 2 and 3, X is
    ''' divided by 10 (stored 125 shows 12.5). Under Curve_MPa, Y is divided by 10 (stored 35 shows
    ''' 3.5). Button1 applies the reverse factors when it saves.
    ''' </summary>
    Private Sub SetNumsPoint_Value()
        Dim k As Byte
        ' Inputs 2 and 3 take identical paths: the X boxes switch to one decimal and a 0.1 step
        ' before the tenths are loaded.
        If Curve_CommBox.SelectedIndex = 2 Then
            For Each item As NumericUpDown In XNums
                item.DecimalPlaces = 1
                item.Increment = 0.1
            Next
            If Curve_MPa Then
                For k = 0 To 7
                    XNums(k).Value = DisCurve.Points(k).X / 10
                    YNums(k).Value = DisCurve.Points(k).Y / 10
                Next
            Else
                For k = 0 To 7
                    XNums(k).Value = DisCurve.Points(k).X / 10
                    YNums(k).Value = DisCurve.Points(k).Y
                Next
            End If
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            For Each item As NumericUpDown In XNums
                item.DecimalPlaces = 1
                item.Increment = 0.1
            Next
            If Curve_MPa Then
                For k = 0 To 7
                    XNums(k).Value = DisCurve.Points(k).X / 10
                    YNums(k).Value = DisCurve.Points(k).Y / 10
                Next
            Else
                For k = 0 To 7
                    XNums(k).Value = DisCurve.Points(k).X / 10
                    YNums(k).Value = DisCurve.Points(k).Y
                Next
            End If
        Else
            ' Every other input keeps X as whole stored values.
            If Curve_MPa Then
                For k = 0 To 7
                    XNums(k).Value = DisCurve.Points(k).X
                    YNums(k).Value = DisCurve.Points(k).Y / 10
                Next
            Else
                For k = 0 To 7
                    XNums(k).Value = DisCurve.Points(k).X
                    YNums(k).Value = DisCurve.Points(k).Y
                Next
            End If
        End If
        ' Under Curve_MPa, the Y boxes end up holding a tenth of the stored Y, whichever branch
        ' ran above.
        If Curve_MPa Then
            For k = 0 To 7
                YNums(k).Value = DisCurve.Points(k).Y * 0.1
            Next
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the series from the first XYNums box pairs and fits both axes around them. With X
    ''' from 0 to 300, Y from 20 to 140 and both minima still 0, the bottom axis becomes -5..330 and
    ''' the left axis -5..168.
    ''' </summary>
    Private Sub Refurbish_display()
        AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        ' Only the maxima restart at 0. The minima keep whatever the previous pass or a
        ' ValueChanged handler left there.
        MaxX = 0
        MaxY = 0
        For i As Byte = 0 To XYNums - 1
            ' Points are added in box order, so the series index equals the box index that the
            ' other handlers use.
            AxTChart1.Series(0).AddXY(XNums(i).Value, YNums(i).Value, "", &HFF)
            If MaxX < XNums(i).Value Then MaxX = XNums(i).Value
            If MinX > XNums(i).Value Then MinX = XNums(i).Value
            If MaxY < YNums(i).Value Then MaxY = YNums(i).Value
            If MinY > YNums(i).Value Then MinY = YNums(i).Value
        Next
        ' The axes get a margin below the minimum (0.8 times it, minus 5) and above the maximum
        ' (1.1 for X, 1.2 for Y).
        AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
        AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.2)
        AxTChart1.Series(0).Cursor = 2020
    End Sub
    ''' <summary>
    ''' Clicked returns the index of the point under the cursor, or a negative value for empty
    ''' space. Zoom is switched off while a point is grabbed, so the drag moves the point instead of
    ''' drawing a zoom rectangle.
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
    ''' While a point is held, converts the cursor to chart values, clamps Y to the axis and type
    ''' limits and X to the axis and its neighbours, then pushes both into the boxes.
    ''' </summary>
    Private Sub AxTChart1_OnMouseMove(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        With AxTChart1.Series(0)
            If CurrentPoint > -1 Then
                ' The first matching branch wins. With Curve_Type 1, a value of -3 becomes 0. With
                ' Curve_Type 0 and Tag "0", -60 becomes -50. A value between 0 and the axis
                ' minimum snaps to that minimum. frmTagStr is compared as a number here, so the
                ' Tag must be numeric.
                If .YScreenToValue(e.y) > AxTChart1.Axis.Left.Maximum Then
                    .PointValue(CurrentPoint) = AxTChart1.Axis.Left.Maximum
                ElseIf (.YScreenToValue(e.y) < AxTChart1.Axis.Left.Minimum And .YScreenToValue(e.y) > 0) Then
                    .PointValue(CurrentPoint) = AxTChart1.Axis.Left.Minimum
                ElseIf .YScreenToValue(e.y) < 0 And Curve_Type <> 0 Then
                    .PointValue(CurrentPoint) = 0
                ElseIf .YScreenToValue(e.y) < -50 And Curve_Type = 0 And frmTagStr = 0 Then
                    .PointValue(CurrentPoint) = -50
                ElseIf .YScreenToValue(e.y) < -32768 And frmTagStr <> 0 Then
                    .PointValue(CurrentPoint) = -32768
                Else
                    .PointValue(CurrentPoint) = .YScreenToValue(e.y)
                End If
                ' X is rounded with Format "0" only for the comparisons; the raw unrounded value
                ' is what gets stored in the last branch. Negative X becomes 0, and X beyond the
                ' axis maximum is pinned to it.
                If Format(.XScreenToValue(e.x), "0") > AxTChart1.Axis.Bottom.Maximum Then
                    .ValueLists.Items(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Maximum
                ElseIf (Format(.XScreenToValue(e.x), "0") < AxTChart1.Axis.Bottom.Minimum And Format(.XScreenToValue(e.x), "0") > 0) Then
                    .ValueLists.Items(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
                ElseIf Format(.XScreenToValue(e.x), "0") < 0 Then
                    .ValueLists.Items(0).Value(CurrentPoint) = 0
                Else
                    .ValueLists.Items(0).Value(CurrentPoint) = .XScreenToValue(e.x)
                End If
                ' Keeps X ascending between neighbours. With points at 10, 20 and 30, dragging the
                ' middle one to 35 leaves it at 30; dragging it to 5 leaves it at 10. The
                ' next-neighbour check only applies below the last active point.
                If CurrentPoint > 0 AndAlso .ValueLists.Items(0).Value(CurrentPoint - 1) > Format(.XScreenToValue(e.x), "0") Then
                    .ValueLists.Items(0).Value(CurrentPoint) = .ValueLists.Items(0).Value(CurrentPoint - 1)
                ElseIf CurrentPoint < XYNums - 1 AndAlso .ValueLists.Items(0).Value(CurrentPoint + 1) < Format(.XScreenToValue(e.x), "0") Then
                    .ValueLists.Items(0).Value(CurrentPoint) = .ValueLists.Items(0).Value(CurrentPoint + 1)
                End If
                ' The box assignments below run the ValueChanged handlers, because IsLoad is True.
                ' Those handlers re-check the order and may rescale the axes.
                AxTChart1.Repaint()
                XNums(CurrentPoint).Value = .ValueLists.Items(0).Value(CurrentPoint)
                YNums(CurrentPoint).Value = .PointValue(CurrentPoint)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Releasing the button ends the drag, so later mouse moves no longer change points.
    ''' </summary>
    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        CurrentPoint = -1
        AxTChart1.Repaint()
    End Sub
    ''' <summary>
    ''' Builds the default tables, then fills DisCurve.Points(0..7) for the current Curve_Type. It
    ''' also sets the Y-unit label (Tools item 1), the X-unit label (Tools item 2) and which buttons
    ''' are visible.
    ''' </summary>
    Private Sub Initial_Caure()
        ' 2 rows by 16 columns, so any Curve_CommBox index from 0 to 15 finds a column.
        ReDim Edit_TemIn_Curve(1, 15)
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
        Edit_TemIn_Curve(0, 10) = "  19   32   56   77  106  217  327  508"
        Edit_TemIn_Curve(0, 11) = " 100  108  116  123  131  139  146  154"
        Edit_TemIn_Curve(0, 12) = "  50   54   59   63   67   71   76   80"
        Edit_TemIn_Curve(0, 13) = " 842  921 1000 1155 1308 1385 1460 1535"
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
        Edit_TemIn_Curve(1, 10) = " 140  120  100   90   80   60   50   40"
        Edit_TemIn_Curve(1, 11) = "   0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 12) = "   0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 13) = " -40  -20    0   40   80  100  120  140"
        Edit_TemIn_Curve(1, 14) = " 140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 15) = " 140  110  100   90   80   60   40   20"
        ' Read for Curve_Type 1 when the input is not 1, 2 or 3.
        ReDim Edit_OilIn_Curve(1, 15)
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
        ' Read for Curve_Type 2 when the input is not 1, 2 or 3.
        ReDim Edit_FuelIn_Curve(1, 15)
        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 6) = "    5   10   15   20   25   30   35   45"
        Edit_FuelIn_Curve(0, 7) = "    4  126  126  126  126  126  126  126"
        Edit_FuelIn_Curve(0, 8) = "   10  180  180  180  180  180  180  180"
        Edit_FuelIn_Curve(0, 9) = "   33  240  240  240  240  240  240  240"
        Edit_FuelIn_Curve(0, 10) = "  18   25   41   56   72   72   72   72"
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
        Edit_FuelIn_Curve(1, 7) = "    0  100  100  100  100  100  100  100"
        Edit_FuelIn_Curve(1, 8) = "    0  100  100  100  100  100  100  100"
        Edit_FuelIn_Curve(1, 9) = "  100    0    0    0    0    0    0    0"
        Edit_FuelIn_Curve(1, 10) = " 100   75   50   25    0    0    0    0"
        Edit_FuelIn_Curve(1, 11) = "   0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 12) = "   0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 13) = "   0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 14) = "   0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 15) = "   0   10   20   40   50   60   80  100"
        ReDim Edit_MPaIn_Curve(1, 15)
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
        ' Only two columns are allocated, so only indexes 0 and 1 exist in this table.
        ReDim Edit_FlowIn_Curve(1, 1)
        Edit_FlowIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_FlowIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_FlowIn_Curve(1, 0) = "   15   30   50   86  100  132  168  200"
        Edit_FlowIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        ' Read for Curve_Type 3 when the input is not 1, 2 or 3.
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
        ' Column index into the tables. A Curve_CommBox with no selection (index -1) cannot be
        ' stored in this Byte.
        Dim pcom As Byte = Curve_CommBox.SelectedIndex
        Dim blnOilNi100 As Boolean
        Dim k As Byte
        Dim OilIndex As Mod_Enum_ACC7200.Config_SensorAIN8
        Dim OilYIndex As Mod_Enum_ACC7200.Config_SensorAIN8
        ' Inputs 1, 2 and 3 load the curve already stored for the sensor in BigConfig_AIN8_2.
        ' Every other input takes column pcom of the built-in table; for example, index 5 reads
        ' column 5.
        If Curve_CommBox.SelectedIndex = 1 Or Curve_CommBox.SelectedIndex = 2 Or Curve_CommBox.SelectedIndex = 3 Then
            blnOilNi100 = True
        Else
            blnOilNi100 = False
        End If
        ' Gives DisCurve a fresh set of eight points, so nothing from an earlier opening survives.
        ReDim Define_ACC7200.DisCurve.Points(0 To 7)
        ' Curve_Type 1 is the only type whose Y label switches between MPa and kPa. The unit
        ' button is shown for it.
        If Curve_Type = 1 Then
            Button3.Visible = True
            If Curve_MPa Then
                For Each item As NumericUpDown In YNums
                    item.DecimalPlaces = 1
                    item.Increment = 0.1
                Next
            End If
            If Not blnOilNi100 Then
                For k = 0 To 7
                    ' Field k covers characters k*5+1 to k*5+5. For "   15   30   50 ...", k = 2
                    ' reads "   50", giving 50. Val ignores blanks, so fields with one leading
                    ' space fewer still parse.
                    DisCurve.Points(k).X = Val(Mid(Edit_OilIn_Curve(0, pcom), k * 5 + 1, 5))
                    DisCurve.Points(k).Y = Val(Mid(Edit_OilIn_Curve(1, pcom), k * 5 + 1, 5))
                Next
            Else
                ' Each branch parses the enum names of the first X entry and the first Y entry for
                ' one sensor. OilIndex + k then walks eight consecutive entries, so the enum must
                ' number each sensor's eight X entries, and its eight Y entries, consecutively.
                If frmTagStr = "0" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                ElseIf frmTagStr = "1" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器2第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器2第1个点Y值")
                ElseIf frmTagStr = "2" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器3第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器3第1个点Y值")
                ElseIf frmTagStr = "3" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器4第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器4第1个点Y值")
                ElseIf frmTagStr = "4" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器5第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器5第1个点Y值")
                ElseIf frmTagStr = "5" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器6第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器6第1个点Y值")
                ElseIf frmTagStr = "6" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器7第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器7第1个点Y值")
                ElseIf frmTagStr = "7" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器8第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器8第1个点Y值")
                ElseIf frmTagStr = "8" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器9第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器9第1个点Y值")
                ElseIf frmTagStr = "9" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器10第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器10第1个点Y值")
                Else
                    If Curve_Type = 1 Then
                        OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                        OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                    Else
                        OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                        OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                    End If
                End If
                For k = 0 To 7
                    ' Stored values are copied unscaled; the tenths handling happens later in
                    ' SetNumsPoint_Value.
                    DisCurve.Points(k).X = BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue
                    DisCurve.Points(k).Y = BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue
                Next
            End If
            ' The text of annotation item 1 is the form's record of the current Y unit. Button1
            ' and Button3 branch on exactly these strings.
            If Curve_MPa Then
                AxTChart1.Tools.Items(1).asAnnotation.Text = "MPa"
            Else
                AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"
            End If
        ElseIf Curve_Type = 0 Then
            Button3.Visible = True
            If Not blnOilNi100 Then
                For k = 0 To 7
                    DisCurve.Points(k).X = Val(Mid(Edit_TemIn_Curve(0, pcom), k * 5 + 1, 5))
                    DisCurve.Points(k).Y = Val(Mid(Edit_TemIn_Curve(1, pcom), k * 5 + 1, 5))
                Next
            Else
                If frmTagStr = "0" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                ElseIf frmTagStr = "1" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器2第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器2第1个点Y值")
                ElseIf frmTagStr = "2" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器3第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器3第1个点Y值")
                ElseIf frmTagStr = "3" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器4第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器4第1个点Y值")
                ElseIf frmTagStr = "4" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器5第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器5第1个点Y值")
                ElseIf frmTagStr = "5" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器6第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器6第1个点Y值")
                ElseIf frmTagStr = "6" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器7第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器7第1个点Y值")
                ElseIf frmTagStr = "7" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器8第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器8第1个点Y值")
                ElseIf frmTagStr = "8" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器9第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器9第1个点Y值")
                ElseIf frmTagStr = "9" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器10第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器10第1个点Y值")
                Else
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                End If
                For k = 0 To 7
                    DisCurve.Points(k).X = BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue
                    ' Only Curve_Type 0 passes Y through Cint16; the other types copy IndataValue
                    ' unchanged. This type is also the one whose Y boxes accept values down to
                    ' -50.
                    DisCurve.Points(k).Y = Cint16(BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue)
                Next
            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
        ElseIf Curve_Type = 2 Then
            Button3.Visible = False
            If Not blnOilNi100 Then
                For k = 0 To 7
                    DisCurve.Points(k).X = Val(Mid(Edit_FuelIn_Curve(0, pcom), k * 5 + 1, 5))
                    DisCurve.Points(k).Y = Val(Mid(Edit_FuelIn_Curve(1, pcom), k * 5 + 1, 5))
                Next
            Else
                If frmTagStr = "0" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                ElseIf frmTagStr = "1" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器2第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器2第1个点Y值")
                ElseIf frmTagStr = "2" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器3第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器3第1个点Y值")
                ElseIf frmTagStr = "3" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器4第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器4第1个点Y值")
                ElseIf frmTagStr = "4" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器5第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器5第1个点Y值")
                ElseIf frmTagStr = "5" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器6第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器6第1个点Y值")
                ElseIf frmTagStr = "6" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器7第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器7第1个点Y值")
                ElseIf frmTagStr = "7" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器8第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器8第1个点Y值")
                ElseIf frmTagStr = "8" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器9第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器9第1个点Y值")
                ElseIf frmTagStr = "9" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器10第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器10第1个点Y值")
                Else
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                End If
                For k = 0 To 7
                    DisCurve.Points(k).X = BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue
                    DisCurve.Points(k).Y = BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue
                Next
            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "％"
        ElseIf Curve_Type = 3 Then
            Button3.Visible = False
            If Not blnOilNi100 Then
                For k = 0 To 7
                    DisCurve.Points(k).X = Val(Mid(Edit_FlowGeneral_Curve(0, pcom), k * 5 + 1, 5))
                    DisCurve.Points(k).Y = Val(Mid(Edit_FlowGeneral_Curve(1, pcom), k * 5 + 1, 5))
                Next
            Else
                If frmTagStr = "0" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                ElseIf frmTagStr = "1" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器2第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器2第1个点Y值")
                ElseIf frmTagStr = "2" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器3第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器3第1个点Y值")
                ElseIf frmTagStr = "3" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器4第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器4第1个点Y值")
                ElseIf frmTagStr = "4" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器5第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器5第1个点Y值")
                ElseIf frmTagStr = "5" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器6第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器6第1个点Y值")
                ElseIf frmTagStr = "6" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器7第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器7第1个点Y值")
                ElseIf frmTagStr = "7" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器8第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器8第1个点Y值")
                ElseIf frmTagStr = "8" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器9第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器9第1个点Y值")
                ElseIf frmTagStr = "9" Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器10第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器10第1个点Y值")
                Else
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                End If
                For k = 0 To 7
                    DisCurve.Points(k).X = BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue
                    DisCurve.Points(k).Y = BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue
                Next
            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "mm/s"
        End If

        ' Annotation item 2 labels the X axis: mA for input 2, V for input 3 and Ω otherwise.
        ' Button4 is hidden in every branch.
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
    'Close
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without writing anything; FormClosing still clears Curve_MPa.
        Me.Close()
    End Sub
    'Ok
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Saves all eight box pairs into the selected sensor's entries in BigConfig_AIN8_2,
        ' including hidden pairs that SetOtherValue has set equal to the last active point. X is
        ' scaled by 10 for inputs 2 and 3, and Y is converted from the shown unit back to the
        ' stored unit.
        Dim k As Byte
        If Curve_Type = 1 Then
            ' psi is stored with one of two factors. Outside MPa mode, 145 psi becomes 145 * 100 /
            ' 14.5 = 1000. In MPa mode, 145 * 0.06895 gives about 10.
            If AxTChart1.Tools.Items(1).asAnnotation.Text = "psi" Then
                Dim frmtag As Double = Val(frmTagStr)
                Dim OilIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                Dim OilYIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                ' A Tag of "3" builds the names for sensor 4. Val of a non-numeric Tag gives 0, so
                ' such a Tag also maps to sensor 1.
                If frmtag >= 0 AndAlso frmtag <= 9 Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点Y值")
                ElseIf Curve_Type = 1 Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                Else
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                End If
                ' Reverses SetNumsPoint_Value: for inputs 2 and 3, a shown 12.5 is saved as 125.
                For k = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    Else
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value
                    End If
                    If Curve_MPa Then
                        BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue = Val(YNums(k).Value * 0.06895)
                    Else
                        BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue = Cuint16(YNums(k).Value * 100 / 14.5)
                    End If
                Next
            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "MPa" Then
                Dim frmtag As Double = Val(frmTagStr)
                Dim OilIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                Dim OilYIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                If frmtag >= 0 AndAlso frmtag <= 9 Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点Y值")
                ElseIf Curve_Type = 1 Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                Else
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                End If
                For k = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    Else
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value
                    End If
                    ' MPa is stored in tenths: a shown 3.5 is saved as 35.
                    BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue = Cuint16(YNums(k).Value * 10)
                Next
            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa" Then
                Dim frmtag As Double = Val(frmTagStr)
                Dim OilIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                Dim OilYIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                If frmtag >= 0 AndAlso frmtag <= 9 Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点Y值")
                ElseIf Curve_Type = 1 Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                Else
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                End If
                For k = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    Else
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value
                    End If

                    ' kPa is stored exactly as shown.
                    BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue = Cuint16(YNums(k).Value)
                Next
            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "bar" Then
                Dim frmtag As Double = Val(frmTagStr)
                Dim OilIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                Dim OilYIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                If frmtag >= 0 AndAlso frmtag <= 9 Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点Y值")
                ElseIf Curve_Type = 1 Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                Else
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                End If
                For k = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    Else
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value
                    End If
                    If Curve_MPa Then
                        BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue = Cuint16(YNums(k).Value)
                    Else
                        BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue = Cuint16(YNums(k).Value * 100)
                    End If
                Next
            End If
        ElseIf Curve_Type = 0 Then
            ' A °F curve is turned back into °C before saving: 212 becomes (212 - 32) / 1.8 = 100.
            If AxTChart1.Tools.Items(1).asAnnotation.Text = "°F" Then
                Dim frmtag As Double = Val(frmTagStr)
                Dim OilIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                Dim OilYIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                If frmtag >= 0 AndAlso frmtag <= 9 Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点Y值")
                Else
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                End If
                For k = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    Else
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value
                    End If
                    BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue = Cuint16((YNums(k).Value - 32) / 1.8)
                Next
            Else
                ' Any other Curve_Type 0 label is saved as shown.
                Dim frmtag As Double = Val(frmTagStr)
                Dim OilIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                Dim OilYIndex As Mod_Enum_ACC7200.Config_SensorAIN8
                If frmtag >= 0 AndAlso frmtag <= 9 Then
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点Y值")
                Else
                    OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                    OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
                End If
                For k = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                    Else
                        BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value
                    End If
                    BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue = Cuint16(YNums(k).Value)
                Next
            End If
        ElseIf Curve_Type = 2 Then
            ' Curve_Type 2 has no unit switching, so Y is saved as shown.
            Dim frmtag As Double = Val(frmTagStr)
            Dim OilIndex As Mod_Enum_ACC7200.Config_SensorAIN8
            Dim OilYIndex As Mod_Enum_ACC7200.Config_SensorAIN8
            If frmtag >= 0 AndAlso frmtag <= 9 Then
                OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻")
                OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点Y值")
            Else
                OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
            End If
            For k = 0 To 7
                If Curve_CommBox.SelectedIndex = 2 Then
                    BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                ElseIf Curve_CommBox.SelectedIndex = 3 Then
                    BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                Else
                    BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value
                End If
                BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue = Cuint16(YNums(k).Value)
            Next
        ElseIf Curve_Type = 3 Then
            ' Curve_Type 3 is handled the same way as type 2.
            Dim frmtag As Double = Val(frmTagStr)
            Dim OilIndex As Mod_Enum_ACC7200.Config_SensorAIN8
            Dim OilYIndex As Mod_Enum_ACC7200.Config_SensorAIN8
            If frmtag >= 0 AndAlso frmtag <= 9 Then
                OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点X电阻")
                OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器" & Val(frmTagStr) + 1 & "第1个点Y值")
            Else
                OilIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点X电阻")
                OilYIndex = [Enum].Parse(GetType(Mod_Enum_ACC7200.Config_SensorAIN8), "传感器1第1个点Y值")
            End If
            For k = 0 To 7
                If Curve_CommBox.SelectedIndex = 2 Then
                    BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                ElseIf Curve_CommBox.SelectedIndex = 3 Then
                    BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value * 10
                Else
                    BigConfig_AIN8_2.ConfigList(OilIndex + k).IndataValue = XNums(k).Value
                End If
                BigConfig_AIN8_2.ConfigList(OilYIndex + k).IndataValue = Cuint16(YNums(k).Value)
            Next
        End If
        ' Inputs 2 and 3 keep their selection; every other selection, including 0 and anything
        ' from 4 up, is set to 1.
        If Curve_CommBox.SelectedIndex = 2 Then
            Curve_CommBox.SelectedIndex = 2
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            Curve_CommBox.SelectedIndex = 3
        Else
            Curve_CommBox.SelectedIndex = 1
        End If

        Me.Close()
    End Sub
   
    'Change Unit
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Cycles the Y unit shown by annotation item 1. It rescales the series values and the left
        ' axis, adjusts the Y box format and limits, then copies the series back into the boxes.
        ' Any exception is shown in a message box instead of being thrown.
        Try
            ' With Curve_Type 1 in MPa mode, the cycle is psi, MPa, bar and back to psi.
            If Curve_Type = 1 And Curve_MPa Then
                If AxTChart1.Tools.Items(1).asAnnotation.Text = "psi" Then
                    AxTChart1.Tools.Items(1).asAnnotation.Text = "MPa"
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' The value is rounded to 0.1 and then converted: 145 psi becomes 145 /
                        ' 14.5 * 100 / 1000 = 1.0 MPa.
                        AxTChart1.Series(0).PointValue(i) = Val(Format(AxTChart1.Series(0).PointValue(i), "0.0")) / 14.5 * 100 / 1000
                    Next
                    Dim yvalue(7) As Object
                    For i As Integer = 0 To XYNums - 1
                        yvalue(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    ' The left axis bounds use the same factor, so the converted curve stays in
                    ' view.
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 / 1000 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100 / 1000)
                    AxTChart1.Series(0).ValueFormat = "##0.0"
                    For Each item As NumericUpDown In YNums
                        item.DecimalPlaces = 1
                        item.Increment = 0.1
                        ' The Y boxes drop to a tenth of the whole-unit limit, 3276.7, with one
                        ' decimal.
                        item.Maximum = 32767 / 10
                    Next
                ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "MPa" Then
                    AxTChart1.Tools.Items(1).asAnnotation.Text = "bar"
                    For Each item As NumericUpDown In YNums
                        item.DecimalPlaces = 0
                        item.Increment = 1
                        item.Maximum = 32767
                    Next
                    Dim yvalue(7) As Object
                    For i As Integer = 0 To XYNums - 1
                        yvalue(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' Moving from MPa to bar multiplies by 10: 1.0 MPa becomes 10 bar.
                        AxTChart1.Series(0).PointValue(i) = 1000 * Val(Format(AxTChart1.Series(0).PointValue(i), "0.0")) / 100
                    Next
                    AxTChart1.Axis.Left.SetMinMax(1000 * (AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, 1000 * AxTChart1.Axis.Left.Maximum / 100)
                    AxTChart1.Series(0).ValueFormat = "##0"
                ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "bar" Then
                    AxTChart1.Tools.Items(1).asAnnotation.Text = "psi"
                    For Each item As NumericUpDown In YNums
                        item.DecimalPlaces = 0
                        item.Increment = 1
                        item.Maximum = 475126
                    Next
                    Dim yvalue(7) As Object
                    For i As Integer = 0 To XYNums - 1
                        yvalue(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    For i As Integer = 0 To XYNums - 1

                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' Moving from bar to psi multiplies by 14.5: 10 bar becomes 145 psi.
                        AxTChart1.Series(0).PointValue(i) = Val(Format(AxTChart1.Series(0).PointValue(i), "0.0")) * 14.5
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
                    AxTChart1.Series(0).ValueFormat = "##0"
                ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "°C" Then
                    AxTChart1.Tools.Items(1).asAnnotation.Text = "°F"
                    ' Converts °C to °F with value * 1.8 + 32.
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 1.8 + 32
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
                ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "°F" Then
                    AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        AxTChart1.Series(0).PointValue(i) = (AxTChart1.Series(0).PointValue(i) - 32) / 1.8
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
                End If
            Else
                ' Outside the MPa case, the cycle is psi, kPa, bar and back to psi, and °C
                ' alternates with °F.
                If AxTChart1.Tools.Items(1).asAnnotation.Text = "psi" Then
                    AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' The result is floored to whole kPa: 145 psi gives 1000, and 100 psi
                        ' gives floor(689.65) = 689.
                        AxTChart1.Series(0).PointValue(i) = CUShort(Math.Floor(AxTChart1.Series(0).PointValue(i) / (14.5) * 100))
                    Next
                    ' The series values are captured here and written back after the box limits
                    ' change, so the series ends with these converted values.
                    Dim yvalue(7) As Object
                    For i As Integer = 0 To XYNums - 1
                        yvalue(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / (14.5) * 100 - 5, AxTChart1.Axis.Left.Maximum / (14.5) * 100)
                    AxTChart1.Series(0).ValueFormat = "0"
                    For Each item As NumericUpDown In YNums
                        item.DecimalPlaces = 0
                        item.Increment = 1
                        item.Maximum = 32767
                    Next
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).PointValue(i) = yvalue(i)
                    Next
                ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa" Then
                    AxTChart1.Tools.Items(1).asAnnotation.Text = "bar"
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' Moving from kPa to bar divides by 100: 1000 kPa becomes 10 bar. The
                        ' boxes then switch to two decimals with a 0.01 step.
                        AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 100
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
                    AxTChart1.Series(0).ValueFormat = "##0.00"
                    Dim yvalue(7) As Object
                    For i As Integer = 0 To XYNums - 1
                        yvalue(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    For Each item As NumericUpDown In YNums
                        item.DecimalPlaces = 2
                        item.Increment = 0.01
                        ' The limit is 32767 / 100 = 327.67, matching the division by 100.
                        item.Maximum = 32767 / 100
                    Next
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).PointValue(i) = yvalue(i)
                    Next
                ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "bar" Then
                    AxTChart1.Tools.Items(1).asAnnotation.Text = "psi"
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' Moving from bar to psi multiplies by 14.5: 10 bar becomes 145 psi, shown
                        ' with one decimal.
                        AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 14.5
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
                    AxTChart1.Series(0).ValueFormat = "0.0"
                    Dim yvalue(7) As Object
                    For i As Integer = 0 To XYNums - 1
                        yvalue(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    For Each item As NumericUpDown In YNums
                        item.DecimalPlaces = 1
                        item.Increment = 0.1
                        item.Maximum = 4751.3
                    Next
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).PointValue(i) = yvalue(i)
                    Next
                ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "°C" Then
                    AxTChart1.Tools.Items(1).asAnnotation.Text = "°F"
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' Converts °C to °F, capped at 18032; for example, 100 °C becomes 212. The
                        ' box Maximum set below uses the same cap.
                        AxTChart1.Series(0).PointValue(i) = IIf((AxTChart1.Series(0).PointValue(i) * 1.8 + 32 >= 18032), 18032, AxTChart1.Series(0).PointValue(i) * 1.8 + 32)

                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
                    Dim yvalue(7) As Object
                    For i As Integer = 0 To XYNums - 1
                        yvalue(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    For Each item As NumericUpDown In YNums
                        item.DecimalPlaces = 0
                        item.Increment = 1
                        item.Maximum = 18032
                    Next
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).PointValue(i) = yvalue(i)
                    Next
                ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "°F" Then
                    AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' Converts through a Double: 212 °F becomes (212 - 32) / 1.8 = 100 °C.
                        Dim tempValue As Double = AxTChart1.Series(0).PointValue(i)
                        tempValue = (tempValue - 32) / 1.8
                        AxTChart1.Series(0).PointValue(i) = tempValue
                    Next
                    Dim yvalue(7) As Object
                    For i As Integer = 0 To XYNums - 1
                        yvalue(i) = AxTChart1.Series(0).PointValue(i)
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)

                    For Each item As NumericUpDown In YNums
                        item.DecimalPlaces = 0
                        item.Increment = 1
                        ' The Y boxes return to the 10000 maximum that Load sets for Curve_Type 0.
                        ' Their Minimum was never changed here.
                        item.Maximum = 10000
                    Next
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).PointValue(i) = yvalue(i)
                    Next
                End If
            End If
            ' IsLoad is True here, so each assignment runs the box ValueChanged handlers, which
            ' write the value back into the series and re-check X order. A value outside a box's
            ' limits raises an error that the Catch below reports.
            For k As Integer = 0 To XYNums - 1
                XNums(k).Value = AxTChart1.Series(0).ValueLists.Items(0).Value(k)
                YNums(k).Value = AxTChart1.Series(0).PointValue(k)
            Next
            ' Hidden boxes are refreshed so they mirror the converted last active point.
            SetOtherValue()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, NorleNix.Common.ModName)

        End Try

    End Sub
    'Default Curve
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Loads a fixed two-point default curve. Points 1 to 7 are identical, so the curve reduces
        ' to the first point and one repeated second point.
        Select Case Curve_Type
            Case 0
                AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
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
                AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"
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
        ' Suppresses the ValueChanged handlers while all eight pairs change, so no box is clamped
        ' against a neighbour that has not been updated yet.
        IsLoad = False
        For k As Integer = 0 To 7
            ' X is always divided by 10 here: the defaults 40 and 200 show as 4 and 20. Y is
            ' copied unchanged.
            XNums(k).Value = DisCurve.Points(k).X / 10
            YNums(k).Value = DisCurve.Points(k).Y
        Next
        IsLoad = True
        ' Two active points match the default curve shape. Refurbish_display then redraws from the
        ' new box values.
        ComboBox1.Text = 2
        Refurbish_display()
    End Sub

    ''' <summary>
    ''' Runs when an X box changes. It clamps the value between its active neighbours, writes it
    ''' into the series, updates the X extents, rescales the bottom axis when the span exceeds 20,
    ''' and pads the hidden boxes when the last active point moved.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown8.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown1.ValueChanged
        If IsLoad = False Then Return
        Try
            ' The index comes from the last character of the control name: "NumericUpDown8" gives
            ' 8 - 1 = 7. This works only because the X boxes are numbered 1 to 8.
            Dim I As Byte = Microsoft.VisualBasic.Right(CType(sender, System.Windows.Forms.NumericUpDown).Name, 1) - 1
            Dim k As Byte = I
            ' An interior point is kept between its neighbours: with a previous value of 20 and a
            ' next value of 40, typing 50 leaves 40. Reassigning Value raises this handler again,
            ' and on that pass the value is already in range.
            If I > 0 And I < XYNums - 1 Then
                If XNums(I).Value < XNums(I - 1).Value Then XNums(I).Value = XNums(I - 1).Value
                If XNums(I).Value > XNums(I + 1).Value Then XNums(I).Value = XNums(I + 1).Value
            End If
            ' The first point only has an upper bound, and the last active point only has a lower
            ' bound.
            If I = 0 Then
                If XNums(I).Value > XNums(I + 1).Value Then XNums(I).Value = XNums(I + 1).Value
            End If
            If I = XYNums - 1 Then
                If XNums(I).Value < XNums(I - 1).Value Then XNums(I).Value = XNums(I - 1).Value
            End If
            With AxTChart1.Series(0)
                .ValueLists.Items(0).Value(I) = XNums(I).Value
            End With

            ' These are Integers starting at 0, so the extents are rounded to whole numbers and
            ' always include 0.
            Dim maxVal As Integer
            Dim minVal As Integer
            For k = 0 To XYNums - 1
                If minVal > XNums(k).Value Then minVal = XNums(k).Value
                If maxVal < XNums(k).Value Then maxVal = XNums(k).Value
            Next k
            ' Rescaling happens only when an extent changed and the span exceeds 20. For X from 0
            ' to 300, the axis becomes -5..330.
            If MaxX <> maxVal Or MinX <> minVal Then
                MaxX = maxVal
                MinX = minVal
                If MaxX - MinX > 20 Then AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
            End If
            ' Editing the last active point copies its value into the hidden boxes through
            ' SetOtherValue.
            If I + 1 = XYNums Then SetOtherValue()
            AxTChart1.Repaint()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, NorleNix.Common.ModName)
        End Try
       

    End Sub

    ''' <summary>
    ''' Runs when a Y box changes. It writes the value straight into the series without order
    ''' checks, recomputes the Y extents, and rescales the left axis with a 1.1 top margin whenever
    ''' an extent changes.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown16.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown9.ValueChanged
        If IsLoad = False Then Return
        Dim myNum As NumericUpDown = CType(sender, NumericUpDown)
        ' The characters after the 13-character prefix "NumericUpDown" give the number:
        ' "NumericUpDown12" gives 12 - 9 = 3.
        Dim I As Byte = Microsoft.VisualBasic.Mid(myNum.Name, 14, Microsoft.VisualBasic.Len(myNum.Name) - 13) - 9
        Dim k As Byte = I
        AxTChart1.Series(0).PointValue(I) = YNums(I).Value

        Dim maxVal, minVal As Double
        For k = 0 To XYNums - 1
            If minVal > YNums(k).Value Then minVal = YNums(k).Value
            If maxVal < YNums(k).Value Then maxVal = YNums(k).Value
        Next

        If MaxY <> maxVal Or MinY <> minVal Then
            MaxY = maxVal
            MinY = minVal

            ' For Y from 0 to 1000, the left axis becomes -5..1100.
            AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.1)
        End If

        If I + 1 = XYNums Then SetOtherValue()
        AxTChart1.Repaint()
    End Sub
    ''' <summary>
    ''' Pressing Enter in an X box moves focus to the Y box of the same point and selects its text,
    ''' giving X-then-Y entry order.
    ''' </summary>
    Private Sub NumericUpDown8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown8.KeyUp, NumericUpDown7.KeyUp, NumericUpDown6.KeyUp, NumericUpDown5.KeyUp, NumericUpDown4.KeyUp, NumericUpDown3.KeyUp, NumericUpDown2.KeyUp, NumericUpDown1.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim I As Byte = Microsoft.VisualBasic.Right(CType(sender, System.Windows.Forms.NumericUpDown).Name, 1) - 1
            YNums(I).Focus()
            ' The selection length is the length of the value's text, so the whole number is
            ' highlighted.
            YNums(I).Select(0, Microsoft.VisualBasic.Len(YNums(I).Value))
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in a Y box moves to the next point's X box. The eighth Y box (index 7) has no
    ''' next box, so focus stays put.
    ''' </summary>
    Private Sub NumericUpDown16_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown16.KeyUp, NumericUpDown15.KeyUp, NumericUpDown14.KeyUp, NumericUpDown13.KeyUp, NumericUpDown12.KeyUp, NumericUpDown11.KeyUp, NumericUpDown10.KeyUp, NumericUpDown9.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim myNum As NumericUpDown = CType(sender, NumericUpDown)
            ' The index comes from the same name rule as the Y ValueChanged handler:
            ' "NumericUpDown16" gives 7.
            Dim I As Byte = Microsoft.VisualBasic.Mid(myNum.Name, 14, Microsoft.VisualBasic.Len(myNum.Name) - 13) - 9
            If I < 7 Then
                XNums(I + 1).Focus()
                XNums(I + 1).Select(0, Microsoft.VisualBasic.Len(XNums(I + 1).Value))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies a new point count. It shows the first XYNums box pairs, lets SetOtherValue hide and
    ''' pad the rest, then rebuilds the chart. The text must give a count from 1 to 8, because
    ''' XNums(XYNums - 1) and the loops below index with it.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        XYNums = CByte(Val(ComboBox1.Text))
        For i As Byte = 0 To XYNums - 1
            XNums(i).Visible = True
            YNums(i).Visible = True
        Next
        SetOtherValue()
        Refurbish_display()
    End Sub
    ''' <summary>
    ''' Hides boxes XYNums to 7 and gives them the last active point's values, in the boxes and in
    ''' DisCurve. With XYNums = 3, boxes 3 to 7 take box 2's values; with XYNums = 8, nothing
    ''' changes. DisCurve receives the values in box units, unscaled.
    ''' </summary>
    Private Sub SetOtherValue()
        For k As Byte = XYNums To 7
            XNums(k).Visible = False
            YNums(k).Visible = False
            XNums(k).Value = XNums(XYNums - 1).Value
            YNums(k).Value = YNums(XYNums - 1).Value
            DisCurve.Points(k).X = XNums(k).Value
            DisCurve.Points(k).Y = YNums(k).Value
        Next
    End Sub
    ''' <summary>
    ''' Walks back from point 7 and stops at the first point that differs from its predecessor; the
    ''' count is that index plus 1. Points X 40, 200, 200 … with Y 35, 120, 120 … stop at k = 1,
    ''' giving 2. If all points are equal, the loop leaves k at 0, which is raised to 1, so the
    ''' count is never below 2.
    ''' </summary>
    Private Function GetXYnums() As Byte
        Dim k As Integer
        For k = 7 To 1 Step -1
            If DisCurve.Points(k).X <> DisCurve.Points(k - 1).X Or DisCurve.Points(k).Y <> DisCurve.Points(k - 1).Y Then
                Exit For
            End If
        Next
        If k = 0 Then k = 1
        Return (k + 1)
    End Function

    ''' <summary>
    ''' Sets the button, group and hint captions by Language: 0 gives simplified Chinese, 2 gives
    ''' traditional Chinese, and any other value gives English.
    ''' </summary>
    Private Sub Linguister()
        If Language = 0 Then
            Button1.Text = "确定"
            Button2.Text = "取消"
            Button3.Text = "单位"
            Button4.Text = "默认值"
            GroupBox1.Text = "坐标个数"
            GroupBox2.Text = "坐标值"
            Label1.Text = "注：在曲线界面按下鼠标右键，可拖动显示区域"
        ElseIf Language = 2 Then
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
