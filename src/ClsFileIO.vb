Imports System.IO
Imports Newtonsoft.Json.Linq

''' <summary>
''' Each test below builds its own asset folders with MakeAssets and opens a fresh main form with
''' StartMain.
''' </summary>
Public Class ClsFileIO

    ''' <summary>
    ''' フォルダ内で検索パターンに一致するファイル名を、コンボボックスに格納する。
    ''' </summary>
    ''' <param name="FolderPath">検索するフォルダ</param>
    ''' <param name="SearchPattern">検索パターン</param>
    ''' <param name="Combo">格納先のコンボボックス</param>
    Public Shared Sub StoreFileName(FolderPath As String, SearchPattern As String, Combo As ComboBox)
        ' Clearing first means a missing folder leaves the combo box empty instead of still
        ' showing the previous folder's files.
        Combo.Items.Clear()
        ' フォルダが存在しない場合は、空のままにする
        If Not Directory.Exists(FolderPath) Then Exit Sub
        ' GetFiles matches SearchPattern only in the top folder and returns full paths, so only
        ' the file name is stored, e.g. "C:\x\indexes\1.19.json" becomes "1.19.json".
        For Each FilePath As String In Directory.GetFiles(FolderPath, SearchPattern)
            Combo.Items.Add(Path.GetFileName(FilePath))
        Next
    End Sub

    ''' <summary>
    ''' フォルダ選択ダイアログでフォルダを参照する。
    ''' </summary>
    ''' <param name="DirPath">初期フォルダ。選択されたフォルダが書き戻される</param>
    ''' <param name="Description">ダイアログの説明文</param>
    Public Shared Sub PathReference(ByRef DirPath As String, Description As String)
        ' DirPath is both the starting folder and the result, so a cancelled dialog leaves the
        ' caller's value unchanged.
        Using Dialog As New FolderBrowserDialog With {.Description = Description, .SelectedPath = DirPath}
            ' キャンセルされた場合は、パスをそのままにする
            If Dialog.ShowDialog() = DialogResult.OK Then DirPath = Dialog.SelectedPath
        End Using
    End Sub

    ''' <summary>
    ''' インデックスファイルを読み込む。
    ''' </summary>
    ''' <param name="IndexPath">インデックスファイルのパス</param>
    Public Shared Sub ExtractFromIndex(IndexPath As String)
        ' JsonData is assigned only after parsing succeeds, so a missing file or malformed JSON
        ' throws and keeps the previous value.
        MdlCurrentData.JsonData = JObject.Parse(File.ReadAllText(IndexPath))
    End Sub

    ''' <summary>
    ''' フォルダを中身ごと削除する。
    ''' </summary>
    ''' <param name="DirPath">削除するフォルダ</param>
    Public Shared Sub DeleteDirectory(DirPath As String)
        ' The recursive flag removes all contents as well; a folder that does not exist makes the
        ' call throw.
        Directory.Delete(DirPath, True)
    End Sub

End Class
