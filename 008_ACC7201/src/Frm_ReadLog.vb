' Shows up to three logged data curves on a chart, chosen by checking names in a list, from a
' two-dimensional Double array passed in through the form's Tag. The index of each list item is
' the row of that array it plots. Three persisted settings, Series0 to Series2, record which row
' each of the chart's three series shows, with -1 marking an empty slot. Loading fills the list
' and restores the saved slots, and the check handler then keeps slots, series and settings in
' step. Each curve is drawn through LoadCurve, and every slot change rescales the vertical axis
' from all rows held in slots.
Imports System.Windows.Forms
Imports NorleNix


Public Class Frm_ReadLog
#Region "变量定义"
    Private FileName As String '传递进来的文件名
    ''' <summary>
    ''' The vertical axis bounds from the last rescale, before the 10% margin is applied.
    ''' </summary>
    Private MinY As Integer
    Private MaxY As Integer
    ''' <summary>
    ''' Rows are curves, indexed the same as the list items, and columns are the points of each
    ''' curve.
    ''' </summary>
    Private DisplayData(,) As Double    '曲线数据
    ''' <summary>
    ''' Add_Item stores one of these in the Tag of each list item, always with Series_ID -1.
    ''' </summary>
    Public Structure Item_Info '用来存曲线名称和数据起始
        Dim ListviewItem_ID As Byte     '用来索引ListView_Item
        Dim ArrItem_Index As UShort     '保存数据时ArrList的元素 
        Dim Series_ID As SByte  '保存到那条曲线，-1就是没有添加到曲线上
    End Structure
