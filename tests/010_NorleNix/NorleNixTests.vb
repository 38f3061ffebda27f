Imports NorleNix

Public Class NorleNixTests
    <Fact>
    Public Sub Calc_CRC_GivesTheModbusCrcOfAReadFrame()
        Common.CRCL = &HFF : Common.CRCH = &HFF
        For Each b As Byte In New Byte() {&H1, &H3, &H0, &H0, &H0, &HA}
            Common.Calc_CRC(b)
        Next
        Assert.Equal(CByte(&HC5), Common.CRCL)
        Assert.Equal(CByte(&HCD), Common.CRCH)
    End Sub

    <Fact>
    Public Sub WordConversions_KeepSignAndMarkers()
        Assert.Equal(CShort(-1), Common.Cint16(&HFFFF))
        Assert.Equal(CUShort(65535), Common.Cuint16(-1))
        Assert.Equal("65538", Common.CU16toInt32(1, 2))
        Assert.Equal("-1", SharedFun.CU16toInt32(&HFFFF, &HFFFF, True))
        Assert.Equal("4294967295", SharedFun.CU16toInt32(&HFFFF, &HFFFF, False))
        Assert.Equal("++++", Common.CU16toInt32(&H7FFF, &HFFFF))
        Assert.Equal("####", Common.CU16toInt32(&H7FFF, &HFFFE))
        Assert.Equal(&HFFFFFFFFUI, SharedFun.CUint32(-1))
        Assert.Equal("++++", Common.GetMonitorValue(&H7FFF, 1))
        Assert.Equal("-1.0", Common.GetMonitorValue(&HFFF6, 1))
    End Sub

    <Fact>
    Public Sub GetPressValue_GivesANegativePressureTheSameSignInEveryUnit()
        Assert.Equal("-10kPa , -0.10 bar , -1.45 psi", Common.GetPressValue(&HFFF6))
        Assert.Equal("250kPa , 2.50 bar , 36.25 psi", Common.GetPressValue(250))
    End Sub

    <Fact>
    Public Sub GetLanString_PicksTheLanguageAndFallsBackOnABadIndex()
        Dim C() As String = {"中", "用户"}, TW() As String = {"繁", "用戶"}, E() As String = {"en", "user"}
        Dim keep As Common._Language = Common.Language
        Try
            Common.Language = Common._Language.繁体中文
            Assert.Equal("繁", Common.GetLanString(0, C, TW, E))
            Common.Language = Common._Language.英文
            Assert.Equal("en", Common.GetLanString(0, C, TW, E))
            Assert.Equal("mine", Common.GetLanString(1, C, TW, E, "mine"))
            Assert.Equal("******", Common.GetLanString(5, C, TW, E))
        Finally
            Common.Language = keep
        End Try
    End Sub

    <Fact>
    Public Sub LoadConfigsName_ReadsTheModelOfAFile()
        Dim f As String = IO.Path.GetTempFileName() & ".hgm"
        IO.File.WriteAllText(f, "<Config><Info><ConName> ACC5100 </ConName></Info></Config>")
        Assert.Equal("ACC5100", Common.LoadConfigsName(f))
        IO.File.Delete(f)
    End Sub

    <Fact>
    Public Sub EditConfig_NumericBoxSetsTheScaledValueOnceAndHoldsTheBounds()
        Dim ed As New EditConfig_ With {.CNTScale = 10, .CNumPoint = 1, .CNumMax = 30, .CNumMin = -5, .CTrackMax = 300, .CTrackMin = -50, .CUnit = "bar"}
        Dim raised As Integer
        AddHandler ed.CValueChange, Sub(s, e) raised += 1
        Dim box As NumericUpDown = ed.Controls.OfType(Of NumericUpDown)().Single()
        box.Value = 12.5D
        Assert.Equal(125L, ed.CValue)
        Assert.Equal(1, raised)
        Assert.Equal("12.5bar", ed.CView)
        ed.CValue = 65535
        Assert.Equal(300L, ed.CValue)
        Assert.Equal(30D, box.Value)
        ed.CValue = -100
        Assert.Equal(-50L, ed.CValue)
        Assert.Equal(3, raised)
    End Sub
End Class
