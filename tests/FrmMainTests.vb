Imports System.IO
Imports System.Reflection

Public Class FrmMainTests

    <Fact>
    Public Sub StartFillsVersionsFromIndexes()
        Dim Root = MakeAssets("minecraft/sounds/a.ogg", "ab01")
        ' A non-JSON file in the indexes folder must not appear as a version, so only "1.19.json"
        ' is expected.
        File.WriteAllText(Path.Combine(Root, "assets", "indexes", "memo.txt"), "")

        Dim Main = StartMain(Root)

        Assert.Equal({"1.19.json"}, Main.CmbIndexFiles.Items.Cast(Of String)())
        Assert.True(Main.CmbIndexFiles.Enabled)
    End Sub

    <Fact>
    Public Sub EnterOnMissingFolderEmptiesVersions()
        Dim Root = MakeAssets("minecraft/sounds/a.ogg", "ab01")
        Dim Main = StartMain(Root)

        Main.TxtDirectoryPath.Text = Path.Combine(Root, "missing")
        ' Enter reloads from the typed folder; a missing folder empties and disables the version
        ' list and keeps extraction disabled.
        PressKey(Main, ControlChars.Cr)

        Assert.Empty(Main.CmbIndexFiles.Items)
        Assert.False(Main.CmbIndexFiles.Enabled)
        Assert.Equal("警告：指定されたディレクトリパスは存在しません", Main.TsslCurrentStatus.Text)
        Assert.False(Main.BtnExtraction.Enabled)
    End Sub

    <Fact>
    Public Sub ChoosingVersionBuildsTree()
        Dim Main = StartMain(MakeAssets("minecraft/sounds/a.ogg", "ab01", "minecraft/sounds/b.ogg", "cd02"))

        Main.CmbIndexFiles.SelectedIndex = 0

        ' Both assets share "minecraft/sounds", so the tree has one root "minecraft" with one
        ' child "sounds" holding both leaves.
        Dim Folder = Main.TvExtractFileSelector.Nodes.Cast(Of TreeNode).Single()
        Assert.Equal("minecraft", Folder.Text)
        Dim Leaves = Folder.Nodes.Cast(Of TreeNode).Single().Nodes.Cast(Of TreeNode)
        Assert.Equal({"minecraft\sounds\a.ogg", "minecraft\sounds\b.ogg"}, Leaves.Select(Function(n) n.FullPath))
        ' A leaf's Name holds its object hash, while FullPath joins the node texts with
        ' backslashes.
        Assert.Equal({"ab01", "cd02"}, Leaves.Select(Function(n) n.Name))
        Assert.Equal("注意：抽出ファイルを選んでください", Main.TsslCurrentStatus.Text)
    End Sub

    <Fact>
    Public Sub SiblingFoldersGetOneLeafEach()
        Dim Main = StartMain(MakeAssets("a/b/c.ogg", "ab01", "a/d/e.ogg", "cd02"))
        Main.CmbIndexFiles.SelectedIndex = 0
        Dim Folder = Main.TvExtractFileSelector.Nodes.Cast(Of TreeNode).Single()

        ' Paths that split under "a" give two sibling folders, "b" and "d", each with its own
        ' single leaf, instead of nesting one inside the other.
        Assert.Equal({"b", "d"}, Folder.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal({1, 1}, Folder.Nodes.Cast(Of TreeNode).Select(Function(n) n.Nodes.Count))

        ' Checking a folder checks every leaf below it, and AssetFilePaths fills in tree order.
        Folder.Checked = True
        Assert.Equal({"a\b\c.ogg", "a\d\e.ogg"}, AssetFilePaths)
    End Sub

    <Fact>
    Public Sub CheckingFolderListsItsLeaves()
        Dim Main = StartMain(MakeAssets("minecraft/sounds/a.ogg", "ab01", "minecraft/sounds/b.ogg", "cd02"))
        Main.CmbIndexFiles.SelectedIndex = 0
        Dim Folder = Main.TvExtractFileSelector.Nodes(0)

        Folder.Checked = True
        Assert.Equal({"minecraft\sounds\a.ogg", "minecraft\sounds\b.ogg"}, AssetFilePaths)
        Assert.Equal({"ab01", "cd02"}, AssetFileNames)
        Assert.True(Main.BtnExtraction.Enabled)

        ' Unchecking empties both shared lists together, so they keep matching index for index.
        Folder.Checked = False
        Assert.Empty(AssetFilePaths)
        Assert.Empty(AssetFileNames)
        Assert.False(Main.BtnExtraction.Enabled)
    End Sub

    <Fact>
    Public Sub CheckingEveryLeafChecksItsFolders()
        Dim Main = StartMain(MakeAssets("minecraft/sounds/a.ogg", "ab01", "minecraft/sounds/b.ogg", "cd02"))
        Main.CmbIndexFiles.SelectedIndex = 0
        Dim Folder = Main.TvExtractFileSelector.Nodes(0)
        Dim Sounds = Folder.Nodes(0)

        ' A folder turns checked only once all of its leaves are; unchecking one leaf clears every
        ' ancestor, while the remaining leaf's hash stays listed.
        Sounds.Nodes(0).Checked = True
        Assert.False(Folder.Checked)
        Sounds.Nodes(1).Checked = True
        Assert.True(Sounds.Checked)
        Assert.True(Folder.Checked)

        Sounds.Nodes(0).Checked = False
        Assert.False(Folder.Checked)
        Assert.Equal({"cd02"}, AssetFileNames)
    End Sub

    <Fact>
    Public Sub MissingObjectFileBlocksExtraction()
        Dim Root = MakeAssets("minecraft/sounds/a.ogg", "ab01")
        ' Objects sit under the first two hash characters, so deleting "ab\ab01" leaves the index
        ' pointing at a missing file.
        File.Delete(Path.Combine(Root, "assets", "objects", "ab", "ab01"))
        Dim Main = StartMain(Root)
        Main.CmbIndexFiles.SelectedIndex = 0

        Main.TvExtractFileSelector.Nodes(0).Checked = True

        Assert.Equal("警告：オブジェクトファイルへアクセスできません", Main.TsslCurrentStatus.Text)
        Assert.Equal("抽出不可", tsslExtractable.Text)
        Assert.False(Main.BtnExtraction.Enabled)
    End Sub

    <Fact>
    Public Sub InvalidCharacterIsRefused()
        Dim Main = StartMain(MakeAssets())
        Main.TxtDirectoryPath.Text = "C"

        ' PressKey returns True when the key is refused; "*" is refused, and the warning lists the
        ' whole refused set.
        Assert.True(PressKey(Main, "*"c))
        Assert.Equal("注意:ディレクトリパスには、次の文字は使えません /:*?""<>|", Main.TsslCurrentStatus.Text)

        ' ドライブ用の「:」は1つだけ通す
        Assert.False(PressKey(Main, ":"c))
        Main.TxtDirectoryPath.Text = "C:"
        ' A second colon after "C:" is refused, while Backspace still passes.
        Assert.True(PressKey(Main, ":"c))
        Assert.False(PressKey(Main, ControlChars.Back))
    End Sub

    <Fact>
    Public Sub SavedPathsAreLoadedAtStart()
        Dim Root = MakeAssets()
        Dim Main = StartMain(Root)
        ' Only the output path is changed here; StartMain already set the assets path.
        DirectoryLocations(1) = Path.Combine(Root, "out")

        Main.TsmiSavePath.PerformClick()

        ' 保存先から読み直し、起動時の読み込みをやり直す
        Global.McAssetsExtractor.My.MySettings.Default.Reload()
        ' Invoking the type initializer through reflection re-runs MdlArrayVariable's field
        ' initializers, rebuilding DirectoryLocations from the reloaded settings.
        GetType(MdlArrayVariable).TypeInitializer.Invoke(Nothing, Nothing)
        Assert.Equal({Path.Combine(Root, "assets"), Path.Combine(Root, "out")}, DirectoryLocations)
    End Sub

    <Fact>
    Public Sub ExtractionCopiesCheckedObjects()
        Dim Root = MakeAssets("minecraft/sounds/a.ogg", "ab01", "minecraft/lang/b.json", "cd02")
        Dim Main = StartMain(Root)
        DirectoryLocations(1) = Path.Combine(Root, "out")
        Main.CmbIndexFiles.SelectedIndex = 0
        ' Checking the root selects both assets, which sit in the different subfolders "sounds"
        ' and "lang".
        Main.TvExtractFileSelector.Nodes(0).Checked = True

        ' 抽出後の結果メッセージを閉じてから、抽出ボタンを押す
        Using Closer As New Timer With {.Interval = 100, .Enabled = True}
            ' The timer ticks while the modal box is open and closes any form whose type is named
            ' MessageBoxForm, so PerformClick can return.
            AddHandler Closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList().ForEach(Sub(f) f.Close())
            Main.BtnExtraction.PerformClick()
        End Using

        For Each Asset In {"minecraft/sounds/a.ogg", "minecraft/lang/b.json"}
            ' Each object file holds its asset path, so matching text proves that hash was copied
            ' to out\1.19\<asset path>, a folder named after the index file.
            Assert.Equal(Asset, File.ReadAllText(Path.Combine(Root, "out", "1.19", Asset)))
        Next
    End Sub

    <Fact>
    Public Sub CancelClosesDialogAfterWorkerStops()
        ' Range(10, 10) yields 10 to 19, giving ten assets "a/10.ogg" to "a/19.ogg" with hashes
        ' "ab10" to "ab19", all in objects\ab.
        Dim Root = MakeAssets(Enumerable.Range(10, 10).SelectMany(Function(i) {"a/" & i & ".ogg", "ab" & i}).ToArray())
        Dim Main = StartMain(Root)
        DirectoryLocations(1) = Path.Combine(Root, "out")
        Main.CmbIndexFiles.SelectedIndex = 0
        Main.TvExtractFileSelector.Nodes(0).Checked = True

        ' 進捗画面が出たら中止を押し、閉じた時にまだ抽出中かを記録する
        Dim Dialog As FrmProgressDlg = Nothing
        Dim BusyWhenClosed As Boolean = True
        Using Closer As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler Closer.Tick,
                Sub()
                    For Each Opened As Form In Application.OpenForms.Cast(Of Form).ToList()
                        ' The Dialog Is Nothing check makes cancel be clicked only once while the
                        ' timer keeps ticking.
                        If TypeOf Opened Is FrmProgressDlg AndAlso Dialog Is Nothing Then
                            Dialog = Opened
                            ' Reading IsBusy at FormClosed shows whether the dialog closed before
                            ' its background worker had stopped.
                            AddHandler Dialog.FormClosed, Sub() BusyWhenClosed = Dialog.BackgroundWorker.IsBusy
                            Dialog.BtnCancelOutput.PerformClick()
                        ElseIf Opened.GetType().Name = "MessageBoxForm" Then
                            Opened.Close()
                        End If
                    Next
                End Sub
            Main.BtnExtraction.PerformClick()
        End Using

        Assert.False(BusyWhenClosed)
        Assert.Equal("進行：抽出をキャンセルしました", Main.TsslCurrentStatus.Text)
    End Sub

    ''' <summary>
    ''' ディレクトリパスのテキストボックスでキーを押す。
    ''' </summary>
    ''' <returns>キーが拒否されたか</returns>
    Private Function PressKey(Main As FrmMain, Key As Char) As Boolean
        Dim e As New KeyPressEventArgs(Key)
        ' OnKeyPress is protected, so reflection calls it on the text box to raise KeyPress with
        ' this args object, whose Handled flag is read back afterwards.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.TxtDirectoryPath, {e})
        Return e.Handled
    End Function

End Class
