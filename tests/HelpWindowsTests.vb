''' <summary>
''' Opens each help window from the main form's menu and checks that its lists and texts are filled:
''' the procedure texts start with "1. ", every feature under the first three system names has a
''' description, and each parts list contains the matching form's control tags. It also checks that
''' clearing a list selection does not throw and that closing the last window sets the status bar
''' text.
''' </summary>
Public Class HelpWindowsTests

    <Fact>
    Public Sub HelpWindowsFillTheirListsAndTexts()
        Dim Main = StartMain(MakeAssets())

        Main.TsmiProcedure.PerformClick()
        Assert.StartsWith("1. ", Forms.FrmOperatingProcedure.TxtExtractionProcedure.Text)
        Assert.StartsWith("1. ", Forms.FrmOperatingProcedure.TxtConfigProcedure.Text)
        Forms.FrmOperatingProcedure.Close()

        Main.TsmiDescription.PerformClick()
        With Forms.FrmFeatureDescriptions
            ' どの機能名にも説明文がある
            For SystemIndex = 0 To 2
                .CmbSystemNames.SelectedIndex = SystemIndex
                For Feature = 0 To .LbxFeatures.Items.Count - 1
                    .LbxFeatures.SelectedIndex = Feature
                    Assert.NotEmpty(.TxtDescription.Text)
                Next
            Next
            Assert.Equal({"操作手順", "機能説明", "各部品名"}, .LbxFeatures.Items.Cast(Of String)())
            ' 選択が外れても落ちない
            .LbxFeatures.SelectedIndex = -1
            .Close()
        End With

        Main.TsmiNames.PerformClick()
        With Forms.FrmEachPartNames
            Assert.Contains(Main.BtnExtraction.Tag, .LbxControls.Items.Cast(Of Object))
            Assert.NotNull(.PbxUserInterface.Image)
            .LbxControls.SelectedIndex = -1
            ' Index 1 switches the parts list to the config form, whose controls are matched
            ' through their Tag values.
            .CmbFormNames.SelectedIndex = 1
            Assert.Contains(Forms.FrmConfig.BtnClose.Tag, .LbxControls.Items.Cast(Of Object))
            .Close()
        End With
        Assert.Equal("進行：各部品名、閲覧終了", Main.TsslCurrentStatus.Text)
    End Sub

End Class
