' Shows a progress dialog that runs a caller-supplied DoWork handler on its BackgroundWorker and
' reflects that work's progress, cancellation and outcome. The constructor stores the argument,
' sets up the dialog and binds the handlers. The Shown event then starts the worker, so work
' begins only after the dialog is visible. Progress reports are clamped into the bar's 0 to 100
' range and shown with the UserState text and CurrentFileName. On completion the error or result
' is recorded, DialogResult is set to Abort, Cancel or OK, and the form closes, after which
' callers read Result or Error.
Imports System.ComponentModel

''' <summary>
''' ファイル抽出の進捗度合い等を表示するためのフォーム。
''' </summary>
Public Class FrmProgressDlg

#Region "コピーDoWorkイベントハンドラのフィールド"
    ' workerArgumentは、プロパティとして公開できない。
    ' 値はコンストラクタで設定されるため、この値を上書きする必要がある場合は、
    ' コンストラクタを拡張してオーバロード等を考慮する。
    Private workerArgument As Object = Nothing

    ' 戻り値とエラー値のためのプライベート変数
    Private _result As Object = Nothing
    ''' <summary>
    ''' After completion at most one of _result and _error is set: _error only on failure, _result
    ''' only on success, and both stay Nothing on cancellation.
    ''' </summary>
    Private _error As Exception = Nothing

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' ProgressDialogフォームのコンストラクタ。
    ''' </summary>
    ''' <param name="caption">フォームのタイトル文字列。</param>
    ''' <param name="doWork">バックグラウンド処理用の DoWork イベントハンドラ。</param>
    ''' <param name="argument">DoWork イベントハンドラに渡される引数。</param>
    Public Sub New(caption As String, doWork As DoWorkEventHandler, argument As Object)

        InitializeComponent()

        ' 入力パラメータを保管する
        Me.workerArgument = argument

        ' フォームを初期化する
        Me.Text = caption
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ControlBox = True
        ' Esc triggers BtnCancelOutput, which only requests cancellation because its DialogResult
        ' is reset to None below.
        Me.CancelButton = Me.BtnCancelOutput
        ' 中止ボタンやEscキーで、すぐにダイアログを閉じないようにする
        ' （閉じるのは、バックグラウンド処理が止まった後の BgwFileExporting_RunWorkerCompleted）
        Me.BtnCancelOutput.DialogResult = DialogResult.None

        ' プログレスバーの非同期処理をGUI部分で管理できるようにする
        Me.LblMessage.Text = ""                                                 ' ラベル「LblMessage」の値を初期化する
        Me.LblFileName.Text = ""                                                ' ラベル「LblFileName」値を初期化する
        PgbFileExporting.Minimum = 0                                            ' プログレスバー「PgbFileExporting」の最小値を0にする
        PgbFileExporting.Maximum = 100                                          ' プログレスバー「PgbFileExporting」の最大値を100にする
        PgbFileExporting.Value = 0                                              ' プログレスバー「PgbFileExporting」の初期値を0にする
        BtnCancelOutput.Text = "キャンセル"                                     ' ボタン「BtnCancelOutput」の表示値を「キャンセル」にする
        BtnCancelOutput.Enabled = True                                          ' ボタン「BtnCancelOutput」を有効にする

        ' DoWork イベントハンドラをバックグラウンドワーカーにバインドする
        bgwFileExporting.WorkerReportsProgress = True                           ' バックグラウンド処理の実行状況の報告を可能にする
        ' Without these flags, ReportProgress and CancelAsync throw InvalidOperationException, so
        ' the DoWork handler could neither report nor be stopped.
        bgwFileExporting.WorkerSupportsCancellation = True                      ' バックグラウンド処理の中止を可能にする

        ' ダイアログの表示後にバックグラウンド処理を開始する
        AddHandler Shown, AddressOf ProgressDialog_Shown

        ' 「中止」ボタンのクリックイベント
        AddHandler BtnCancelOutput.Click, AddressOf BtnCancelAsync_Click

        ' バックグラウンド処理でのイベント
        AddHandler bgwFileExporting.DoWork, doWork                             ' 主処理
        ' The worker is started from the UI thread in Shown, so these two events run on the UI
        ' thread and may touch the controls directly.
        AddHandler bgwFileExporting.ProgressChanged, AddressOf BgwFileExporting_ProgressChanged       ' バックグラウンド処理の実行の進行を報告する
        AddHandler bgwFileExporting.RunWorkerCompleted, AddressOf BgwFileExporting_RunWorkerCompleted ' バックグラウンド処理の完了

    End Sub

    ''' <summary>
    ''' ProgressDialog フォームのコンストラクタ。
    ''' </summary>
    ''' <param name="formTitle">フォームのタイトル文字列。</param>
    ''' <param name="doWorkHandler">バックグラウンド処理用の DoWork イベントハンドラ。</param>
    Public Sub New(formTitle As String,
                   doWorkHandler As DoWorkEventHandler)
        ' 上位のコンストラクタを呼び出し、引数は渡されないことを意味する Nothing を渡す。
        Me.New(formTitle, doWorkHandler, Nothing)
    End Sub

