' Edits two custom combined-output slots in BigConfig_Output.ConfigList, one row of combo boxes
' per slot. Each row has two "or" entries and one "and" entry, and each entry has a content value
' and a valid-type value. On load, the form fills the combos and takes both slot numbers from
' digits in its caption. It then builds the names of twelve Config_Output members from those
' numbers and reads the stored values into the combos. ReadValue and WriteValue copy values
' between the list and the combos' SelectedIndex, so the enum fields must be resolved before
' either of them runs.
Imports NorleNix

Public Class Frm_Out_Relay_Com
    ''' <summary>
    ''' cbos1 holds the six content combos and cbos2 holds the six type combos; both arrays are used
    ''' only to fill items at load.
    ''' </summary>
    Dim cbos1() As ComboBox
    Dim cbos2() As ComboBox
    ''' <summary>
    ''' Slot numbers taken from the first and last digit of the caption; they choose which enum
    ''' members the form edits.
    ''' </summary>
    Dim Index1 As Byte, Index2 As Byte

    ''' <summary>
    ''' These twelve fields hold Config_Output members that are used as positions in ConfigList; all
    ''' of them are assigned in Load.
    ''' </summary>
    Dim Output1Index1_or_Info As Config_Output

    Dim Output1Index1_or_Type As Config_Output
    Dim Output1Index2_or_Info As Config_Output
    Dim Output1Index2_or_Type As Config_Output
    Dim Output1_and_Info As Config_Output
    Dim Output1_and_Type As Config_Output
    Dim Output2Index1_or_Info As Config_Output
    Dim Output2Index1_or_Type As Config_Output
    Dim Output2Index2_or_Info As Config_Output
    Dim Output2Index2_or_Type As Config_Output
    Dim Output2_and_Info As Config_Output
    Dim Output2_and_Type As Config_Output

    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            ' ReadValueFlag is shared state set outside this form. When it is true, re-enabling
            ' refreshes the combos from the list; when it is false, it pushes the combos into the
            ' list.
            If ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub
    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing always writes, so edits are kept even when the form is never re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbos1 = {cboOutput1, cboOutput2, cboOutput3, cboOutput21, cboOutput22, cboOutput23}
        cbos2 = {cboAV1, cboAV2, cboAV3, cboAV21, cboAV22, cboAV23}
        For Each c As ComboBox In cbos1
            AddComboItem(c, Output_C, Output_TW, Output_E)
            SetCombobox_DroplistWidth(c)
        Next
        For Each c As ComboBox In cbos2
            AddComboItem(c, OutputAndAV_C, OutputAndAV_TW, OutputAndAV_E)
            SetCombobox_DroplistWidth(c)
        Next

        ' For example, if GetsNumber returns "34", Index1 is 3 and Index2 is 4; with a single
        ' digit "5", both become 5 and the two rows edit the same slot.
        Index1 = Val(Strings.Left(GetsNumber(Me.Text), 1))
        Index2 = Val(Strings.Right(GetsNumber(Me.Text), 1))
        Me.Label1.Text = Index1 : Me.Label2.Text = Index2
        ' Enum.Parse throws if no member has the built name, and nothing in Load catches it.
        Output1Index1_or_Info = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index1 & "或输出1内容")
        Output1Index1_or_Type = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index1 & "或输出1有效类型")
        Output1Index2_or_Info = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index1 & "或输出2内容")
        Output1Index2_or_Type = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index1 & "或输出2有效类型")
        Output1_and_Info = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index1 & "与输出内容")
        Output1_and_Type = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index1 & "与输出有效类型")

        ' Same pattern as above with Index2, giving the second row's six members.
        Output2Index1_or_Info = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index2 & "或输出1内容")
        Output2Index1_or_Type = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index2 & "或输出1有效类型")
        Output2Index2_or_Info = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index2 & "或输出2内容")
        Output2Index2_or_Type = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index2 & "或输出2有效类型")
        Output2_and_Info = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index2 & "与输出内容")
        Output2_and_Type = System.Enum.Parse(GetType(Config_Output), "自定义组合输出配置内容" & Index2 & "与输出有效类型")

        ' The combos need their items before ReadValue, because setting SelectedIndex beyond the
        ' item count throws.
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>以下是通信数据的转换,以及显示的关键代码</summary>
    Private Sub ReadValue()
        Try
            ' Adding 0 turns the enum member into its integer value, which serves as the list
            ' position. If one assignment throws, the Catch runs and the combos after it keep
            ' their earlier selection.
            Me.cboOutput1.SelectedIndex = BigConfig_Output.ConfigList(0 + Output1Index1_or_Info).IndataValue
            Me.cboAV1.SelectedIndex = BigConfig_Output.ConfigList(0 + Output1Index1_or_Type).IndataValue
            Me.cboOutput2.SelectedIndex = BigConfig_Output.ConfigList(0 + Output1Index2_or_Info).IndataValue
            Me.cboAV2.SelectedIndex = BigConfig_Output.ConfigList(0 + Output1Index2_or_Type).IndataValue
            Me.cboOutput3.SelectedIndex = BigConfig_Output.ConfigList(0 + Output1_and_Info).IndataValue
            Me.cboAV3.SelectedIndex = BigConfig_Output.ConfigList(0 + Output1_and_Type).IndataValue
            Me.cboOutput21.SelectedIndex = BigConfig_Output.ConfigList(0 + Output2Index1_or_Info).IndataValue
            Me.cboAV21.SelectedIndex = BigConfig_Output.ConfigList(0 + Output2Index1_or_Type).IndataValue
            Me.cboOutput22.SelectedIndex = BigConfig_Output.ConfigList(0 + Output2Index2_or_Info).IndataValue
            Me.cboAV22.SelectedIndex = BigConfig_Output.ConfigList(0 + Output2Index2_or_Type).IndataValue
            Me.cboOutput23.SelectedIndex = BigConfig_Output.ConfigList(0 + Output2_and_Info).IndataValue
            Me.cboAV23.SelectedIndex = BigConfig_Output.ConfigList(0 + Output2_and_Type).IndataValue
        Catch ex As Exception
            ' The message names the form and the method so the failing direction can be told apart
            ' from WriteValue.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' The pairs mirror ReadValue one for one, so each combo writes back to the same entry
            ' it was read from.
            BigConfig_Output.ConfigList(0 + Output1Index1_or_Info).IndataValue = Me.cboOutput1.SelectedIndex
            BigConfig_Output.ConfigList(0 + Output1Index1_or_Type).IndataValue = Me.cboAV1.SelectedIndex
            BigConfig_Output.ConfigList(0 + Output1Index2_or_Info).IndataValue = Me.cboOutput2.SelectedIndex
            BigConfig_Output.ConfigList(0 + Output1Index2_or_Type).IndataValue = Me.cboAV2.SelectedIndex
            BigConfig_Output.ConfigList(0 + Output1_and_Info).IndataValue = Me.cboOutput3.SelectedIndex
            BigConfig_Output.ConfigList(0 + Output1_and_Type).IndataValue = Me.cboAV3.SelectedIndex

            BigConfig_Output.ConfigList(0 + Output2Index1_or_Info).IndataValue = Me.cboOutput21.SelectedIndex
            BigConfig_Output.ConfigList(0 + Output2Index1_or_Type).IndataValue = Me.cboAV21.SelectedIndex
            BigConfig_Output.ConfigList(0 + Output2Index2_or_Info).IndataValue = Me.cboOutput22.SelectedIndex
            BigConfig_Output.ConfigList(0 + Output2Index2_or_Type).IndataValue = Me.cboAV22.SelectedIndex
            BigConfig_Output.ConfigList(0 + Output2_and_Info).IndataValue = Me.cboOutput23.SelectedIndex
            BigConfig_Output.ConfigList(0 + Output2_and_Type).IndataValue = Me.cboAV23.SelectedIndex
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

#Region "多语言转换"
    Private Sub Linguister()
        ' Any language other than the two Chinese ones falls back to the English caption.
        If Common.Language = Common._Language.简体中文 Then
            Me.GroupBox3.Text = "自定义组合输出配置内容"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.GroupBox3.Text = "自定義組合輸出配置內容"
        Else
            Me.GroupBox3.Text = "Custom Combined"
        End If
    End Sub
#End Region

End Class
