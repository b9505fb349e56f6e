''' <summary>
''' Edits four on/off settings in a dialog centred over FrmMain. Loading copies each stored value
''' into its check box, and each CheckedChanged handler writes its box's state straight into
''' My.Settings in memory. Only the save button persists those values; the close button reloads the
''' stored ones, so unsaved toggles are dropped.
''' </summary>
Public Class FrmConfig
    Private Sub FrmConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ウィンドウを親の中央に配置
        Owner = FrmMain
        With Owner
            ' Integer division centres the dialog; e.g. an 800-wide owner at X=100 and a 300-wide
            ' dialog give X = 100 + 250 = 350.
            Location = New Point(.Location.X + (.Width - Width) \ 2, .Location.Y + (.Height - Height) \ 2)
        End With
        'コンフィグの値を設定する。
        With My.Settings
            ' Setting Checked here can raise the CheckedChanged handlers below, which only write
            ' the just-loaded value back.
            ChbSaveDirPath.Checked = .SaveDirectoryPath
            ChbCleaningBeforeExtract.Checked = .CleanUpOutputFolderBeforeExtract
            ChbDeleteAfterCancel.Checked = .DeleteOutputFolderAfterCancelExtraction
            ChbViewAfterComplete.Checked = .ShowOutputFolderAfterExtraction
        End With
    End Sub

    Private Sub ChbSaveOnExit_CheckedChanged(sender As Object, e As EventArgs) Handles ChbSaveDirPath.CheckedChanged
        My.Settings.SaveDirectoryPath = ChbSaveDirPath.Checked
    End Sub

    Private Sub ChbCleaningBeforeExtract_CheckedChanged(sender As Object, e As EventArgs) Handles ChbCleaningBeforeExtract.CheckedChanged
        My.Settings.CleanUpOutputFolderBeforeExtract = ChbCleaningBeforeExtract.Checked
    End Sub

    Private Sub ChbDeleteOnDiscontinue_CheckedChanged(sender As Object, e As EventArgs) Handles ChbDeleteAfterCancel.CheckedChanged
        My.Settings.DeleteOutputFolderAfterCancelExtraction = ChbDeleteAfterCancel.Checked
    End Sub

    Private Sub ChbShowOnFinished_CheckedChanged(sender As Object, e As EventArgs) Handles ChbViewAfterComplete.CheckedChanged
        My.Settings.ShowOutputFolderAfterExtraction = ChbViewAfterComplete.Checked
    End Sub

    Private Sub BtnSaveConfig_Click(sender As Object, e As EventArgs) Handles BtnSaveConfig.Click
        With My.Settings
            .Save()
            ' Reload re-reads the stored values after saving, so the in-memory settings match what
            ' is now on disk.
            .Reload()
        End With
        Close()
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Reload discards the values the check box handlers wrote since the last save.
        My.Settings.Reload()
        Close()
    End Sub

End Class
