Imports NorleNix

''' <summary>The main window's File > New and Write configuration, clicked as a user clicks them.</summary>
Public Class MainTests
    Private Shared Function Item(ByVal items As ToolStripItemCollection, ByVal text As String) As ToolStripItem
        Return items.Cast(Of ToolStripItem)().First(Function(i) i.Text = text)
    End Function

    <Fact>
    Public Sub FileNew_ShowsTheDefaults_WhateverPageWasOpen()
        Common.Language = Common._Language.英文
        Using f As New Main.Frm_MDI
            f.Show()
            Dim fileNew As ToolStripMenuItem = Item(CType(Item(f.MainMenuStrip.Items, "File"), ToolStripMenuItem).DropDownItems, "New")
            Dim model As ToolStripItem = Item(fileNew.DropDownItems, "ACC5100")
            model.PerformClick()
            Dim startDelay As UShort = ACC5100.Define_ACC5100.BigConfig_Timer.ConfigList(0).IndataValue
            Dim tv As TreeView = f.Controls.OfType(Of TreeView)().First()
            tv.SelectedNode = tv.Nodes.Find("Timer", True)(0)
            Common.fr.Controls(0).Controls.OfType(Of EditConfig_)().First().CValue = startDelay + 2
            model.PerformClick()
            Assert.Equal(startDelay, ACC5100.Define_ACC5100.BigConfig_Timer.ConfigList(0).IndataValue)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WriteConfiguration_SendsOnlyThePictureOfTheModelsOwnFile_OverALinkItsWriteUses()
        Common.Language = Common._Language.英文
        Using f As New Main.Frm_MDI
            f.Show()
            Dim fileNew As ToolStripMenuItem = Item(CType(Item(f.MainMenuStrip.Items, "File"), ToolStripMenuItem).DropDownItems, "New")
            Dim write As ToolStripItem = Item(CType(Item(f.MainMenuStrip.Items, "Device"), ToolStripMenuItem).DropDownItems, "Write configuration")
            Common.isLoadPicture = True ' an ACC1700 file with a start picture was open
            Item(fileNew.DropDownItems, "ACC5100").PerformClick()
            write.PerformClick()
            Assert.False(Common.ComCmd.WritePicture)
            Item(fileNew.DropDownItems, "ACC4100A").PerformClick()
            Common.isLoadPicture = True ' its own file with a picture, sent by its write over USB only
            Common.USB_Com = False
            write.PerformClick()
            Assert.False(Common.ComCmd.WritePicture)
            Common.USB_Com = True
            write.PerformClick()
            Assert.True(Common.ComCmd.WritePicture)
            f.Close()
        End Using
    End Sub
End Class
