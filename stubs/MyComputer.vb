' スタブ（代替品）: Mono で使えない My.Computer.FileSystem.CopyFile（UIOption 付き）の代わり。
' Mono の UIOption 付き CopyFile は、コピー元をフォルダとして扱い失敗するため、
' Windows 以外でビルドした時だけ組み込む（McAssetsExtractor.vbproj）。
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Namespace My

    Partial Friend Class MyComputer

        ''' <summary>
        ''' 基底の FileSystem の代わりに、CopyFile だけを持つ代替品を返す。
        ''' </summary>
        Public Shadows ReadOnly Property FileSystem As ClsFileSystemStub
            Get
                Return New ClsFileSystemStub()
            End Get
        End Property

    End Class

    ''' <summary>
    ''' My.Computer.FileSystem の代替品。
    ''' </summary>
    Friend Class ClsFileSystemStub

        ''' <summary>
        ''' ファイルをコピーする。エラー時だけダイアログを出すシェルのコピーと同じく、
        ''' コピー先のフォルダを作り、既にあるファイルは上書きする。
        ''' </summary>
        Public Sub CopyFile(SourceFileName As String, DestinationFileName As String, ShowUI As UIOption, OnUserCancel As UICancelOption)
            Directory.CreateDirectory(Path.GetDirectoryName(DestinationFileName))
            File.Copy(SourceFileName, DestinationFileName, True)
        End Sub

    End Class

End Namespace
