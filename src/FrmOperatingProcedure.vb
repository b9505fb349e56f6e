Public Class FrmOperatingProcedure

    ''' <summary>
    ''' フォームのロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FrmOperatingProcedure_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' オーナーを設定する
        Me.Owner = FrmMain

        ' 親フォームの中央に表示する
        With Me.Owner
            ' Centers on the owner using integer division. For example, an owner at X=100 and 800
            ' wide with this form 585 wide gives 100 + (800 - 585) \ 2 = 207. An owner smaller
            ' than this form gives a negative offset.
            Me.Location = New Point(.Location.X + (.Width - Width) \ 2,
                                    .Location.Y + (.Height - Height) \ 2)
        End With
    End Sub

    ''' <summary>
    ''' フォームのアクティブイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FrmOperatingProcedure_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated, Me.Move
        ' Also handles Move, so dragging the window sets the flag and status text again after
        ' another form has cleared them.
        IsViewingOtherForm = True                                               ' 他フォーム閲覧中の判定を有効にする
        FrmMain.TsslCurrentStatus.Text = "進行：操作手順、閲覧中"               ' 他フォーム閲覧中の状態であることを表す
    End Sub

    ''' <summary>
    ''' フォームの非アクティブイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FrmOperatingProcedure_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
        IsViewingOtherForm = False                                              ' 他フォーム閲覧中の判定をオフにする
        FrmMain.TsslCurrentStatus.Text = ""                                     ' ステータスバーに表示しているメッセージをクリアする
    End Sub

    ''' <summary>
    ''' 「閉じる」ボタンのクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' フォームを閉じる
        Me.Close()
    End Sub

    ''' <summary>
    ''' フォームのクロージングイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FrmOperatingProcedure_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Detached first because closing deactivates the form, and the Deactivate handler would
        ' otherwise blank the status text set on the next line.
        RemoveHandler Deactivate, AddressOf FrmOperatingProcedure_Deactivate
        FrmMain.TsslCurrentStatus.Text = "進行：操作手順、閲覧終了"   ' その他フォームを閲覧中の状態であることを更新する
        IsViewingOtherForm = False                                  ' その他フォームを閲覧中の状態であることを表す
    End Sub

End Class
