' Main window of a tool that copies asset files out of an object store into an output folder named
' after a chosen index file. DirectoryLocations holds one path per CmbDirectory entry: slot 0 is
' the asset root, whose indexes and objects subfolders are read, and slot 1 is the output root.
' Choosing an index file fills the tree view through ClsFileIO and ClsNodeManager. The shared
' AssetFileNames and AssetFilePaths lists are walked in step as the files to copy.
' JudgeExtractable is rerun after path, index and check changes, and it gates both extract
' triggers; the copy itself runs in ProgressDialog_DoWork on a background worker hosted by
' FrmProgressDlg.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' Status messages begin with a two-character tag (情報, 進行, 注意, 警告) that
''' TsslCurrentStatus_TextChanged turns into a color. The flags IsDirBrowsing, IsExtracting,
''' IsExtractable and IsViewingOtherForm decide whether hovering may overwrite the current message.
''' </summary>
Public Class FrmMain

    'アプリケーションの起動時の処理
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        '---------- タイトルにアプリケーションのバージョンを表示する ----------
        Text &= " -Version" & ProductVersion

        '---------- ステータスバーに区切り線とラベルを追加する ----------

        SsInfo.Items.Add(SeparationLine) '区切り線を追加
        SsInfo.Items.Add(tsslExtractable) 'ラベルを追加

        '---------- ステータスバーのラベルを変更する ----------

        TsslCurrentStatus.Spring = True 'ラベルの大きさを最大に
        ' Spring gives the current-status label all width left over on the strip, which leaves the
        ' separator and the extractable label pinned at the right edge.
        TsslCurrentStatus.TextAlign = ContentAlignment.MiddleLeft '文字を左寄せに

        '---------- ステータスバーの区切り線とラベルを変更する ----------

        SeparationLine.Alignment = ToolStripItemAlignment.Right '区切り線を右に配置
        SeparationLine.Dock = DockStyle.Right '区切り線がずれないようにする

        tsslExtractable.Dock = DockStyle.Right '区切り線が被らないようにする
        tsslExtractable.TextAlign = ContentAlignment.MiddleRight '文字を右寄せに

        '---------- 保存された座標を反映 ----------

        Location = My.Settings.Position

        '---------- 初期選択項目の変更 ----------

        CmbDirectory.SelectedIndex = 0 'ディレクトリの選択を初期化
        ' SelectedIndex is set first so that, when the index actually changes,
        ' CmbDirectory_SelectedIndexChanged copies DirectoryLocations(0) into the text box.
        ' StorePath then writes that text back into slot 0 and loads the index file list from it.
        StorePath() '選択に伴ったストア処理

    End Sub

    '''<summary>
    '''インデックスファイルが存在するかを判別する
    '''</summary>
    Public Sub JudgeIndexFilesExistence()

        ' Later checks read the combo's Enabled state, not its item count, so this method must run
        ' after every refill of CmbIndexFiles.
        With CmbIndexFiles

            If .Items.Count > 0 Then
                '大きさが0より大きい場合は、バージョンを選択可能にする
                .Enabled = True

            Else
                '大きさが0と等しい場合は、バージョンを選択不可にする
                .Enabled = False

                '記録されたアセットファイルの情報を消去
                TvExtractFileSelector.Nodes.Clear()
                ' Emptying the tree and both lists when no index file exists keeps selections from
                ' an earlier asset folder from passing JudgeExtractable.
                AssetFilePaths.Clear()
                AssetFileNames.Clear()
            End If

        End With

    End Sub

    '''<summary>
    '''抽出の条件を満たしているのかを判別する
    '''</summary>
    Public Sub JudgeExtractable()

        ' Checks run in order, and the first failure writes its own message and jumps to
        ' NotExtractable, so only one reason shows at a time. Slot 1 is exempt from the existence
        ' test; any other selected slot must point at an existing directory.
        If (CmbDirectory.SelectedIndex <> 1) AndAlso Not Directory.Exists(DirectoryLocations(CmbDirectory.SelectedIndex)) Then
            TsslCurrentStatus.Text = "警告：指定されたディレクトリパスは存在しません"
            GoTo NotExtractable
        End If

        If Not CmbIndexFiles.Enabled Then
            TsslCurrentStatus.Text = "警告：インデックスファイルが見つかりません"
            GoTo NotExtractable
        End If

        If TvExtractFileSelector.Nodes.Count = 0 Then
            TsslCurrentStatus.Text = "警告：アセットファイルパスが見つかりません"
            GoTo NotExtractable
        End If

        If AssetFilePaths.Count = 0 Then
            TsslCurrentStatus.Text = "注意：抽出ファイルを選んでください"
            GoTo NotExtractable
        End If

        ' Only the first object name is probed here and below; any other missing object file
        ' surfaces only during the copy.
        If AssetFileNames(0) = "" Then
            TsslCurrentStatus.Text = "警告：オブジェクトファイル名が見つかりません"
            GoTo NotExtractable
        End If

        ' Object files sit in a subfolder named by the first two characters of their name. For
        ' example, "a1b2c3" is looked up as <assets>\objects\a1\a1b2c3, the same source path
        ' ProgressDialog_DoWork builds.
        If Not File.Exists(DirectoryLocations(0) & "\objects\" & AssetFileNames(0).Substring(0, 2) & "\" & AssetFileNames(0)) Then
            TsslCurrentStatus.Text = "警告：オブジェクトファイルへアクセスできません"
            GoTo NotExtractable
        End If

        '---------- 抽出可能な場合の処理 ----------

        TsslCurrentStatus.Text = ""

        ' On success the status text is cleared and the right-hand label turns green.
        tsslExtractable.Text = "抽出可能"
        tsslExtractable.ForeColor = Color.Green

        BtnExtraction.Enabled = True
        TsmiExtract.Enabled = True

        ' IsExtractable lets Control_Leave simply clear the status instead of rerunning these
        ' checks.
        IsExtractable = True
        Exit Sub

        '---------- 抽出不可能な場合の処理 ----------

NotExtractable:

        tsslExtractable.Text = "抽出不可"
        tsslExtractable.ForeColor = Color.Red

        BtnExtraction.Enabled = False
        TsmiExtract.Enabled = False

        ' Both extract triggers stay disabled until a later call passes every check.
        IsExtractable = False

    End Sub

    '''<summary>
    '''ディレクトリパスの保存する
    '''</summary>
    Public Sub StorePath()

        ' The text box is copied into whichever slot is selected, so CmbDirectory must already
        ' show the slot the text belongs to.
        DirectoryLocations(CmbDirectory.SelectedIndex) = TxtDirectoryPath.Text

        'ディレクトリの選択項目がアセットの場合
        If CmbDirectory.SelectedIndex = 0 Then

            ' Only the asset slot reloads index files, searching <assets>\indexes for *.json. With
            ' another slot selected, CmbIndexFiles keeps its previous items.
            Dim IndexesFolderPath As String = DirectoryLocations(0) & "\indexes"
            Dim IndexExtension As String = "*.json"

            'コンボボックスにインデックスファイルを格納
            ClsFileIO.StoreFileName(IndexesFolderPath, IndexExtension, CmbIndexFiles)

        End If

        'インデックスファイルの存在を判別
        JudgeIndexFilesExistence()

    End Sub

    '''<summary>
    '''ディレクトリの選択項目が変更された時の処理
    '''</summary>
    Private Sub CmbDirectory_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbDirectory.SelectedIndexChanged

        'ディレクトリパスの更新
        TxtDirectoryPath.Text = DirectoryLocations(CmbDirectory.SelectedIndex)

        '---------- ステータス表示 ----------

        TsslCurrentStatus.Text = "進行：対象ディレクトリを""" & CmbDirectory.Text & """に変更しました"
    End Sub

    '''<summary>
    '''ディレクトリパスのテキストボックスが書き換えられた時の処理
    '''</summary>
    Private Sub TxtFolderPath_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtDirectoryPath.KeyPress

        '":"が入力され、ディレクトリパスにまだ":"が含まれていない場合
        If CStr(e.KeyChar) = ":" And e.KeyChar.ToString.IndexOfAny(TxtDirectoryPath.Text) = -1 Then Exit Sub

        '入力されたキーが、ディレクトリパスに使用できない場合
        If e.KeyChar.ToString.IndexOfAny(MdlConstants.invalidFolderName) > -1 And e.KeyChar <> ControlChars.Back Then
            ' Handled = True drops the keystroke before it reaches the text box. Backspace is let
            ' through even if it is listed, so deleting still works.
            e.Handled = True

            '---------- ステータス表示 ----------

            TsslCurrentStatus.Text = "注意:ディレクトリパスには、次の文字は使えません " & New String(MdlConstants.invalidFolderName)
            ' Leaving here skips the Enter handling below for a rejected key.
            Exit Sub
        End If

        'Enterキーが押された場合
        If e.KeyChar = ControlChars.Cr Then

            'ディレクトリパスを保存
            StorePath()

            'ディレクトリパスと、抽出可能かを判別
            JudgeExtractable()

            'ボタンの状態を変更
            BtnViewInExplorer.Enabled = Directory.Exists(DirectoryLocations(CmbDirectory.SelectedIndex))
        End If

    End Sub

    '''<summary>
    '''現在のステータスが変更された時の処理
    '''</summary>
    Private Sub TsslCurrentStatus_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TsslCurrentStatus.TextChanged

        With TsslCurrentStatus

            ' Texts shorter than two characters, including the empty text used to clear the
            ' status, keep the current color. The guard also keeps Substring from failing.
            If .Text.Length < 2 Then Exit Sub

            '先頭の2文字で色を変える
            Select Case .Text.Substring(0, 2)
                ' Text whose first two characters match none of the four tags keeps its color, and
                ' each branch assigns only when the color differs.
                Case "情報"
                    If .ForeColor <> Color.DeepSkyBlue Then
                        .ForeColor = Color.DeepSkyBlue
                    End If
                Case "進行"
                    If .ForeColor <> Color.YellowGreen Then
                        .ForeColor = Color.YellowGreen
                    End If
                Case "注意"
                    If .ForeColor <> Color.Orange Then
                        .ForeColor = Color.Orange
                    End If
                Case "警告"
                    If .ForeColor <> Color.OrangeRed Then
                        .ForeColor = Color.OrangeRed
                    End If
            End Select

        End With

    End Sub

    '''<summary>
    '''参照ボタンを押した時の処理
    '''</summary>
    Private Sub BtnReferenceObjectsDir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnReferenceDir.Click

        'ディレクトリ参照中
        IsDirBrowsing = True

        '---------- ステータス表示 ----------

        TsslCurrentStatus.Text = "進行：ディレクトリの参照中…"

        'パスを参照
        ClsFileIO.PathReference(TxtDirectoryPath.Text, DescriptionParts(CmbDirectory.SelectedIndex) & "フォルダを選択してください")

        'ディレクトリ参照終了
        IsDirBrowsing = False

        'ディレクトリパスを保存
        StorePath()

        '抽出可能かを判別
        JudgeExtractable()

    End Sub

    '''<summary>
    '''表示ボタンを押した時の処理
    '''</summary>
    Private Sub BtnViewInExplorer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnViewInExplorer.Click

        ' Process.Start on a folder path asks the shell to open it. A missing or bad path raises
        ' an exception, which becomes the 注意 message instead of an error.
        Try
            'エクスプローラで、ディレクトリパスを表示
            Process.Start(DirectoryLocations(CmbDirectory.SelectedIndex))

            '---------- ステータス表示 ----------

            TsslCurrentStatus.Text = "進行：" & CmbDirectory.Text & "フォルダをエクスプローラで表示しました。"

        Catch ex As Exception

            '---------- ステータス表示 ----------

            TsslCurrentStatus.Text = "注意：" & CmbDirectory.Text & "フォルダをエクスプローラで表示出来ませんでした。"

        End Try

    End Sub

    '''<summary>
    '''バージョンの選択項目が変更された時の処理
    '''</summary>
    Private Sub CmbIndexFiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbIndexFiles.SelectedIndexChanged

        'インデックスファイルからアセット情報を読み込む
        ClsFileIO.ExtractFromIndex(DirectoryLocations(0) & "\indexes\" & CmbIndexFiles.SelectedItem.ToString)

        'ツリービューにノードを構築する
        ClsNodeManager.ConstructTreeNode(TvExtractFileSelector)

        ' The tree has just been rebuilt from the new index, so extractability is judged again.
        JudgeExtractable()
    End Sub

    '''<summary>
    '''ノードをクリックした後の処理
    '''</summary>
    Private Sub TvExtractFileSelector_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TvExtractFileSelector.AfterCheck

        'ノード状態を制御するために、タイマーを起動
        TNodeManagement.Enabled = True

        ' The tree stays disabled until TNodeManagement's next tick, so further clicks cannot
        ' arrive while child and parent check states are being adjusted.
        TvExtractFileSelector.Enabled = False
        ' Detaching the handler keeps any check changes made by RegulateChildNode and
        ' RegulateParentNode from raising AfterCheck and re-entering this method. It is reattached
        ' once both return.
        RemoveHandler TvExtractFileSelector.AfterCheck, AddressOf TvExtractFileSelector_AfterCheck

        ' For a top-level node, .Node.Parent is Nothing, and that value is passed on as it is.
        With e
            'クリックした子ノードの状況をすべての子ノードに適用する
            ClsNodeManager.RegulateChildNode(.Node)

            'クリックした親ノードの状況をすべての親ノードに適用する
            ClsNodeManager.RegulateParentNode(.Node.Parent)
        End With

        AddHandler TvExtractFileSelector.AfterCheck, AddressOf TvExtractFileSelector_AfterCheck

        '抽出可能かを判別
        JudgeExtractable()
    End Sub

    '''<summary>
    '''ノード制御用タイマーを起動させた後の処理
    '''</summary>
    Private Sub TNodeManagement_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TNodeManagement.Tick
        ' One tick after the check handling, the tree becomes usable again, and the timer stops
        ' itself so it fires once per check event.
        TvExtractFileSelector.Enabled = True
        TNodeManagement.Enabled = False
    End Sub

    '''<summary>
    '''抽出ボタンを押した時の処理
    '''</summary>
    Private Sub BtnExtraction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExtraction.Click, TsmiExtract.Click

        '出力先ディレクトリ名を指定（インデックスファイル名と同じにする）
        OutputFolderName = Path.GetFileNameWithoutExtension(CmbIndexFiles.Text)

        '設定を変数に格納
        Dim Settings As My.MySettings = My.Settings

        '出力先指定のフォルダが存在し、かつ抽出前にフォルダを一掃するように設定してある場合
        If Directory.Exists(DirectoryLocations(1) & "\" & OutputFolderName) AndAlso Settings.CleanUpOutputFolderBeforeExtract Then

            '収納されているファイルをすべて削除
            Try

                ' The folder name is the index file name without its extension, e.g. "xyz.json"
                ' gives "xyz". Only files directly in that folder are removed; subfolders stay.
                ' Because the Try wraps the whole loop, the first failing delete silently ends it.
                For Each File As String In Directory.GetFiles(DirectoryLocations(1) & "\" & OutputFolderName)
                    ' The loop variable File hides System.IO.File, so the full name is needed
                    ' here.
                    System.IO.File.Delete(File)
                Next

            Catch ex As Exception
            End Try

        End If

        '-------------------- バックグラウンド処理 --------------------

        'プログレスダイアログを作成
        Dim Dialog As New FrmProgressDlg("アセットファイルを出力中…", AddressOf ProgressDialog_DoWork, 100)

        ' ShowDialog blocks this handler until the worker ends, and the returned code selects one
        ' of the three branches below.
        Dim DialogResult As DialogResult = Dialog.ShowDialog(Me)

        '作業がキャンセルされた場合の処理
        If DialogResult = DialogResult.Cancel Then
            MessageBox.Show("抽出は、キャンセルされました")

            '---------- ステータス表示 ----------

            TsslCurrentStatus.Text = "進行：抽出をキャンセルしました"

            '設定がTrueなら、出力フォルダを削除（空フォルダの防止）
            If Settings.DeleteOutputFolderAfterCancelExtraction Then
                ' Cancelling can leave a partly filled output folder. With
                ' DeleteOutputFolderAfterCancelExtraction set, the whole folder is removed, and a
                ' failure only changes the status message.
                Try

                    ClsFileIO.DeleteDirectory(DirectoryLocations(1) & "\" & OutputFolderName)

                    '---------- ステータス表示 ----------

                    TsslCurrentStatus.Text = "進行：抽出をキャンセルし、出力したファイルを削除しました"

                Catch ex As Exception

                    '---------- ステータス表示 ----------

                    TsslCurrentStatus.Text = "注意：抽出をキャンセル後、出力したファイルを削除出来ませんでした"

                End Try
            End If

            ' Each exit path disposes the dialog before leaving.
            Dialog.Dispose()
            Exit Sub
        End If

        'エラー発生の場合の処理
        If DialogResult = DialogResult.Abort Then
            ' The copy loop in ProgressDialog_DoWork catches its own exceptions and returns them
            ' as result text instead of throwing.
            MessageBox.Show("エラー: " & Dialog.Error.Message)

            '---------- ステータス表示 ----------

            TsslCurrentStatus.Text = "警告：エラーによって、抽出を完了できませんでした"

            Dialog.Dispose()
            Exit Sub
        End If

        '作業が完了した場合の処理
        If DialogResult = DialogResult.OK Then
            MessageBox.Show("結果: " & CStr(Dialog.Result))
        End If

        Dialog.Dispose()

        ' Clearing IsExtracting lets Control_Leave resume updating the status bar.
        IsExtracting = False

        'エクスプローラで、抽出完了の出力先を表示
        If Settings.ShowOutputFolderAfterExtraction Then

            Try
                ' This opens the same folder the copy loop wrote into.
                Process.Start(DirectoryLocations(1) & "\" & OutputFolderName)

                '---------- ステータス表示 ----------

                TsslCurrentStatus.Text = "進行：エクスプローラで、出力フォルダを表示しました。"

            Catch ex As Exception

                '---------- ステータス表示 ----------

                TsslCurrentStatus.Text = "注意：エクスプローラで、出力フォルダを表示出来ませんでした。"

            End Try

        End If

    End Sub

    'バックグラウンド動作
    Private Sub ProgressDialog_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)

        ' sender is the BackgroundWorker running this method, so cancellation and progress go
        ' through it. e.Argument is the pause in milliseconds after each copy.
        Dim bw = CType(sender, BackgroundWorker)
        Dim SleepTime As Integer = CInt(e.Argument)
        Dim ConvertProgress As Integer = 0
        Dim count As Integer = 0
        ' count is the one-based number used for the percentage. ExtractedTargetCount is the
        ' zero-based index into AssetFilePaths for the file being copied, so both lists are read
        ' in the same order.
        Dim ExtractedTargetCount As Integer = 0

        Try
            'アセットファイルを抽出
            For Each File As String In AssetFileNames

                'キャンセル指令を受け取った場合
                If bw.CancellationPending Then
                    ' Setting e.Cancel marks the run as cancelled; files already copied stay in
                    ' place.
                    e.Cancel = True
                    Exit Sub
                End If

                ' The percentage divides by AssetFilePaths.Count while the loop walks
                ' AssetFileNames. With three paths, CInt gives 33, then 67 (from 66.67), then 100.
                count += 1

                '進捗状況をパーセントに変換
                ConvertProgress = CInt(count * (100.0 / AssetFilePaths.Count))

                'アセットファイルを出力先へコピー
                My.Computer.FileSystem.CopyFile(DirectoryLocations(0) & "\objects\" & File.Substring(0, 2) & "\" & File, DirectoryLocations(1) & "\" & OutputFolderName & "\" & AssetFilePaths(ExtractedTargetCount), UIOption.OnlyErrorDialogs, UICancelOption.DoNothing)

                'アセットファイルの名称を保存
                CurrentFileName = OutputFolderName & "\" & AssetFilePaths(ExtractedTargetCount)
                ' Each copy goes from <assets>\objects\<first two chars>\<name> to <output>\<index
                ' name>\<asset path>. OnlyErrorDialogs shows only error dialogs, and DoNothing
                ' makes a cancel in such a dialog raise nothing. The index advances only after the
                ' copy returns.
                ExtractedTargetCount += 1

                '少し待機
                Thread.Sleep(SleepTime)

                'バックグラウンドから現在の状態を返す
                bw.ReportProgress(ConvertProgress, "アセットファイルの出力" & ConvertProgress.ToString & "%")

            Next

        Catch ex As Exception

            'インデックスファイルや元ファイルが存在しない場合の処理
            e.Result = "エラーが発生しました！" & vbCrLf & "アセットのディレクトリパスを確認してください！"
            ' Any exception, such as a missing object file, ends the loop and is returned as
            ' Result text rather than rethrown.
            Exit Sub

        End Try

        'バックグラウンド終了

        '設定で、抽出完了時の出力先フォルダを表示する場合
        If My.Settings.ShowOutputFolderAfterExtraction Then

            ' The wording follows ShowOutputFolderAfterExtraction, the same setting
            ' BtnExtraction_Click reads to decide whether to open the folder.
            e.Result = "全てのアセットファイルを抽出完了！" & vbCrLf & "出力フォルダを、エクスプローラで表示します。"

            Exit Sub
        End If

        e.Result = "全てのアセットファイルを抽出完了！" & vbCrLf & "出力フォルダを、エクスプローラで確認してください"

    End Sub

    '''<summary>
    '''すべてのパスを保存する
    '''</summary>
    Private Sub TsmiSavePath_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsmiSavePath.Click
        ' ClsSettings.SavePath is called for every slot at once, not just the selected one.
        ClsSettings.SavePath()

        '---------- ステータス表示 ----------

        TsslCurrentStatus.Text = "進行：すべてのディレクトリパスを保存しました"
    End Sub

    '''<summary>
    '''終了する
    '''</summary>
    Private Sub TsmiEnd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsmiEnd.Click
        ' Application.Exit raises FormClosing on open forms, so FrmMain_FormClosing still stores
        ' the window position.
        System.Windows.Forms.Application.Exit()
    End Sub

    '''<summary>
    '''アプリケーション終了時の処理
    '''</summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        '設定を変数に格納
        Dim Settings As My.MySettings = My.Settings

        'アプリケーションの座標を保存
        Settings.Position = Location

        'ディレクトリパスを保存する場合
        If Settings.SaveDirectoryPath Then

            ' Position is written into Settings before either branch; only the other branch calls
            ' Settings.Save directly.
            ClsSettings.SavePath()

        Else

            '座標の設定を保存
            Settings.Save()

        End If
    End Sub

    '''<summary>
    '''設定を変更する
    '''</summary>
    Private Sub TsmiConfig_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsmiConfig.Click

        '---------- ステータス表示 ----------

        TsslCurrentStatus.Text = "進行：設定中…"

        'ダイアログを表示（表示中もコードが実行され、表示が終わるまで実行している）
        FrmConfig.ShowDialog()

        '---------- ステータス表示 ----------

        TsslCurrentStatus.Text = "進行：設定終了"

    End Sub

    '''<summary>
    '''更新履歴を閲覧する
    '''</summary>
    Private Sub TsmiHistory_Click(ByVal sender As Object, ByVal e As EventArgs)

        '---------- ステータス表示 ----------

        TsslCurrentStatus.Text = "進行：更新履歴、閲覧中…"

        'ダイアログを表示（表示中もコードが実行され、表示が終わるまで実行している）
        FrmUpdateHistory.ShowDialog()

        '---------- ステータス表示 ----------

        TsslCurrentStatus.Text = "進行：更新履歴、閲覧終了"

    End Sub

    '''<summary>
    '''操作手順を閲覧する
    '''</summary>
    Private Sub TsmiProcedure_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsmiProcedure.Click

        ' Show is modeless, so unlike FrmConfig this window stays open beside the main form and
        ' the handler returns at once.
        FrmOperatingProcedure.Show()
    End Sub

    '''<summary>
    '''各機能を閲覧する
    '''</summary>
    Private Sub TsmiDescription_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsmiDescription.Click
        ' This help window also opens modeless, in the same way as FrmOperatingProcedure.
        FrmFeatureDescriptions.Show()
    End Sub

    '''<summary>
    '''部品各名称を閲覧する
    '''</summary>
    Private Sub TsmiNames_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsmiNames.Click
        ' This window too opens modeless, with no status message set around it.
        FrmEachPartNames.Show()
    End Sub

    'コントロールが離れた時の処理
    Private Sub Control_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MouseEnter, CmbDirectory.MouseLeave, BtnReferenceDir.MouseLeave, TsmiFile.MouseLeave, TsmiSavePath.MouseLeave, TsmiExtract.MouseLeave, TsmiEnd.MouseLeave, TsmiConfig.MouseLeave, TsmiOther.MouseLeave, TsmiProcedure.MouseLeave, TsmiDescription.MouseLeave, BtnViewInExplorer.MouseLeave, CmbIndexFiles.MouseLeave, BtnExtraction.MouseLeave, TsmiNames.MouseLeave

        '条件を満たしていない場合
        If IsDirBrowsing OrElse FrmConfig.Visible OrElse FrmUpdateHistory.Visible OrElse IsExtracting OrElse IsViewingOtherForm Then
            ' While a folder dialog, the config or history window, an extraction or another help
            ' form is active, the current message is kept. The form's own MouseEnter also counts
            ' as leaving a control.
            Exit Sub
        End If

        ' A failed state reruns JudgeExtractable so its warning replaces the hover text.
        If IsExtractable Then

            '---------- ステータス表示 ----------

            TsslCurrentStatus.Text = ""

        Else

            '抽出可能かを判別
            JudgeExtractable()
        End If

    End Sub

    'コントロールに入った時の処理
    Private Sub Control_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles CmbDirectory.MouseEnter, BtnReferenceDir.MouseEnter, TsmiFile.MouseEnter, TsmiSavePath.MouseEnter, TsmiExtract.MouseEnter, TsmiEnd.MouseEnter, TsmiConfig.MouseEnter, TsmiOther.MouseEnter, TsmiProcedure.MouseEnter, TxtDirectoryPath.MouseEnter, BtnViewInExplorer.MouseEnter, TsmiDescription.MouseEnter, CmbIndexFiles.MouseEnter, BtnExtraction.MouseEnter, TsmiNames.MouseEnter

        '条件を満たしていない場合
        If IsViewingOtherForm Then
            ' sender.Name is resolved late-bound, which works for both Control and ToolStripItem
            ' senders.
            Exit Sub
        End If

        '入った要素の名前を取得
        Dim CurrentControl = sender.Name

        ' Matching is by Name, and a sender that matches none leaves the status unchanged.
        If CurrentControl = TsmiFile.Name Then
            TsslCurrentStatus.Text = "情報：入出力等に関する項目。"
        ElseIf CurrentControl = TsmiSavePath.Name Then
            TsslCurrentStatus.Text = "情報：全てのディレクトリパスを保存する。"
        ElseIf CurrentControl = TsmiExtract.Name Then
            TsslCurrentStatus.Text = "情報：目的のファイルを抽出する。"
        ElseIf CurrentControl = TsmiEnd.Name Then
            TsslCurrentStatus.Text = "情報：このソフトを終了する。"
        ElseIf CurrentControl = TsmiConfig.Name Then
            TsslCurrentStatus.Text = "情報：設定画面を開く。"
        ElseIf CurrentControl = TsmiOther.Name Then
            TsslCurrentStatus.Text = "情報：ちょっとした情報の項目。"
        ElseIf CurrentControl = TsmiProcedure.Name Then
            TsslCurrentStatus.Text = "情報：抽出、設定の手順を、確認できる。"
        ElseIf CurrentControl = TsmiDescription.Name Then
            TsslCurrentStatus.Text = "情報：各機能の説明を、確認できる。"
        ElseIf CurrentControl = TsmiNames.Name Then
            TsslCurrentStatus.Text = "情報：各コントロールの名前と見た目を、確認できる。"
        ElseIf CurrentControl = CmbDirectory.Name Then
            TsslCurrentStatus.Text = "情報：参照、表示するディレクトリパスを選択する。"
        ElseIf CurrentControl = BtnReferenceDir.Name Then
            ' CmbDirectory.Text puts the selected slot's name into these messages.
            TsslCurrentStatus.Text = "情報：" & CmbDirectory.Text & "ディレクトリをフォルダダイアログで参照する。"
        ElseIf CurrentControl = BtnViewInExplorer.Name Then
            TsslCurrentStatus.Text = "情報：" & CmbDirectory.Text & "ディレクトリをエクスプローラで表示する。"
        ElseIf CurrentControl = TxtDirectoryPath.Name Then
            TsslCurrentStatus.Text = "情報：" & CmbDirectory.Text & "ディレクトリのパスを表示する。書換も可"
        ElseIf CurrentControl = CmbIndexFiles.Name Then
            TsslCurrentStatus.Text = "情報：バージョン毎のインデックスファイルを格納する。"
        ElseIf CurrentControl = BtnExtraction.Name Then
            TsslCurrentStatus.Text = "情報：アセットファイルを抽出する。"
        End If

    End Sub

End Class
