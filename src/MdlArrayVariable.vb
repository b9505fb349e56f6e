''' <summary>
''' アプリケーション全体で使う配列変数をまとめたモジュール。
''' </summary>
Public Module MdlArrayVariable

    ''' <summary>
    ''' チェックされたアセットファイルのパス（ノードのFullPath）。AssetFileNamesと同じ順番で並ぶ。
    ''' </summary>
    Public AssetFilePaths As New List(Of String)

    ''' <summary>
    ''' チェックされたアセットファイルのオブジェクト名（ハッシュ）。AssetFilePathsと同じ順番で並ぶ。
    ''' </summary>
    Public AssetFileNames As New List(Of String)

    ''' <summary>
    ''' ディレクトリパス（0:アセット、1:出力先）。起動時に保存されたパスを読み込む。
    ''' </summary>
    Public DirectoryLocations As String() = {My.Settings.AssetsLocation, My.Settings.ExportLocation}

    ''' <summary>
    ''' フォルダ参照ダイアログの説明文の先頭部分（0:アセット、1:出力先）。
    ''' </summary>
    Public DescriptionParts As String() = {"アセット", "出力先"}

End Module
