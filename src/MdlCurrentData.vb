Imports Newtonsoft.Json.Linq

''' <summary>
''' 現在の状態を保持するモジュール。
''' </summary>
Public Module MdlCurrentData

    ''' <summary>
    ''' 読み込んだインデックスファイルの内容。
    ''' </summary>
    Public JsonData As JObject

    ''' <summary>
    ''' 出力先フォルダ内に作るフォルダ名（インデックスファイル名と同じ）。
    ''' </summary>
    Public OutputFolderName As String = ""

    ''' <summary>
    ''' 現在出力しているファイル名。
    ''' </summary>
    Public CurrentFileName As String = ""

    ' 状態を表すフラグ
    Public IsDirBrowsing As Boolean = False         ' ディレクトリ参照中
    Public IsExtractable As Boolean = False         ' 抽出可能
    Public IsExtracting As Boolean = False          ' 抽出中
    Public IsViewingOtherForm As Boolean = False    ' 他フォーム閲覧中

    ' ステータスバーに追加する区切り線とラベル
    Public SeparationLine As New ToolStripSeparator()
    Public tsslExtractable As New ToolStripStatusLabel()

End Module
