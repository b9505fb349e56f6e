''' <summary>
''' Builds a TreeView of asset files from the "objects" entries in MdlCurrentData.JsonData and keeps
''' check marks and a selection list consistent. ConstructTreeNode clears the tree and the shared
''' lists, then passes each entry's path and hash to AddNodes, which creates one node per path
''' segment and uses the hash as the leaf's Name. RegulateChildNode pushes a node's check state down
''' and records checked leaves in MdlArrayVariable.AssetFilePaths and AssetFileNames, which hold
''' matching entries at the same index. RegulateParentNode pulls the state up through the ancestors.
''' ClsSettings saves two directory locations and splits a path into drive and remainder.
''' </summary>
Public Class ClsNodeManager

    ''' <summary>
    ''' 子ノードのチェックを親ノードに合わせる。
    ''' </summary>
    ''' <param name="Hierarchy">操作したいノード</param>
    Public Shared Sub RegulateChildNode(Hierarchy As TreeNode)
        With Hierarchy
            If .Nodes.Count = 0 Then
                ' Only leaves touch the lists; a leaf's FullPath is its key, and the same index
                ' addresses its hash in AssetFileNames.
                Dim LstIdx As Integer = MdlArrayVariable.AssetFilePaths.IndexOf(.FullPath)
                ' A checked, unlisted leaf is appended to both lists; any call that finds the path
                ' already listed removes both entries at that index.
                If .Checked AndAlso LstIdx < 0 Then
                    MdlArrayVariable.AssetFilePaths.Add(.FullPath)
                    MdlArrayVariable.AssetFileNames.Add(.Name)
                ElseIf LstIdx >= 0 Then
                    MdlArrayVariable.AssetFilePaths.RemoveAt(LstIdx)
                    MdlArrayVariable.AssetFileNames.RemoveAt(LstIdx)
                End If
            Else
                For Each Chld As TreeNode In .Nodes
                    ' Children already matching are skipped along with their whole subtrees.
                    If Chld.Checked = Hierarchy.Checked Then Continue For
                    Chld.Checked = Hierarchy.Checked
                    RegulateChildNode(Chld)
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' 親ノードのチェックを子ノードに合わせる。
    ''' </summary>
    ''' <param name="Hierarchy">操作したいノード</param>
    Public Shared Sub RegulateParentNode(Hierarchy As TreeNode)
        ' Recursion ends above the root, whose Parent is Nothing.
        If Hierarchy Is Nothing Then Exit Sub
        With Hierarchy
            ' A parent becomes checked only when the loop reaches the last child with none
            ' unchecked; e.g. children checked, checked, unchecked leave it unchecked, while all
            ' three checked check it. A node without children is left as is, yet its ancestors are
            ' still rechecked.
            For Each Chld As TreeNode In .Nodes
                If Chld.Checked = False Then
                    '子にチェックなしが1つでも存在した時点で親にもチェックなしを設定
                    If .Checked Then .Checked = False
                    Exit For
                End If
                If Chld.Index = .Nodes.Count - 1 Then
                    If .Checked <> Chld.Checked Then .Checked = Chld.Checked
                End If
            Next
        End With
        RegulateParentNode(Hierarchy.Parent)
    End Sub

    ''' <summary>
    ''' TreeNodeのこ要素を作成する。
    ''' </summary>
    ''' <param name="tv">処理をするTreeView要素</param>
    Public Shared Sub ConstructTreeNode(tv As TreeView)
        ' Clearing first keeps no selection from an earlier tree.
        MdlArrayVariable.AssetFilePaths.Clear()
        MdlArrayVariable.AssetFileNames.Clear()
        tv.Nodes.Clear()
        If MdlCurrentData.JsonData("objects") IsNot Nothing Then
            '全体
            For Each obj As Object In MdlCurrentData.JsonData("objects") 'Objects部分全てを繰り返し
                '階層
                For Each hash As Object In obj
                    ' Slashes become backslashes because AddNodes splits on "\"; the hash value
                    ' becomes the leaf's Name.
                    AddNodes(tv.Nodes, CStr(obj.Name.Replace("/", "\")), CStr(hash("hash").value))
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' ツリーノードに引数に一致するFullPath構成のノードが存在しない時、ノードを追加する。
    ''' </summary>
    ''' <param name="Hierarchy">対象のTreeView内ノード一覧</param>
    ''' <param name="FilePath">追加対象のファイルパス</param>
    ''' <param name="FileName">追加対象のファイル名</param>
    Public Shared Sub AddNodes(Hierarchy As TreeNodeCollection, FilePath As String, FileName As String)
        If FilePath.IndexOf("\") >= 0 Then
            ' E.g. "minecraft\sounds\a.ogg" gives Head "minecraft", and the recursion gets
            ' "sounds\a.ogg".
            Dim Head As String = FilePath.Substring(0, FilePath.IndexOf("\"))

            With Hierarchy
                ' An empty level gets Head at once so the loop below finds a match.
                If .Count = 0 Then .Add(Head)
            End With

            For Each Sibling As TreeNode In Hierarchy
                If Sibling.Text = Head Then
                    AddNodes(Sibling.Nodes, FilePath.Remove(0, Head.Length + 1), FileName)
                    Exit Sub
                Else
                    ' After the last sibling fails to match, the head is appended, and that new
                    ' node is the last sibling's NextNode. The loop is left then, so the new
                    ' node is not visited and given the leaf a second time.
                    If Sibling.Index = Hierarchy.Count - 1 Then
                        Hierarchy.Add(Head)
                        AddNodes(Sibling.NextNode.Nodes, FilePath.Remove(0, Head.Length + 1), FileName)
                        Exit Sub
                    End If
                End If
            Next
        Else
            ' Leaves are added without checking for an existing node with the same text.
            Dim node As New TreeNode With {
                    .Text = FilePath,
                    .Name = FileName
                }
            Hierarchy.Add(node)
        End If
    End Sub

End Class
Public Class ClsSettings

    ''' <summary>
    ''' ディレクトリパスを保存する。
    ''' </summary>
    Public Shared Sub SavePath()
        With My.Settings
            ' Index 0 holds the assets folder and index 1 the export folder.
            .AssetsLocation = MdlArrayVariable.DirectoryLocations(0)
            .ExportLocation = MdlArrayVariable.DirectoryLocations(1)
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' <paramref name="Path"/>を<paramref name="Drive"/>と<paramref name="DirPath"/>に区分けする。
    ''' </summary>
    ''' <param name="Drive">区分けしたドライブ</param>
    ''' <param name="DirPath">区分けしたパス</param>
    ''' <param name="Path">区分けされるパス</param>
    Public Shared Sub DividePath(ByRef Drive As String, ByRef DirPath As String, Path As String)
        ' The drive is taken as the first three characters, e.g. "C:\Games\x" gives "C:\" and
        ' "Games\x"; a path shorter than three characters throws ArgumentOutOfRangeException.
        Drive = Path.Substring(0, 3)
        DirPath = Path.Substring(3)
    End Sub

End Class
