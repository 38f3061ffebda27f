''' <summary>
''' Lets the user edit one alternative configuration slot, chosen by the form's Tag, as values held
''' in the shared Define_ACC4100 configuration lists. The slot's values are copied into the controls
''' on load, and whenever the form becomes enabled again with ReadValueFlag set. They are copied
''' back when the form becomes enabled with the flag clear, and when it closes. Each slot owns five
''' consecutive module entries starting at 10, one module entry at 25 plus the slot, and one
''' maintenance entry at 107 plus the slot. Several fields also show their percentage as a speed
''' derived from the rated speed.
''' </summary>
Public Class Frm_Alt
    ''' <summary>
    ''' Zero-based slot number taken from Tag; every list offset and the one-based title number
    ''' derive from it.
    ''' </summary>
    Dim index As UInt16
    Dim sucessIndex As Byte
    Public Sub New()
        index = 0
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Becoming enabled acts as a sync signal whose direction depends on ReadValueFlag; being
    ''' disabled does nothing.
    ''' </summary>
    Private Sub Frm_Alt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Enabled Then
            If Define_ACC4100.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always writes back, so edits reach the shared lists even without re-enabling.
    ''' </summary>
    Private Sub Frm_Alt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Alt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag must be set before the form loads, and index must be assigned before Linguister,
        ' because the titles use index + 1.
        index = Me.Tag
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' For index 2 this reads the enable flag at 20, the entries at 21 to 24, then 27 in the
        ' module list and 109 in the maintenance list.
        Panel2.Enabled = IIf(Define_ACC4100.BigConfig_Module.ConfigList(10 + index * 5).IndataValue = 1, True, False)

        ' The panel is set directly as well, because CheckedChanged does not fire when the box
        ' already holds the loaded state.
        CheckBox1.Checked = IIf(Define_ACC4100.BigConfig_Module.ConfigList(10 + index * 5).IndataValue = 1, True, False)
        ' Rated speed is loaded before the other fields, so any view computed from it during the
        ' following assignments uses the slot's own value.
        EditConfig_3.CValue = Define_ACC4100.BigConfig_Module.ConfigList(11 + index * 5).IndataValue
        EditConfig_4.CValue = Define_ACC4100.BigConfig_Module.ConfigList(12 + index * 5).IndataValue
        EditConfig_1.CValue = Define_ACC4100.BigConfig_Module.ConfigList(13 + index * 5).IndataValue
        EditConfig_2.CValue = Define_ACC4100.BigConfig_Module.ConfigList(14 + index * 5).IndataValue

        EditConfig_5.CValue = Define_ACC4100.BigConfig_Module.ConfigList(25 + index).IndataValue
        EditConfig_7.CValue = Define_ACC4100.BigConfig_Maintenance.ConfigList(107 + index).IndataValue

    End Sub
    Private Sub WriteValue()
        ' The box is stored as 1 or 0, matching the "= 1" test in ReadValue.
        Define_ACC4100.BigConfig_Module.ConfigList(10 + index * 5).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        Define_ACC4100.BigConfig_Module.ConfigList(11 + index * 5).IndataValue = EditConfig_3.CValue
        Define_ACC4100.BigConfig_Module.ConfigList(12 + index * 5).IndataValue = EditConfig_4.CValue
        Define_ACC4100.BigConfig_Module.ConfigList(13 + index * 5).IndataValue = EditConfig_1.CValue
        Define_ACC4100.BigConfig_Module.ConfigList(14 + index * 5).IndataValue = EditConfig_2.CValue

        Define_ACC4100.BigConfig_Module.ConfigList(25 + index).IndataValue = EditConfig_5.CValue
        Define_ACC4100.BigConfig_Maintenance.ConfigList(107 + index).IndataValue = EditConfig_7.CValue

    End Sub
    Private Sub selectCheck()

    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Text = "选择性配置" & index + 1
            GroupBox2.Text = "发动机"
            GroupBox3.Text = "空压机"
            EditConfig_3.CName = "额定转速"
            EditConfig_4.CName = "卸荷转速"
            EditConfig_1.CName = "额定压力"
            EditConfig_2.CName = "卸荷动作压力"
            EditConfig_5.CName = "带载转速"
            GroupBox4.Text = "负载率过高"
            EditConfig_7.CName = "维持转速"
            GroupBox5.Text = "容调曲线设置"
            Label3.Text = "容调曲线"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Text = "選擇性配置" & index + 1
            GroupBox2.Text = "發動機"
            GroupBox3.Text = "空壓機"
            EditConfig_3.CName = "額定轉速"
            EditConfig_4.CName = "卸荷轉速"
            EditConfig_1.CName = "額定壓力"
            EditConfig_2.CName = "卸荷動作壓力"
            EditConfig_5.CName = "帶載轉速"
            GroupBox4.Text = "負載率過高"
            EditConfig_7.CName = "維持轉速"
            GroupBox5.Text = "容調曲線設置"
            Label3.Text = "容調曲線"
        Else
            Text = "Alt. Config " + CStr(index + 1) + " Set"
            GroupBox2.Text = "Engine"
            GroupBox3.Text = "AirCom."
            EditConfig_3.CName = "Rated Speed"
            EditConfig_4.CName = "Unload Speed"
            EditConfig_1.CName = "Rated Pressure"
            EditConfig_2.CName = "UnloadActPress"
            EditConfig_5.CName = "Load Speed"
            GroupBox4.Text = "Overload"
            EditConfig_7.CName = "Keep Speed"
            GroupBox5.Text = "CapacityAdj.Curve Set"
            Label3.Text = "CapacityAdj.Curve"
        End If
        ' The checkbox caption copies the form title, so this must run after Text is set.
        CheckBox1.Text = Me.Text
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Keeps the editable panel usable only while the slot is switched on.
        Panel2.Enabled = CheckBox1.Checked

    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        ' With rated speed 1800 and value 60 this shows "60%(1080r/min)"; integer division drops
        ' any fraction of a revolution.
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & EditConfig_3.CValue * EditConfig_4.CValue \ 100 & "r/min)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & EditConfig_3.CValue * EditConfig_5.CValue \ 100 & "r/min)"

    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        ' This value is in tenths of a percent, so 955 with rated speed 1800 shows
        ' "95.5%(1719r/min)", since 1800 * 955 \ 1000 is 1719.
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & EditConfig_3.CValue * EditConfig_7.CValue \ 1000 & "r/min)"

    End Sub

    ''' <summary>
    ''' All three views depend on rated speed, so a change here refreshes each of them.
    ''' </summary>
    Private Sub EditConfig_3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & EditConfig_3.CValue * EditConfig_4.CValue \ 100 & "r/min)"
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & EditConfig_3.CValue * EditConfig_5.CValue \ 100 & "r/min)"
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & EditConfig_3.CValue * EditConfig_7.CValue \ 1000 & "r/min)"


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The curve dialog is modal and receives the one-based slot number in its Tag.
        Dim frm As New Frm_RDCurve
        frm.Tag = index + 1
        frm.ShowDialog()
        frm.Dispose()
        frm.Close()
    End Sub
End Class
