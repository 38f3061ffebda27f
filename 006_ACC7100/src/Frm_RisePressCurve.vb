Imports NorleNix

''' <summary>The rise pressure curve's 48 points; the capacity adjust curve page inherits it over its own block.</summary>
Public Class Frm_RisePressCurve

    Protected Overridable Function Cfg() As BigConfig
        Return Define_ACC7100.BigConfig_RisePressCurve
    End Function

    Private Sub Frm_RisePressCurve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_RisePressCurve_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_RisePressCurve_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Protected Overridable Sub ReadValue()
        Try
            EditConfig_1.CValue = Cfg.ConfigList(0).IndataValue
            EditConfig_2.CValue = Cfg.ConfigList(1).IndataValue
            EditConfig_3.CValue = Cfg.ConfigList(2).IndataValue
            EditConfig_4.CValue = Cfg.ConfigList(3).IndataValue
            EditConfig_5.CValue = Cfg.ConfigList(4).IndataValue
            EditConfig_6.CValue = Cfg.ConfigList(5).IndataValue
            EditConfig_7.CValue = Cfg.ConfigList(6).IndataValue
            EditConfig_8.CValue = Cfg.ConfigList(7).IndataValue
            EditConfig_9.CValue = Cfg.ConfigList(8).IndataValue
            EditConfig_10.CValue = Cfg.ConfigList(9).IndataValue
            EditConfig_11.CValue = Cfg.ConfigList(10).IndataValue
            EditConfig_12.CValue = Cfg.ConfigList(11).IndataValue
            EditConfig_13.CValue = Cfg.ConfigList(12).IndataValue
            EditConfig_14.CValue = Cfg.ConfigList(13).IndataValue
            EditConfig_15.CValue = Cfg.ConfigList(14).IndataValue
            EditConfig_16.CValue = Cfg.ConfigList(15).IndataValue
            EditConfig_17.CValue = Cfg.ConfigList(16).IndataValue
            EditConfig_18.CValue = Cfg.ConfigList(17).IndataValue
            EditConfig_19.CValue = Cfg.ConfigList(18).IndataValue
            EditConfig_20.CValue = Cfg.ConfigList(19).IndataValue
            EditConfig_21.CValue = Cfg.ConfigList(20).IndataValue
            EditConfig_22.CValue = Cfg.ConfigList(21).IndataValue
            EditConfig_23.CValue = Cfg.ConfigList(22).IndataValue
            EditConfig_24.CValue = Cfg.ConfigList(23).IndataValue
            EditConfig_25.CValue = Cfg.ConfigList(24).IndataValue
            EditConfig_26.CValue = Cfg.ConfigList(25).IndataValue
            EditConfig_27.CValue = Cfg.ConfigList(26).IndataValue
            EditConfig_28.CValue = Cfg.ConfigList(27).IndataValue
            EditConfig_29.CValue = Cfg.ConfigList(28).IndataValue
            EditConfig_30.CValue = Cfg.ConfigList(29).IndataValue
            EditConfig_31.CValue = Cfg.ConfigList(30).IndataValue
            EditConfig_32.CValue = Cfg.ConfigList(31).IndataValue
            EditConfig_33.CValue = Cfg.ConfigList(32).IndataValue
            EditConfig_34.CValue = Cfg.ConfigList(33).IndataValue
            EditConfig_35.CValue = Cfg.ConfigList(34).IndataValue
            EditConfig_36.CValue = Cfg.ConfigList(35).IndataValue
            EditConfig_37.CValue = Cfg.ConfigList(36).IndataValue
            EditConfig_38.CValue = Cfg.ConfigList(37).IndataValue
            EditConfig_39.CValue = Cfg.ConfigList(38).IndataValue
            EditConfig_40.CValue = Cfg.ConfigList(39).IndataValue
            EditConfig_41.CValue = Cfg.ConfigList(40).IndataValue
            EditConfig_42.CValue = Cfg.ConfigList(41).IndataValue
            EditConfig_43.CValue = Cfg.ConfigList(42).IndataValue
            EditConfig_44.CValue = Cfg.ConfigList(43).IndataValue
            EditConfig_45.CValue = Cfg.ConfigList(44).IndataValue
            EditConfig_46.CValue = Cfg.ConfigList(45).IndataValue
            EditConfig_47.CValue = Cfg.ConfigList(46).IndataValue
            EditConfig_48.CValue = Cfg.ConfigList(47).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Protected Overridable Sub WriteValue()
        Try
            Cfg.ConfigList(0).IndataValue = EditConfig_1.CValue
            Cfg.ConfigList(1).IndataValue = EditConfig_2.CValue
            Cfg.ConfigList(2).IndataValue = EditConfig_3.CValue
            Cfg.ConfigList(3).IndataValue = EditConfig_4.CValue
            Cfg.ConfigList(4).IndataValue = EditConfig_5.CValue
            Cfg.ConfigList(5).IndataValue = EditConfig_6.CValue
            Cfg.ConfigList(6).IndataValue = EditConfig_7.CValue
            Cfg.ConfigList(7).IndataValue = EditConfig_8.CValue
            Cfg.ConfigList(8).IndataValue = EditConfig_9.CValue
            Cfg.ConfigList(9).IndataValue = EditConfig_10.CValue
            Cfg.ConfigList(10).IndataValue = EditConfig_11.CValue
            Cfg.ConfigList(11).IndataValue = EditConfig_12.CValue
            Cfg.ConfigList(12).IndataValue = EditConfig_13.CValue
            Cfg.ConfigList(13).IndataValue = EditConfig_14.CValue
            Cfg.ConfigList(14).IndataValue = EditConfig_15.CValue
            Cfg.ConfigList(15).IndataValue = EditConfig_16.CValue
            Cfg.ConfigList(16).IndataValue = EditConfig_17.CValue
            Cfg.ConfigList(17).IndataValue = EditConfig_18.CValue
            Cfg.ConfigList(18).IndataValue = EditConfig_19.CValue
            Cfg.ConfigList(19).IndataValue = EditConfig_20.CValue
            Cfg.ConfigList(20).IndataValue = EditConfig_21.CValue
            Cfg.ConfigList(21).IndataValue = EditConfig_22.CValue
            Cfg.ConfigList(22).IndataValue = EditConfig_23.CValue
            Cfg.ConfigList(23).IndataValue = EditConfig_24.CValue
            Cfg.ConfigList(24).IndataValue = EditConfig_25.CValue
            Cfg.ConfigList(25).IndataValue = EditConfig_26.CValue
            Cfg.ConfigList(26).IndataValue = EditConfig_27.CValue
            Cfg.ConfigList(27).IndataValue = EditConfig_28.CValue
            Cfg.ConfigList(28).IndataValue = EditConfig_29.CValue
            Cfg.ConfigList(29).IndataValue = EditConfig_30.CValue
            Cfg.ConfigList(30).IndataValue = EditConfig_31.CValue
            Cfg.ConfigList(31).IndataValue = EditConfig_32.CValue
            Cfg.ConfigList(32).IndataValue = EditConfig_33.CValue
            Cfg.ConfigList(33).IndataValue = EditConfig_34.CValue
            Cfg.ConfigList(34).IndataValue = EditConfig_35.CValue
            Cfg.ConfigList(35).IndataValue = EditConfig_36.CValue
            Cfg.ConfigList(36).IndataValue = EditConfig_37.CValue
            Cfg.ConfigList(37).IndataValue = EditConfig_38.CValue
            Cfg.ConfigList(38).IndataValue = EditConfig_39.CValue
            Cfg.ConfigList(39).IndataValue = EditConfig_40.CValue
            Cfg.ConfigList(40).IndataValue = EditConfig_41.CValue
            Cfg.ConfigList(41).IndataValue = EditConfig_42.CValue
            Cfg.ConfigList(42).IndataValue = EditConfig_43.CValue
            Cfg.ConfigList(43).IndataValue = EditConfig_44.CValue
            Cfg.ConfigList(44).IndataValue = EditConfig_45.CValue
            Cfg.ConfigList(45).IndataValue = EditConfig_46.CValue
            Cfg.ConfigList(46).IndataValue = EditConfig_47.CValue
            Cfg.ConfigList(47).IndataValue = EditConfig_48.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Protected Overridable Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "升压曲线"
            EditConfig_1.CName = "点1"
            EditConfig_2.CName = "点2"
            EditConfig_3.CName = "点3"
            EditConfig_4.CName = "点4"
            EditConfig_5.CName = "点5"
            EditConfig_6.CName = "点6"
            EditConfig_7.CName = "点7"
            EditConfig_8.CName = "点8"
            EditConfig_9.CName = "点9"
            EditConfig_10.CName = "点10"
            EditConfig_11.CName = "点11"
            EditConfig_12.CName = "点12"
            EditConfig_13.CName = "点13"
            EditConfig_14.CName = "点14"
            EditConfig_15.CName = "点15"
            EditConfig_16.CName = "点16"
            EditConfig_17.CName = "点17"
            EditConfig_18.CName = "点18"
            EditConfig_19.CName = "点19"
            EditConfig_20.CName = "点20"
            EditConfig_21.CName = "点21"
            EditConfig_22.CName = "点22"
            EditConfig_23.CName = "点23"
            EditConfig_24.CName = "点24"
            EditConfig_25.CName = "点25"
            EditConfig_26.CName = "点26"
            EditConfig_27.CName = "点27"
            EditConfig_28.CName = "点28"
            EditConfig_29.CName = "点29"
            EditConfig_30.CName = "点30"
            EditConfig_31.CName = "点31"
            EditConfig_32.CName = "点32"
            EditConfig_33.CName = "点33"
            EditConfig_34.CName = "点34"
            EditConfig_35.CName = "点35"
            EditConfig_36.CName = "点36"
            EditConfig_37.CName = "点37"
            EditConfig_38.CName = "点38"
            EditConfig_39.CName = "点39"
            EditConfig_40.CName = "点40"
            EditConfig_41.CName = "点41"
            EditConfig_42.CName = "点42"
            EditConfig_43.CName = "点43"
            EditConfig_44.CName = "点44"
            EditConfig_45.CName = "点45"
            EditConfig_46.CName = "点46"
            EditConfig_47.CName = "点47"
            EditConfig_48.CName = "点48"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "升壓曲線"
            EditConfig_1.CName = "點1"
            EditConfig_2.CName = "點2"
            EditConfig_3.CName = "點3"
            EditConfig_4.CName = "點4"
            EditConfig_5.CName = "點5"
            EditConfig_6.CName = "點6"
            EditConfig_7.CName = "點7"
            EditConfig_8.CName = "點8"
            EditConfig_9.CName = "點9"
            EditConfig_10.CName = "點10"
            EditConfig_11.CName = "點11"
            EditConfig_12.CName = "點12"
            EditConfig_13.CName = "點13"
            EditConfig_14.CName = "點14"
            EditConfig_15.CName = "點15"
            EditConfig_16.CName = "點16"
            EditConfig_17.CName = "點17"
            EditConfig_18.CName = "點18"
            EditConfig_19.CName = "點19"
            EditConfig_20.CName = "點20"
            EditConfig_21.CName = "點21"
            EditConfig_22.CName = "點22"
            EditConfig_23.CName = "點23"
            EditConfig_24.CName = "點24"
            EditConfig_25.CName = "點25"
            EditConfig_26.CName = "點26"
            EditConfig_27.CName = "點27"
            EditConfig_28.CName = "點28"
            EditConfig_29.CName = "點29"
            EditConfig_30.CName = "點30"
            EditConfig_31.CName = "點31"
            EditConfig_32.CName = "點32"
            EditConfig_33.CName = "點33"
            EditConfig_34.CName = "點34"
            EditConfig_35.CName = "點35"
            EditConfig_36.CName = "點36"
            EditConfig_37.CName = "點37"
            EditConfig_38.CName = "點38"
            EditConfig_39.CName = "點39"
            EditConfig_40.CName = "點40"
            EditConfig_41.CName = "點41"
            EditConfig_42.CName = "點42"
            EditConfig_43.CName = "點43"
            EditConfig_44.CName = "點44"
            EditConfig_45.CName = "點45"
            EditConfig_46.CName = "點46"
            EditConfig_47.CName = "點47"
            EditConfig_48.CName = "點48"
        Else
            GroupBox1.Text = "Rise Pressure Curve"
            EditConfig_1.CName = "Point 1"
            EditConfig_2.CName = "Point 2"
            EditConfig_3.CName = "Point 3"
            EditConfig_4.CName = "Point 4"
            EditConfig_5.CName = "Point 5"
            EditConfig_6.CName = "Point 6"
            EditConfig_7.CName = "Point 7"
            EditConfig_8.CName = "Point 8"
            EditConfig_9.CName = "Point 9"
            EditConfig_10.CName = "Point 10"
            EditConfig_11.CName = "Point 11"
            EditConfig_12.CName = "Point 12"
            EditConfig_13.CName = "Point 13"
            EditConfig_14.CName = "Point 14"
            EditConfig_15.CName = "Point 15"
            EditConfig_16.CName = "Point 16"
            EditConfig_17.CName = "Point 17"
            EditConfig_18.CName = "Point 18"
            EditConfig_19.CName = "Point 19"
            EditConfig_20.CName = "Point 20"
            EditConfig_21.CName = "Point 21"
            EditConfig_22.CName = "Point 22"
            EditConfig_23.CName = "Point 23"
            EditConfig_24.CName = "Point 24"
            EditConfig_25.CName = "Point 25"
            EditConfig_26.CName = "Point 26"
            EditConfig_27.CName = "Point 27"
            EditConfig_28.CName = "Point 28"
            EditConfig_29.CName = "Point 29"
            EditConfig_30.CName = "Point 30"
            EditConfig_31.CName = "Point 31"
            EditConfig_32.CName = "Point 32"
            EditConfig_33.CName = "Point 33"
            EditConfig_34.CName = "Point 34"
            EditConfig_35.CName = "Point 35"
            EditConfig_36.CName = "Point 36"
            EditConfig_37.CName = "Point 37"
            EditConfig_38.CName = "Point 38"
            EditConfig_39.CName = "Point 39"
            EditConfig_40.CName = "Point 40"
            EditConfig_41.CName = "Point 41"
            EditConfig_42.CName = "Point 42"
            EditConfig_43.CName = "Point 43"
            EditConfig_44.CName = "Point 44"
            EditConfig_45.CName = "Point 45"
            EditConfig_46.CName = "Point 46"
            EditConfig_47.CName = "Point 47"
            EditConfig_48.CName = "Point 48"
        End If
    End Sub

End Class
