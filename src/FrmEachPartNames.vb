' Lets the user pick either the main form or the configuration form, lists that form's leaf
' controls in tab order by their Tag text, and shows a bitmap snapshot of the selected control in
' a picture box. Choosing a form rebuilds LbxControls and SortedControls together, so each list
' position points to the matching control. Activation, deactivation and closing update the shared
' IsViewingOtherForm flag and the main form's status text.
Imports System.ComponentModel

Public Class FrmEachPartNames
    ''' <summary>
    ''' Kept aligned index-for-index with LbxControls.Items, because the list's selection handler
    ''' looks up the control to draw by the list index.
    ''' </summary>
    Public SortedControls As New List(Of Control)()

    Private Sub FrmEachPartNames_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' フォーム位置を中央に調整
        Owner = FrmMain
        With Owner
            ' Integer division centres this form over its owner, e.g. owner X=100 and Width=800
            ' with this Width=400 gives X = 100 + 200 = 300.
            Location = New Point(.Location.X + (.Width - Width) \ 2, .Location.Y + (.Height - Height) \ 2)
        End With
        ' 先頭項目を選択する
        CmbFormNames.SelectedIndex = 0
    End Sub

    Private Sub CmbFormNames_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbFormNames.SelectedIndexChanged
        ' まず一覧を初期化する
        LbxControls.Items.Clear()
        ' 描画に用いるコントロール一覧を初期化する
        SortedControls.Clear()

        ' Any other index leaves both the list and SortedControls empty.
        Select Case CmbFormNames.SelectedIndex()
            Case 0
                StoreControlName(FrmMain.Controls)
            Case 1
                StoreControlName(FrmConfig.Controls)
        End Select

        ' コントロール名が見つかったら
        If LbxControls.Items.Count.Equals(0) = False Then
            ' 先頭コントロール名を選択
            LbxControls.SelectedIndex = 0
        End If
    End Sub

    Public Sub StoreControlName(ControlNames As Control.ControlCollection)
        ' フォーム内のコントロールTabIndex昇順にソートしてから探す

        Dim TmpControls As New List(Of Control)()

        ' Builds the list in TabIndex order. For example, controls with TabIndex 2, 0 and 1 come
        ' out as 0, 1, 2. The inner loop stops at the first match, so only one control is taken
        ' for each TabIndex from 0 to Count-1.
        For i = 0 To ControlNames.Count - 1
            For Each CurrentControl As Control In ControlNames
                If CurrentControl.TabIndex.Equals(i) Then
                    TmpControls.Add(CurrentControl)
                    Exit For
                End If
            Next
        Next

        For Each CurrentControl In TmpControls
            Try
                ' Containers are not listed themselves; the method recurses into their children
                ' depth-first. A TabControl is listed as a whole even though it has children.
                If CurrentControl.HasChildren AndAlso Not TypeOf CurrentControl Is TabControl Then
                    ' 親コンテナにもコントロール名を表示させない
                    StoreControlName(CurrentControl.Controls)
                Else
                    ' Tag is the text shown in the list. Adding to both collections in the same
                    ' step keeps their indexes paired.
                    LbxControls.Items.Add(CurrentControl.Tag)
                    SortedControls.Add(CurrentControl)
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub LbxControls_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LbxControls.SelectedIndexChanged
        ' 一覧の初期化等で選択が外れた時(-1)は、何もしない
        If LbxControls.SelectedIndex < 0 Then Exit Sub

        ' 選択されたコントロールを描画する
        Dim CurrentControl As Control
        ' This relies on the pairing built in StoreControlName; a -1 selection has already
        ' returned above.
        CurrentControl = SortedControls(LbxControls.SelectedIndex)

        ' 描画したいコントロールと同じ大きさでビットマップを作る
        Dim Bmp As New Bitmap(CurrentControl.Width, CurrentControl.Height)
        ' ビットマップに描画する
        CurrentControl.DrawToBitmap(Bmp, New Rectangle(0, 0, CurrentControl.Width, CurrentControl.Height))

        ' PictureBoxに作成したビットマップを表示する（前のビットマップは破棄する）
        If PbxUserInterface.Image IsNot Nothing Then PbxUserInterface.Image.Dispose()
        ' The previous image was disposed just above, so only the newest snapshot stays alive.
        PbxUserInterface.Image = Bmp
        PbxUserInterface.SizeMode = PictureBoxSizeMode.CenterImage
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    Private Sub FrmEachPartNames_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Detached so that a Deactivate raised while closing does not blank the status text set on
        ' the next line.
        RemoveHandler Me.Deactivate, AddressOf FrmEachPartNames_Deactivate
        FrmMain.TsslCurrentStatus.Text = "進行：各部品名、閲覧終了"
        IsViewingOtherForm = False
    End Sub

    Private Sub FrmEachPartNames_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' フォームアクティブ時は【閲覧中】にする
        IsViewingOtherForm = True
        ' Runs on every activation, so coming back to this form marks it as being viewed again.
        FrmMain.TsslCurrentStatus.Text = "進行：各部品名、閲覧中…"
    End Sub

    Private Sub FrmEachPartNames_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        ' フォーム非アクティブ時は【閲覧中】でないものにする
        IsViewingOtherForm = False
        FrmMain.TsslCurrentStatus.Text = ""
    End Sub
End Class
