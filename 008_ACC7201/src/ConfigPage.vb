Imports NorleNix

''' <summary>
''' Base of the plain configuration pages: one control per register, built from the field list
''' each page gives in DefineFields. As in the other pages, Load fills the controls from
''' BigConfig_X.ConfigList(i).IndataValue (ReadValue), FormClosed stores them back (WriteValue), and
''' EnabledChanged does one or the other by ReadValueFlag.
''' </summary>
Public Class ConfigPage
    Inherits Form

    Protected Class Field
        Public Block As Func(Of BigConfig)
        Public Index As Integer
        Public Names As String()
        Public Items As String()()
        Public Ctl As Control
        Public Lbl As Label
    End Class

    Protected ReadOnly Fields As New List(Of Field)
    Protected ReadOnly Panel1 As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
    Private Built As Boolean
    ' Set while a button's dialog is open: Mono disables the page meanwhile, and its EnabledChanged
    ' must not write the page's old values over the dialog's.
    Private InAction As Boolean

    ''' <summary>Each page adds its registers here (AddNum / AddList).</summary>
    Protected Overridable Sub DefineFields()
    End Sub

    ''' <summary>A numeric register: the value shown is raw / scale with point decimals.</summary>
    Protected Sub AddNum(ByVal block As Func(Of BigConfig), ByVal index As Integer, ByVal c As String, ByVal tw As String, ByVal e As String, Optional ByVal max As Double = 65535, Optional ByVal scale As Long = 1, Optional ByVal point As Integer = 0, Optional ByVal unit As String = "", Optional ByVal min As Double = 0)
        Dim ed As New EditConfig_
        ed.CNTScale = scale
        ed.CNumPoint = point
        ed.CNumIncrement = 1 / scale
        ed.CNumMin = min
        ed.CNumMax = max
        ed.CTrackMin = min * scale
        ed.CTrackMax = max * scale
        ed.CUnit = unit
        ed.CRange = "(" & min & "-" & max & ")" & unit
        ed.CViewStyle = EditConfig_.CVType.Numerical
        ed.Size = New Size(707, 29)
        ed.Margin = New Padding(0)
        Fields.Add(New Field With {.Block = block, .Index = index, .Names = {c, tw, e}, .Ctl = ed})
    End Sub

    ''' <summary>A button; the page's values are stored before the action and read back after it.</summary>
    Protected Sub AddButton(ByVal c As String, ByVal tw As String, ByVal e As String, ByVal action As Action)
        Dim b As New Button With {.Size = New Size(120, 25)}
        AddHandler b.Click, Sub()
                                WriteValue()
                                InAction = True
                                action()
                                InAction = False
                                ReadValue()
                            End Sub
        Fields.Add(New Field With {.Names = {c, tw, e}, .Ctl = b})
    End Sub

    ''' <summary>
    ''' The curve dialog of a sensor block (Frm_curve for BigConfig_Sensor, Frm_AIN8_2curve for
    ''' BigConfig_AIN8_2): Tag = sensor index, Curve_CommBox = this page's curve type list (field 2),
    ''' Curve_Type 0 temperature, 1 pressure, 2 level.
    ''' </summary>
    Protected Sub ShowCurve(ByVal dlg As Form, ByVal sensorIndex As Integer, ByVal curveType As Integer)
        Curve_CommBox = CType(Fields(2).Ctl, ComboBox)
        Curve_Type = CByte(Math.Max(0, Math.Min(2, curveType)))
        Curve_Caption = Me.Text
        Curve_MPa = False
        dlg.Tag = sensorIndex
        dlg.ShowDialog()
        dlg.Dispose()
    End Sub

    ''' <summary>A register holding an item index of a list (three languages).</summary>
    Protected Sub AddList(ByVal block As Func(Of BigConfig), ByVal index As Integer, ByVal c As String, ByVal tw As String, ByVal e As String, ByVal listC() As String, ByVal listTW() As String, ByVal listE() As String)
        Dim cb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 250, .Left = 200}
        Dim lb As New Label With {.AutoSize = False, .Width = 195, .Top = 3}
        Fields.Add(New Field With {.Block = block, .Index = index, .Names = {c, tw, e}, .Items = {listC, listTW, listE}, .Ctl = cb, .Lbl = lb})
    End Sub

    Private Sub BuildControls()
        If Built Then Exit Sub
        Built = True
        DefineFields()
        Me.Controls.Add(Panel1)
        For Each f As Field In Fields
            If f.Lbl Is Nothing Then
                Panel1.Controls.Add(f.Ctl)
            Else
                Dim row As New Panel With {.Size = New Size(707, 29), .Margin = New Padding(0)}
                row.Controls.Add(f.Lbl)
                row.Controls.Add(f.Ctl)
                Panel1.Controls.Add(row)
            End If
        Next
    End Sub

    Private Function LanIndex() As Integer
        If Common.Language = Common._Language.简体中文 Then Return 0
        If Common.Language = Common._Language.繁体中文 Then Return 1
        Return 2
    End Function

    Protected Overridable Sub Linguister()
        Dim k As Integer = LanIndex()
        For Each f As Field In Fields
            If f.Block Is Nothing Then
                f.Ctl.Text = f.Names(k)
            ElseIf f.Lbl Is Nothing Then
                CType(f.Ctl, EditConfig_).CName = f.Names(k)
            Else
                f.Lbl.Text = f.Names(k)
                Dim cb As ComboBox = f.Ctl
                Dim sel As Integer = cb.SelectedIndex
                cb.Items.Clear()
                If f.Items(k) IsNot Nothing Then cb.Items.AddRange(f.Items(k))
                If sel < cb.Items.Count Then cb.SelectedIndex = sel
            End If
        Next
    End Sub

    Protected Overridable Sub ReadValue()
        For Each f As Field In Fields
            If f.Block Is Nothing Then Continue For
            Dim v As Integer = f.Block().ConfigList(f.Index).IndataValue
            If f.Lbl Is Nothing Then
                CType(f.Ctl, EditConfig_).CValue = v
            Else
                Dim cb As ComboBox = f.Ctl
                cb.SelectedIndex = If(v < cb.Items.Count, v, -1)
            End If
        Next
    End Sub

    Protected Overridable Sub WriteValue()
        For Each f As Field In Fields
            If f.Block Is Nothing Then Continue For
            If f.Lbl Is Nothing Then
                f.Block().ConfigList(f.Index).IndataValue = CType(f.Ctl, EditConfig_).CValue
            ElseIf CType(f.Ctl, ComboBox).SelectedIndex >= 0 Then
                f.Block().ConfigList(f.Index).IndataValue = CType(f.Ctl, ComboBox).SelectedIndex
            End If
        Next
    End Sub

    Private Sub ConfigPage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BuildControls()
        Linguister()
        ReadValue()
    End Sub

    Private Sub ConfigPage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub ConfigPage_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Not Built OrElse Not Me.Enabled OrElse InAction Then Exit Sub
        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
End Class