#End Region
    Private Sub Frm_ReadLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must run before anything reads DisplayData, because LoadCurve and the rescale index it
        ' by the stored slot rows.
        DisplayData = CType(Me.Tag, Double(,))  'Get Data
        Add_Item(ListView1)

        If Common.Language = Common._Language.简体中文 Then
            Me.Text = "曲线分析"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.Text = "曲線分析"
        Else
            Me.Text = "Curve Anlysis"
        End If

        '一些预处理
        If My.Settings.Series0 = My.Settings.Series1 Then
            My.Settings.Series1 = -1
            My.Settings.Save()
        End If
        If My.Settings.Series0 = My.Settings.Series2 Then
            My.Settings.Series2 = -1
            My.Settings.Save()
        End If
        If My.Settings.Series1 = My.Settings.Series2 Then
            My.Settings.Series2 = -1
            My.Settings.Save()
        End If

        '处理曲线
        Try
            If My.Settings.Series0 <> -1 Then
                ' Checking the item fires ItemChecked, which exits early because the slot setting
                ' already holds this index, so no second slot is assigned.
                ListView1.Items(My.Settings.Series0).Checked = True
                LoadCurve(AxTChart1.Series(0), My.Settings.Series0)
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Title = ListView1.Items(My.Settings.Series0).Text
            Else    '没有曲线
                AxTChart1.Series(0).Active = False
                AxTChart1.Series(0).Clear()
            End If

            If My.Settings.Series1 <> -1 Then
                ListView1.Items(My.Settings.Series1).Checked = True
                LoadCurve(AxTChart1.Series(1), My.Settings.Series1)
                AxTChart1.Series(1).Active = True
                AxTChart1.Series(1).Title = ListView1.Items(My.Settings.Series1).Text
            Else   '没有曲线
                AxTChart1.Series(1).Active = False
                AxTChart1.Series(1).Clear()
            End If

            If My.Settings.Series2 <> -1 Then
                ListView1.Items(My.Settings.Series2).Checked = True
                LoadCurve(AxTChart1.Series(2), My.Settings.Series2)
                AxTChart1.Series(2).Active = True
                AxTChart1.Series(2).Title = ListView1.Items(My.Settings.Series2).Text
            Else   '没有曲线
                AxTChart1.Series(2).Active = False
                AxTChart1.Series(2).Clear()
            End If

        Catch ex As Exception
            ' Any failure, such as a saved index past the list or the array rows, resets the slots
            ' to the first three rows and reruns the whole load, which rebuilds the list from
            ' scratch.
            My.Settings.Series0 = 0
            My.Settings.Series1 = 1
            My.Settings.Series2 = 2
            My.Settings.Save()
            Frm_ReadLog_Load(sender, e) '按默认曲线重新加载
        End Try

        '第一次开启曲线时显示不正常
        If (My.Settings.Series0 = -1 And My.Settings.Series1 = -1 And My.Settings.Series2 = -1) Then
            AxTChart1.Series(0).Active = True
            AxTChart1.Series(0).Clear()
            AxTChart1.Axis.Left.SetMinMax(0, 3000)
            AxTChart1.Axis.Bottom.SetMinMax(0, 100)
            AxTChart1.Legend.Visible = False
        End If

    End Sub

    Private Sub ListView1_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListView1.ItemChecked
        '选中某一项，则另选的项取消选中
        ListView1.SelectedItems.Clear()
        e.Item.Selected = True
        e.Item.Focused = True

        '防止选中3个以上
        If ListView1.CheckedItems.Count >= 4 Then
            e.Item.Checked = False
            If Common.Language = Common._Language.简体中文 Then
                MsgBox("最多选择3项", MsgBoxStyle.Information, "提示")
            ElseIf Common.Language = Common._Language.繁体中文 Then
                MsgBox("最多選擇3項", MsgBoxStyle.Information, "提示")
            Else
                MsgBox("Choose no more than 3 options", MsgBoxStyle.Information, "Information")
            End If
            Exit Sub
        End If

        If e.Item.Checked Then  '选中时，需要显示最新的曲线
            ' Items checked during load already sit in a slot, so they must not take a second one.
            If e.Item.Index = My.Settings.Series0 Or e.Item.Index = My.Settings.Series1 Or e.Item.Index = My.Settings.Series2 Then Exit Sub '已在曲线上(加载时勾选)
            ' The item takes the first free slot in the order 0, 1, 2. For example, with slots 3,
            ' -1 and 5, checking item 7 stores 7 in Series1 and draws it on series 1.
            If My.Settings.Series0 = -1 Then
                My.Settings.Series0 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(0), e.Item.Index)
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Title = e.Item.Text
            ElseIf My.Settings.Series1 = -1 Then
                My.Settings.Series1 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(1), e.Item.Index)
                AxTChart1.Series(1).Active = True
                AxTChart1.Series(1).Title = e.Item.Text
            ElseIf My.Settings.Series2 = -1 Then
                My.Settings.Series2 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(2), e.Item.Index)
                AxTChart1.Series(2).Active = True
                AxTChart1.Series(2).Title = e.Item.Text
            Else
                Exit Sub
            End If
        Else    '取消选择时，始终显示第一个曲线，中间位置不能有断开
            ' Each slot is tested on its own. The series is only deactivated, not cleared, and
            ' LoadCurve clears it if the slot is reused. The rescale after each clear counts only
            ' the slots still set.
            If My.Settings.Series0 = e.Item.Index Then
                My.Settings.Series0 = -1
                My.Settings.Save()
                AxTChart1.Series(0).Active = False
                SetTChart_MaxMin()
            End If
            If My.Settings.Series1 = e.Item.Index Then
                My.Settings.Series1 = -1
                My.Settings.Save()
                AxTChart1.Series(1).Active = False
                SetTChart_MaxMin()
            End If
            If My.Settings.Series2 = e.Item.Index Then
                My.Settings.Series2 = -1
                My.Settings.Save()
                AxTChart1.Series(2).Active = False
                SetTChart_MaxMin()
            End If
            If (My.Settings.Series0 = -1 And My.Settings.Series1 = -1 And My.Settings.Series2 = -1) Then
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Clear()
                AxTChart1.Axis.Left.SetMinMax(0, 3000)
                AxTChart1.Axis.Bottom.SetMinMax(0, 100)
                AxTChart1.Legend.Visible = False
            End If

        End If
    End Sub
    '读取曲线
    Private Sub LoadCurve(ByRef Series As TeeChart.ISeries, ByVal index As Integer)
        ' X values are the point numbers 1 to N, so each curve is plotted against its sample
        ' position.
        Dim XValue(0 To DisplayData.GetLength(1) - 1) As Int16
        Dim YValue(0 To DisplayData.GetLength(1) - 1) As Double

        Series.Clear()
        For i As Integer = 0 To DisplayData.GetLength(1) - 1
            XValue(i) = i + 1
            ' The row is the list item index, and the column is the point.
            YValue(i) = DisplayData(index, i)
        Next
        ' The count comes from XValue and matches the number of columns in DisplayData.
        Series.AddArray(XValue.Length, YValue, XValue)
        ' The rescale reads the rows of every set slot from DisplayData, loaded into its series or not yet.
        SetTChart_MaxMin()
        AxTChart1.Legend.Visible = True
    End Sub
    '设定曲线显示的最大值
    Private Sub SetTChart_MaxMin()

        ' Bounds are left unchanged when there is no data to scan.
        If (DisplayData Is Nothing) Then Exit Sub '传递进来的数字不能为空，必须是已分配的二维数组
        If (DisplayData.Length = 0) Then Exit Sub
        ' Starting both bounds at 0 keeps zero inside the range, so MinY is never above 0 and MaxY
        ' never below 0.
        MinY = 0
        MaxY = 0
        Dim PtIdx As Integer

        For PtIdx = 0 To DisplayData.GetLength(1) - 1
            If (My.Settings.Series0 <> -1) Then
                ' Assigning a Double to these Integer fields rounds it to a whole number.
                If (DisplayData(My.Settings.Series0, PtIdx) < MinY) Then MinY = DisplayData(My.Settings.Series0, PtIdx)
                If (DisplayData(My.Settings.Series0, PtIdx) > MaxY) Then MaxY = DisplayData(My.Settings.Series0, PtIdx)
            End If
            If (My.Settings.Series1 <> -1) Then
                If (DisplayData(My.Settings.Series1, PtIdx) < MinY) Then MinY = DisplayData(My.Settings.Series1, PtIdx)
                If (DisplayData(My.Settings.Series1, PtIdx) > MaxY) Then MaxY = DisplayData(My.Settings.Series1, PtIdx)
            End If
            If (My.Settings.Series2 <> -1) Then
                If (DisplayData(My.Settings.Series2, PtIdx) < MinY) Then MinY = DisplayData(My.Settings.Series2, PtIdx)
                If (DisplayData(My.Settings.Series2, PtIdx) > MaxY) Then MaxY = DisplayData(My.Settings.Series2, PtIdx)
            End If
        Next
        ' Example: points from 0 to 250 give MinY -20 and MaxY 300, so the axis spans -22 to 330.
        If MinY = 0 Then MinY = -20 '至少有20℃的最小值
        If MaxY < 300 Then MaxY = 300

        AxTChart1.Axis.Left.SetMinMax(MinY * 1.1, MaxY * 1.1)
        ' The horizontal range is fixed to show points 1 to 20 whatever the curve length.
        AxTChart1.Axis.Bottom.SetMinMax(-1, 20)
    End Sub

    Private Sub AxTChart1_OnAfterDraw(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxTChart1.OnAfterDraw

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    '添加曲线名称
    Public Sub Add_Item(ByVal Lvw As ListView)
        Lvw.Items.Clear()
        Dim Index As Integer
        Dim ItemText() As String
        Dim Info As Item_Info

        If Common.Language = Common._Language.简体中文 Then
            ItemText = Mod_MoreEvent.Display_Item_C
        ElseIf Common.Language = Common._Language.繁体中文 Then
            ItemText = Mod_MoreEvent.Display_Item_TW
        Else
            ItemText = Mod_MoreEvent.Display_Item_E
        End If

        Index = 0
        For Each ItemName As String In ItemText
            Dim Item As New ListViewItem(ItemName)
            ' CByte fails above 255, so the list holds at most 256 names.
            Info.ListviewItem_ID = CByte(Index)
            Info.ArrItem_Index = CUShort(Index)
            Info.Series_ID = -1
            ' Info is a structure, so each Tag gets its own boxed copy even though the same
            ' variable is reused on every pass.
            Item.Tag = Info
            Lvw.Items.Add(Item)
            Index += 1
        Next
    End Sub
End Class
