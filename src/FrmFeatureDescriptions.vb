' Shows the feature names of one of three groups (extraction, configuration, other) chosen in a
' combo box, and displays the description of the selected feature. StoreFeatureName fills the list
' and keeps the matching description array, and the list index is then used directly as the array
' index. For this to work, each names array and its descriptions array must be in the same order.
' Activation, moving, deactivation and closing update IsViewingOtherForm and the main form's
' status text.
Imports System.ComponentModel

Public Class FrmFeatureDescriptions
    ' 抽出系、設定系、その他の機能名と説明文を読み込ませるための変数
    Dim CurrentDescriptions As String()

    ' 「機能説明」初期化
    Private Sub FrmFeatureDescription_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' フォーム位置を中央に調整
        Owner = FrmMain
        With Owner
            Location = New Point(.Location.X + (.Width - Width) \ 2, .Location.Y + (.Height - Height) \ 2)
        End With
        ' 先頭項目を選択する
        CmbSystemNames.SelectedIndex = 0
    End Sub

    ' システム名を判定
    Private Sub CmbSystemNames_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbSystemNames.SelectedIndexChanged
        ' 選択されたシステムの機能名と説明を保存
        Select Case CmbSystemNames.SelectedIndex
            ' Each case passes a names array and its matching descriptions array as a pair.
            Case 0
                StoreFeatureName(ExtractionFeaturesNames, ExtractionFeatureDescriptions)
            Case 1
                StoreFeatureName(ConfigFeaturesNames, ConfigFeatureDescriptions)
            Case 2
                StoreFeatureName(OtherFeaturesNames, OtherFeatureDescriptions)
        End Select
        ' 先頭項目を選択する
        LbxFeatures.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The caller sets SelectedIndex = 0 only after this returns, so CurrentDescriptions already
    ''' holds the new group when the selection handler reads it.
    ''' </summary>
    Public Sub StoreFeatureName(ByVal FeatureNames As String(), Descriptions As String())
        ' まず一覧を初期化する
        LbxFeatures.Items.Clear()
        Dim CurrentFeatureName As String
        For Each CurrentFeatureName In FeatureNames
            LbxFeatures.Items.Add(CurrentFeatureName)
        Next

        ' Kept so the selection handler can look up a description by the list index.
        CurrentDescriptions = Descriptions
    End Sub

    ' 機能説明表示
    Private Sub LbxFeatures_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LbxFeatures.SelectedIndexChanged
        ' 一覧の初期化等で選択が外れた時(-1)は、何もしない
        If LbxFeatures.SelectedIndex < 0 Then Exit Sub
        ' Throws if the descriptions array is shorter than the names list.
        TxtDescription.Text = CurrentDescriptions(LbxFeatures.SelectedIndex)
    End Sub

    ' 「閉じる」ボタンをクリックする
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    ' フォームアクティブ時は閲覧中したことにする
    Private Sub FrmFeatureDescriptions_Activated(sender As Object, e As EventArgs) Handles Me.Activated, Me.Move
        ' This handler also runs on Move, so dragging the form marks it as being viewed again.
        IsViewingOtherForm = True
        FrmMain.TsslCurrentStatus.Text = "進行：機能説明、閲覧中…"
    End Sub

    Private Sub FrmFeatureDescriptions_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        IsViewingOtherForm = False
        FrmMain.TsslCurrentStatus.Text = ""
    End Sub

    ' 「機能説明」閉じる時
    Private Sub FrmFeatureDescriptions_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' フォームアクティブ時を除外する
        RemoveHandler Me.Deactivate, AddressOf FrmFeatureDescriptions_Deactivate
        ' The Deactivate handler was detached just above, so this text is not cleared during
        ' closing.
        FrmMain.TsslCurrentStatus.Text = "進行：機能説明、閲覧終了"
        ' 他のフォームを閲覧し終わった
        IsViewingOtherForm = False
    End Sub
End Class
