' スタブ（代替品）: Mono で使えない Process.Start（フォルダの表示）の代わり。
' Mono 6.8 のシェル実行は xdg-open を見つけても実行しないため、
' Windows 以外でビルドした時だけ組み込む（McAssetsExtractor.vbproj）。
' ルート名前空間にあるので、インポートされた System.Diagnostics.Process より先に見つかる。

''' <summary>
''' Process.Start の代替品。
''' </summary>
Public Class Process

    ''' <summary>
    ''' フォルダを xdg-open（デスクトップのファイルマネージャ）に渡して表示する。
    ''' 起動に失敗した時の例外は、そのまま呼び出し元に伝わる。
    ''' </summary>
    ''' <param name="FileName">表示するフォルダ</param>
    Public Shared Function Start(FileName As String) As System.Diagnostics.Process
        Dim Info As New ProcessStartInfo("xdg-open", """" & FileName.Replace("\"c, "/"c) & """") With {.UseShellExecute = False}
        Return System.Diagnostics.Process.Start(Info)
    End Function

End Class
