Imports NorleNix.Common

Public Class ECUinfoDisplay

    Private Sub ECUinfoDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub ECUinfoDisplay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub ECUinfoDisplay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Maintenance.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_Maintenance.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_Maintenance.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_Maintenance.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_Maintenance.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_Maintenance.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_Maintenance.ConfigList(6).IndataValue
            EditConfig_8.CValue = BigConfig_Maintenance.ConfigList(7).IndataValue
            EditConfig_9.CValue = BigConfig_Maintenance.ConfigList(8).IndataValue
            EditConfig_10.CValue = BigConfig_Maintenance.ConfigList(9).IndataValue
            EditConfig_11.CValue = BigConfig_Maintenance.ConfigList(20).IndataValue
            EditConfig_12.CValue = BigConfig_Maintenance.ConfigList(21).IndataValue
            EditConfig_13.CValue = BigConfig_Maintenance.ConfigList(22).IndataValue
            EditConfig_14.CValue = BigConfig_Maintenance.ConfigList(23).IndataValue
            EditConfig_15.CValue = BigConfig_Maintenance.ConfigList(24).IndataValue
            EditConfig_16.CValue = BigConfig_Maintenance.ConfigList(25).IndataValue
            EditConfig_17.CValue = BigConfig_Maintenance.ConfigList(26).IndataValue
            EditConfig_18.CValue = BigConfig_Maintenance.ConfigList(27).IndataValue
            EditConfig_19.CValue = BigConfig_Maintenance.ConfigList(28).IndataValue
            EditConfig_20.CValue = BigConfig_Maintenance.ConfigList(29).IndataValue
            EditConfig_21.CValue = BigConfig_Maintenance.ConfigList(40).IndataValue
            EditConfig_22.CValue = BigConfig_Maintenance.ConfigList(41).IndataValue
            EditConfig_23.CValue = BigConfig_Maintenance.ConfigList(42).IndataValue
            EditConfig_24.CValue = BigConfig_Maintenance.ConfigList(43).IndataValue
            EditConfig_25.CValue = BigConfig_Maintenance.ConfigList(44).IndataValue
            EditConfig_26.CValue = BigConfig_Maintenance.ConfigList(45).IndataValue
            EditConfig_27.CValue = BigConfig_Maintenance.ConfigList(46).IndataValue
            EditConfig_28.CValue = BigConfig_Maintenance.ConfigList(47).IndataValue
            EditConfig_29.CValue = BigConfig_Maintenance.ConfigList(48).IndataValue
            EditConfig_30.CValue = BigConfig_Maintenance.ConfigList(49).IndataValue
            EditConfig_31.CValue = BigConfig_Maintenance.ConfigList(60).IndataValue
            EditConfig_32.CValue = BigConfig_Maintenance.ConfigList(61).IndataValue
            EditConfig_33.CValue = BigConfig_Maintenance.ConfigList(62).IndataValue
            EditConfig_34.CValue = BigConfig_Maintenance.ConfigList(63).IndataValue
            EditConfig_35.CValue = BigConfig_Maintenance.ConfigList(64).IndataValue
            EditConfig_36.CValue = BigConfig_Maintenance.ConfigList(65).IndataValue
            EditConfig_37.CValue = BigConfig_Maintenance.ConfigList(66).IndataValue
            EditConfig_38.CValue = BigConfig_Maintenance.ConfigList(67).IndataValue
            EditConfig_39.CValue = BigConfig_Maintenance.ConfigList(68).IndataValue
            EditConfig_40.CValue = BigConfig_Maintenance.ConfigList(69).IndataValue
            EditConfig_41.CValue = BigConfig_Maintenance.ConfigList(80).IndataValue
            EditConfig_42.CValue = BigConfig_Maintenance.ConfigList(81).IndataValue
            EditConfig_43.CValue = BigConfig_Maintenance.ConfigList(82).IndataValue
            EditConfig_44.CValue = BigConfig_Maintenance.ConfigList(83).IndataValue
            EditConfig_45.CValue = BigConfig_Maintenance.ConfigList(84).IndataValue
            EditConfig_46.CValue = BigConfig_Maintenance.ConfigList(85).IndataValue
            EditConfig_47.CValue = BigConfig_Maintenance.ConfigList(86).IndataValue
            EditConfig_48.CValue = BigConfig_Maintenance.ConfigList(87).IndataValue
            EditConfig_49.CValue = BigConfig_Maintenance.ConfigList(88).IndataValue
            EditConfig_50.CValue = BigConfig_Maintenance.ConfigList(89).IndataValue
            EditConfig_51.CValue = BigConfig_Maintenance.ConfigList(100).IndataValue
            EditConfig_52.CValue = BigConfig_Maintenance.ConfigList(101).IndataValue
            EditConfig_53.CValue = BigConfig_Maintenance.ConfigList(102).IndataValue
            EditConfig_54.CValue = BigConfig_Maintenance.ConfigList(103).IndataValue
            EditConfig_55.CValue = BigConfig_Maintenance.ConfigList(104).IndataValue
            EditConfig_56.CValue = BigConfig_Maintenance.ConfigList(106).IndataValue
            EditConfig_57.CValue = BigConfig_Maintenance.ConfigList(113).IndataValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Maintenance.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_Maintenance.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_Maintenance.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_Maintenance.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_Maintenance.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_Maintenance.ConfigList(5).IndataValue = EditConfig_6.CValue
            BigConfig_Maintenance.ConfigList(6).IndataValue = EditConfig_7.CValue
            BigConfig_Maintenance.ConfigList(7).IndataValue = EditConfig_8.CValue
            BigConfig_Maintenance.ConfigList(8).IndataValue = EditConfig_9.CValue
            BigConfig_Maintenance.ConfigList(9).IndataValue = EditConfig_10.CValue
            BigConfig_Maintenance.ConfigList(20).IndataValue = EditConfig_11.CValue
            BigConfig_Maintenance.ConfigList(21).IndataValue = EditConfig_12.CValue
            BigConfig_Maintenance.ConfigList(22).IndataValue = EditConfig_13.CValue
            BigConfig_Maintenance.ConfigList(23).IndataValue = EditConfig_14.CValue
            BigConfig_Maintenance.ConfigList(24).IndataValue = EditConfig_15.CValue
            BigConfig_Maintenance.ConfigList(25).IndataValue = EditConfig_16.CValue
            BigConfig_Maintenance.ConfigList(26).IndataValue = EditConfig_17.CValue
            BigConfig_Maintenance.ConfigList(27).IndataValue = EditConfig_18.CValue
            BigConfig_Maintenance.ConfigList(28).IndataValue = EditConfig_19.CValue
            BigConfig_Maintenance.ConfigList(29).IndataValue = EditConfig_20.CValue
            BigConfig_Maintenance.ConfigList(40).IndataValue = EditConfig_21.CValue
            BigConfig_Maintenance.ConfigList(41).IndataValue = EditConfig_22.CValue
            BigConfig_Maintenance.ConfigList(42).IndataValue = EditConfig_23.CValue
            BigConfig_Maintenance.ConfigList(43).IndataValue = EditConfig_24.CValue
            BigConfig_Maintenance.ConfigList(44).IndataValue = EditConfig_25.CValue
            BigConfig_Maintenance.ConfigList(45).IndataValue = EditConfig_26.CValue
            BigConfig_Maintenance.ConfigList(46).IndataValue = EditConfig_27.CValue
            BigConfig_Maintenance.ConfigList(47).IndataValue = EditConfig_28.CValue
            BigConfig_Maintenance.ConfigList(48).IndataValue = EditConfig_29.CValue
            BigConfig_Maintenance.ConfigList(49).IndataValue = EditConfig_30.CValue
            BigConfig_Maintenance.ConfigList(60).IndataValue = EditConfig_31.CValue
            BigConfig_Maintenance.ConfigList(61).IndataValue = EditConfig_32.CValue
            BigConfig_Maintenance.ConfigList(62).IndataValue = EditConfig_33.CValue
            BigConfig_Maintenance.ConfigList(63).IndataValue = EditConfig_34.CValue
            BigConfig_Maintenance.ConfigList(64).IndataValue = EditConfig_35.CValue
            BigConfig_Maintenance.ConfigList(65).IndataValue = EditConfig_36.CValue
            BigConfig_Maintenance.ConfigList(66).IndataValue = EditConfig_37.CValue
            BigConfig_Maintenance.ConfigList(67).IndataValue = EditConfig_38.CValue
            BigConfig_Maintenance.ConfigList(68).IndataValue = EditConfig_39.CValue
            BigConfig_Maintenance.ConfigList(69).IndataValue = EditConfig_40.CValue
            BigConfig_Maintenance.ConfigList(80).IndataValue = EditConfig_41.CValue
            BigConfig_Maintenance.ConfigList(81).IndataValue = EditConfig_42.CValue
            BigConfig_Maintenance.ConfigList(82).IndataValue = EditConfig_43.CValue
            BigConfig_Maintenance.ConfigList(83).IndataValue = EditConfig_44.CValue
            BigConfig_Maintenance.ConfigList(84).IndataValue = EditConfig_45.CValue
            BigConfig_Maintenance.ConfigList(85).IndataValue = EditConfig_46.CValue
            BigConfig_Maintenance.ConfigList(86).IndataValue = EditConfig_47.CValue
            BigConfig_Maintenance.ConfigList(87).IndataValue = EditConfig_48.CValue
            BigConfig_Maintenance.ConfigList(88).IndataValue = EditConfig_49.CValue
            BigConfig_Maintenance.ConfigList(89).IndataValue = EditConfig_50.CValue
            BigConfig_Maintenance.ConfigList(100).IndataValue = EditConfig_51.CValue
            BigConfig_Maintenance.ConfigList(101).IndataValue = EditConfig_52.CValue
            BigConfig_Maintenance.ConfigList(102).IndataValue = EditConfig_53.CValue
            BigConfig_Maintenance.ConfigList(103).IndataValue = EditConfig_54.CValue
            BigConfig_Maintenance.ConfigList(104).IndataValue = EditConfig_55.CValue
            BigConfig_Maintenance.ConfigList(106).IndataValue = EditConfig_56.CValue
            BigConfig_Maintenance.ConfigList(113).IndataValue = EditConfig_57.CValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "ECU信息显示"
            EditConfig_1.CName = "显示参数0"
            EditConfig_2.CName = "显示参数1"
            EditConfig_3.CName = "显示参数2"
            EditConfig_4.CName = "显示参数3"
            EditConfig_5.CName = "显示参数4"
            EditConfig_6.CName = "显示参数5"
            EditConfig_7.CName = "显示参数6"
            EditConfig_8.CName = "显示参数7"
            EditConfig_9.CName = "显示参数8"
            EditConfig_10.CName = "显示参数9"
            EditConfig_11.CName = "显示参数20"
            EditConfig_12.CName = "显示参数21"
            EditConfig_13.CName = "显示参数22"
            EditConfig_14.CName = "显示参数23"
            EditConfig_15.CName = "显示参数24"
            EditConfig_16.CName = "显示参数25"
            EditConfig_17.CName = "显示参数26"
            EditConfig_18.CName = "显示参数27"
            EditConfig_19.CName = "显示参数28"
            EditConfig_20.CName = "显示参数29"
            EditConfig_21.CName = "显示参数40"
            EditConfig_22.CName = "显示参数41"
            EditConfig_23.CName = "显示参数42"
            EditConfig_24.CName = "显示参数43"
            EditConfig_25.CName = "显示参数44"
            EditConfig_26.CName = "显示参数45"
            EditConfig_27.CName = "显示参数46"
            EditConfig_28.CName = "显示参数47"
            EditConfig_29.CName = "显示参数48"
            EditConfig_30.CName = "显示参数49"
            EditConfig_31.CName = "显示参数60"
            EditConfig_32.CName = "显示参数61"
            EditConfig_33.CName = "显示参数62"
            EditConfig_34.CName = "显示参数63"
            EditConfig_35.CName = "显示参数64"
            EditConfig_36.CName = "显示参数65"
            EditConfig_37.CName = "显示参数66"
            EditConfig_38.CName = "显示参数67"
            EditConfig_39.CName = "显示参数68"
            EditConfig_40.CName = "显示参数69"
            EditConfig_41.CName = "显示参数80"
            EditConfig_42.CName = "显示参数81"
            EditConfig_43.CName = "显示参数82"
            EditConfig_44.CName = "显示参数83"
            EditConfig_45.CName = "显示参数84"
            EditConfig_46.CName = "显示参数85"
            EditConfig_47.CName = "显示参数86"
            EditConfig_48.CName = "显示参数87"
            EditConfig_49.CName = "显示参数88"
            EditConfig_50.CName = "显示参数89"
            EditConfig_51.CName = "显示参数100"
            EditConfig_52.CName = "显示参数101"
            EditConfig_53.CName = "显示参数102"
            EditConfig_54.CName = "显示参数103"
            EditConfig_55.CName = "显示参数104"
            EditConfig_56.CName = "显示参数106"
            EditConfig_57.CName = "显示参数113"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "ECU信息顯示"
            EditConfig_1.CName = "顯示參數0"
            EditConfig_2.CName = "顯示參數1"
            EditConfig_3.CName = "顯示參數2"
            EditConfig_4.CName = "顯示參數3"
            EditConfig_5.CName = "顯示參數4"
            EditConfig_6.CName = "顯示參數5"
            EditConfig_7.CName = "顯示參數6"
            EditConfig_8.CName = "顯示參數7"
            EditConfig_9.CName = "顯示參數8"
            EditConfig_10.CName = "顯示參數9"
            EditConfig_11.CName = "顯示參數20"
            EditConfig_12.CName = "顯示參數21"
            EditConfig_13.CName = "顯示參數22"
            EditConfig_14.CName = "顯示參數23"
            EditConfig_15.CName = "顯示參數24"
            EditConfig_16.CName = "顯示參數25"
            EditConfig_17.CName = "顯示參數26"
            EditConfig_18.CName = "顯示參數27"
            EditConfig_19.CName = "顯示參數28"
            EditConfig_20.CName = "顯示參數29"
            EditConfig_21.CName = "顯示參數40"
            EditConfig_22.CName = "顯示參數41"
            EditConfig_23.CName = "顯示參數42"
            EditConfig_24.CName = "顯示參數43"
            EditConfig_25.CName = "顯示參數44"
            EditConfig_26.CName = "顯示參數45"
            EditConfig_27.CName = "顯示參數46"
            EditConfig_28.CName = "顯示參數47"
            EditConfig_29.CName = "顯示參數48"
            EditConfig_30.CName = "顯示參數49"
            EditConfig_31.CName = "顯示參數60"
            EditConfig_32.CName = "顯示參數61"
            EditConfig_33.CName = "顯示參數62"
            EditConfig_34.CName = "顯示參數63"
            EditConfig_35.CName = "顯示參數64"
            EditConfig_36.CName = "顯示參數65"
            EditConfig_37.CName = "顯示參數66"
            EditConfig_38.CName = "顯示參數67"
            EditConfig_39.CName = "顯示參數68"
            EditConfig_40.CName = "顯示參數69"
            EditConfig_41.CName = "顯示參數80"
            EditConfig_42.CName = "顯示參數81"
            EditConfig_43.CName = "顯示參數82"
            EditConfig_44.CName = "顯示參數83"
            EditConfig_45.CName = "顯示參數84"
            EditConfig_46.CName = "顯示參數85"
            EditConfig_47.CName = "顯示參數86"
            EditConfig_48.CName = "顯示參數87"
            EditConfig_49.CName = "顯示參數88"
            EditConfig_50.CName = "顯示參數89"
            EditConfig_51.CName = "顯示參數100"
            EditConfig_52.CName = "顯示參數101"
            EditConfig_53.CName = "顯示參數102"
            EditConfig_54.CName = "顯示參數103"
            EditConfig_55.CName = "顯示參數104"
            EditConfig_56.CName = "顯示參數106"
            EditConfig_57.CName = "顯示參數113"
        Else
            GroupBox1.Text = "ECU Info Display"
            EditConfig_1.CName = "Display Parameter 0"
            EditConfig_2.CName = "Display Parameter 1"
            EditConfig_3.CName = "Display Parameter 2"
            EditConfig_4.CName = "Display Parameter 3"
            EditConfig_5.CName = "Display Parameter 4"
            EditConfig_6.CName = "Display Parameter 5"
            EditConfig_7.CName = "Display Parameter 6"
            EditConfig_8.CName = "Display Parameter 7"
            EditConfig_9.CName = "Display Parameter 8"
            EditConfig_10.CName = "Display Parameter 9"
            EditConfig_11.CName = "Display Parameter 20"
            EditConfig_12.CName = "Display Parameter 21"
            EditConfig_13.CName = "Display Parameter 22"
            EditConfig_14.CName = "Display Parameter 23"
            EditConfig_15.CName = "Display Parameter 24"
            EditConfig_16.CName = "Display Parameter 25"
            EditConfig_17.CName = "Display Parameter 26"
            EditConfig_18.CName = "Display Parameter 27"
            EditConfig_19.CName = "Display Parameter 28"
            EditConfig_20.CName = "Display Parameter 29"
            EditConfig_21.CName = "Display Parameter 40"
            EditConfig_22.CName = "Display Parameter 41"
            EditConfig_23.CName = "Display Parameter 42"
            EditConfig_24.CName = "Display Parameter 43"
            EditConfig_25.CName = "Display Parameter 44"
            EditConfig_26.CName = "Display Parameter 45"
            EditConfig_27.CName = "Display Parameter 46"
            EditConfig_28.CName = "Display Parameter 47"
            EditConfig_29.CName = "Display Parameter 48"
            EditConfig_30.CName = "Display Parameter 49"
            EditConfig_31.CName = "Display Parameter 60"
            EditConfig_32.CName = "Display Parameter 61"
            EditConfig_33.CName = "Display Parameter 62"
            EditConfig_34.CName = "Display Parameter 63"
            EditConfig_35.CName = "Display Parameter 64"
            EditConfig_36.CName = "Display Parameter 65"
            EditConfig_37.CName = "Display Parameter 66"
            EditConfig_38.CName = "Display Parameter 67"
            EditConfig_39.CName = "Display Parameter 68"
            EditConfig_40.CName = "Display Parameter 69"
            EditConfig_41.CName = "Display Parameter 80"
            EditConfig_42.CName = "Display Parameter 81"
            EditConfig_43.CName = "Display Parameter 82"
            EditConfig_44.CName = "Display Parameter 83"
            EditConfig_45.CName = "Display Parameter 84"
            EditConfig_46.CName = "Display Parameter 85"
            EditConfig_47.CName = "Display Parameter 86"
            EditConfig_48.CName = "Display Parameter 87"
            EditConfig_49.CName = "Display Parameter 88"
            EditConfig_50.CName = "Display Parameter 89"
            EditConfig_51.CName = "Display Parameter 100"
            EditConfig_52.CName = "Display Parameter 101"
            EditConfig_53.CName = "Display Parameter 102"
            EditConfig_54.CName = "Display Parameter 103"
            EditConfig_55.CName = "Display Parameter 104"
            EditConfig_56.CName = "Display Parameter 106"
            EditConfig_57.CName = "Display Parameter 113"
        End If
    End Sub
End Class
