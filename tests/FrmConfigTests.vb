''' <summary>
''' Checks that the config form applies its checkbox changes to the shared settings at once, keeps
''' them when saved, and rolls back an unsaved change on close.
''' </summary>
Public Class FrmConfigTests

    <Fact>
    Public Sub SaveKeepsOptionsAndCancelDropsThem()
        Dim Settings = Global.McAssetsExtractor.My.MySettings.Default
        ' Starting from the default settings keeps values left by earlier runs out of these
        ' asserts.
        Settings.Reset()
        StartMain(MakeAssets())

        Forms.FrmConfig.Show()
        Forms.FrmConfig.ChbSaveDirPath.Checked = True
        Forms.FrmConfig.BtnSaveConfig.PerformClick()

        Forms.FrmConfig.Show()
        Assert.True(Forms.FrmConfig.ChbSaveDirPath.Checked)
        Forms.FrmConfig.ChbViewAfterComplete.Checked = True
        Assert.True(Settings.ShowOutputFolderAfterExtraction)
        Forms.FrmConfig.BtnClose.PerformClick()

        Assert.False(Settings.ShowOutputFolderAfterExtraction)
        Assert.True(Settings.SaveDirectoryPath)
        Settings.Reset()
    End Sub

End Class