#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 戻り値を取得する。RunWorker_RunWorkerCompleted 処理内で設定できます。
    ''' </summary>
    Public ReadOnly Property Result() As Object
        Get
            ' Stays Nothing unless the work finished without error or cancellation.
            Return Me._result
        End Get
    End Property

    ''' <summary>
    ''' RunWorkerCompleted のエラー値を取得します。RunWorker_RunWorkerCompleted 
    ''' 処理内で設定できます。
    ''' </summary>
    Public ReadOnly Property [Error]() As Exception
        Get
            ' Holds the exception thrown by the DoWork handler, already shown to the user in a
            ' message box.
            Return Me._error
        End Get
    End Property

    ''' <summary>
    ''' フォームの生成時にシステムメニューの
    ''' クローズボタンを無効にする。
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' The CS_NOCLOSE window class style greys out the Close command, so the dialog cannot
            ' be closed while work is running; it closes only from the completion handler.
            Const CS_NOCLOSE As Integer = &H200

            Dim createParam As CreateParams = MyBase.CreateParams

            ' The flag is OR-ed in so the styles chosen by the base form are kept.
            createParam.ClassStyle = createParam.ClassStyle Or CS_NOCLOSE

            Return createParam
        End Get
    End Property

    ''' <summary>
    ''' 子のコールバックから参照できるように、BackgroundWorkerへの公開アクセスを追加する。
    ''' </summary>
    Public ReadOnly Property BackgroundWorker() As BackgroundWorker
        Get
            ' Lets the DoWork handler, or code it calls, reach ReportProgress and
            ' CancellationPending on this dialog's worker.
            Return Me.bgwFileExporting
        End Get
    End Property


#End Region

#Region "ファイル書き込みのバックグラウンド処理向けのDoWorkイベントハンドラ"

    ''' <summary>
    ''' バックグラウンドワーカーRunWorkerAsyncメソッドを呼んで、バックグラウンド処理を開始する。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ProgressDialog_Shown(sender As Object, e As EventArgs)
        '非同期処理を開始する
        bgwFileExporting.RunWorkerAsync(Me.workerArgument)
    End Sub

    ''' <summary>
    ''' バックグラウンドワーカーCancelAsyncメソッドを呼んで、バックグラウンド処理を停止する。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BtnCancelAsync_Click(sender As Object, e As EventArgs)
        ' 中止ボタン「BtnCancelOutput」をクリックした場合でも、すぐにはプログレスバー「PgbFileExporting」が止まらないため、
        ' 中止ボタン「BtnCancelOutput」を無効化する
        BtnCancelOutput.Enabled = False
        ' This only sets CancellationPending; the worker keeps running until the DoWork handler
        ' notices it and returns with e.Cancel set.
        bgwFileExporting.CancelAsync() ' 非同期処理を停止する
    End Sub

    ''' <summary>
    ''' プログレスを変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">式による状態オブジェクト:(ファイル名表示、プログレスバー、状態数値メータ)</param>
    Private Sub BgwFileExporting_ProgressChanged(sender As Object, e As ProgressChangedEventArgs)
        ' 進捗状況に応じてPgbFileExportingの値を変化させる
        If e.ProgressPercentage < PgbFileExporting.Minimum Then                 ' 進捗状況が資源の最小値より低い場合
            ' PgbFileExportingの値を最小値にする
            PgbFileExporting.Value = PgbFileExporting.Minimum
        ElseIf PgbFileExporting.Maximum < e.ProgressPercentage Then             ' 進捗状況が資源の最大値より高い場合
            ' PgbFileExportingの値を最大値にする
            PgbFileExporting.Value = PgbFileExporting.Maximum
        Else                                                                    ' 資源の最小値以上、かつ資源の最大値以下である場合
            ' Setting a ProgressBar value outside Minimum..Maximum throws, hence the clamping: 150
            ' becomes 100, -5 becomes 0, and 42 stays 42.
            PgbFileExporting.Value = e.ProgressPercentage                       ' PgbFileExportingの値を変化させる
        End If

        ' 状態オブジェクト:(ファイル名表示、プログレスバー、状態数値メータ)のテキストを取得する
        LblMessage.Text = DirectCast(e.UserState, String)

        ' 現在出力しているファイル名を表示する
        LblFileName.Text = CurrentFileName
    End Sub

    ''' <summary>
    ''' 非同期処理終了時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">非同期処理結果: (キャンセルできたかどうか、エラーがあったかどうか。エラーがなかったら処理結果取得)</param>
    ''' <remarks>バックグラウンド処理が完了、キャンセル、またはエラーが発生でcloseされる</remarks>
    Private Sub BgwFileExporting_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)

        ' Error is checked before Cancelled and Result, because reading e.Result after a failure
        ' or a cancellation throws instead of returning a value.
        If e.Error IsNot Nothing Then   ' エラーによる処理停止の場合
            ' エラー内容を表示
            MessageBox.Show(
                Me,
                "エラーが発生しました。" & vbCrLf & vbCrLf &
                e.Error.Message,
                "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Kept so the caller can inspect the failure after the dialog returns.
            _error = e.Error
            ' Abort lets the caller tell a failure apart from a user cancellation, which returns
            ' Cancel.
            Me.DialogResult = DialogResult.Abort

        ElseIf e.Cancelled Then ' 中止ボタンのクリックによる処理停止の場合
            ' Reached only if the DoWork handler set e.Cancel after seeing CancellationPending;
            ' calling CancelAsync alone does not cause this.
            Me.DialogResult = DialogResult.Cancel           ' キャンセル表示にする

        Else                    ' これ以外(処理が完全に完了した場合)
            ' This is the value the DoWork handler assigned to e.Result.
            _result = e.Result                              ' 対象オブジェクトに処理結果を代入し、DoWorkイベントハンドラで設定した処理の値を反映させる
                                                            ' ※FrmProgressDlg.Resultで値を取得すればOK
            Me.DialogResult = DialogResult.OK               ' ダイアログの表示値をOKにする
        End If

        ' Closing returns the DialogResult chosen above to the code that showed the dialog.
        Me.Close()  ' バックグラウンド処理は完了しているため、すぐにフォームを閉じる
    End Sub

#End Region

#Region "FrmProgressDlgフォーム上の各ツリーに対する処理"
    ''' <summary>
    ''' 読み込み進捗表示画面のロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FrmProgressDlg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Marks the extraction as running in shared state and reports it in the main form's status
        ' bar as soon as the dialog loads.
        IsExtracting = True                                             ' 抽出機能が実行中であることを表す
        FrmMain.TsslCurrentStatus.Text = "進行：抽出中…"               ' 抽出機能を実行中の状態を更新する
    End Sub

#End Region

End Class
