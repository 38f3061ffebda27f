Imports NorleNix

Public Class MainTests
    <Fact>
    Public Sub FileNew_CreatesThePlugInOfEveryModel_AndAcc4000FilesOpenAsAcc4100A()
        For Each model As String In Main.Frm_MDI.Models.Keys
            Dim p As Common = Main.Frm_MDI.CreatePlugin(model)
            Assert.NotNull(p)
            Assert.Equal(model, Common.ModName)
            Assert.Equal(model, p.ContrConfigName)
        Next
        Assert.IsType(Of ACC4100A.ACC4100A)(Main.Frm_MDI.CreatePlugin(Common.ContrType.ACC4000))
        Assert.Equal("ACC4100A", Common.ModName)
        Assert.Null(Main.Frm_MDI.CreatePlugin("ACC7200"))
    End Sub
End Class
