Imports System.IO

' フォームと共有の状態を使うため、テストは1つずつ実行する
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' テスト用の補助処理。
''' </summary>
Public Module MdlTestHelper

    ''' <summary>
    ''' プログラムの既定のフォーム（My.Forms）。
    ''' </summary>
    Friend ReadOnly Property Forms As Global.McAssetsExtractor.My.MyProject.MyForms
        Get
            ' These are the program assembly's default form instances, which StartMain replaces
            ' for each test.
            Return Global.McAssetsExtractor.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' 一時フォルダに assets\indexes\1.19.json と assets\objects を作る。
    ''' オブジェクトファイルの中身は、そのアセットのパスにする。
    ''' </summary>
    ''' <param name="PathAndHash">アセットのパスとハッシュを交互に並べたもの</param>
    ''' <returns>一時フォルダ（assets と out の親）</returns>
    Public Function MakeAssets(ParamArray PathAndHash As String()) As String
        ' GetRandomFileName gives a new folder on every call, so tests never share asset files.
        Dim Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim Objects As New List(Of String)
        ' Step 2 walks pairs: item i is the asset path and item i + 1 its hash; an odd count
        ' throws on the last pair.
        For i = 0 To PathAndHash.Length - 1 Step 2
            Dim Hash As String = PathAndHash(i + 1)
            Objects.Add("""" & PathAndHash(i) & """: {""hash"": """ & Hash & """, ""size"": 1}")
            ' Objects are filed under the first two hash characters, e.g. "ab01" goes to
            ' objects\ab\ab01; a hash shorter than two characters throws.
            Directory.CreateDirectory(Path.Combine(Root, "assets", "objects", Hash.Substring(0, 2)))
            File.WriteAllText(Path.Combine(Root, "assets", "objects", Hash.Substring(0, 2), Hash), PathAndHash(i))
        Next
        Directory.CreateDirectory(Path.Combine(Root, "assets", "indexes"))
        ' With no pairs the index is {"objects": {}}, which is valid JSON with no assets.
        File.WriteAllText(Path.Combine(Root, "assets", "indexes", "1.19.json"), "{""objects"": {" & String.Join(", ", Objects) & "}}")
        Return Root
    End Function

    ''' <summary>
    ''' 前のテストのフォームを破棄し、アセットフォルダを指定してメインフォームを起動する。
    ''' </summary>
    Friend Function StartMain(Root As String) As FrmMain
        ' Assigning Nothing to the default instance disposes the previous form, so the next access
        ' creates a new FrmMain.
        Forms.FrmMain = Nothing
        ' The assets path is set before Show so the new form reads its version list from this
        ' folder.
        DirectoryLocations(0) = Path.Combine(Root, "assets")
        Forms.FrmMain.Show()
        Return Forms.FrmMain
    End Function

End Module
