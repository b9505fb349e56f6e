<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmProgressDlg
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProgressDlg))
        Me.BtnCancelOutput = New System.Windows.Forms.Button()
        Me.PgbFileExporting = New System.Windows.Forms.ProgressBar()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.bgwFileExporting = New System.ComponentModel.BackgroundWorker()
        Me.LblFileName = New System.Windows.Forms.Label()
        Me.ttDescription = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'BtnCancelOutput
        '
        Me.BtnCancelOutput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancelOutput.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancelOutput.Location = New System.Drawing.Point(277, 74)
        Me.BtnCancelOutput.Name = "BtnCancelOutput"
        Me.BtnCancelOutput.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancelOutput.TabIndex = 0
        Me.BtnCancelOutput.Text = "中止(Esc)"
        Me.ttDescription.SetToolTip(Me.BtnCancelOutput, "名称：中止" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　＜抽出を中止する。＞")
        Me.BtnCancelOutput.UseVisualStyleBackColor = True
        '
        'PgbFileExporting
        '
        Me.PgbFileExporting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PgbFileExporting.Location = New System.Drawing.Point(12, 24)
        Me.PgbFileExporting.Name = "PgbFileExporting"
        Me.PgbFileExporting.Size = New System.Drawing.Size(340, 30)
        Me.PgbFileExporting.TabIndex = 1
        Me.ttDescription.SetToolTip(Me.PgbFileExporting, "名称：抽出進捗メータ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　＜抽出の進捗度合いを、視覚的に表す。緑色の領域で満たされると、完了。＞")
        '
        'LblMessage
        '
        Me.LblMessage.AutoSize = True
        Me.LblMessage.Location = New System.Drawing.Point(12, 9)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(41, 12)
        Me.LblMessage.TabIndex = 2
        Me.LblMessage.Text = "進捗度"
        Me.ttDescription.SetToolTip(Me.LblMessage, "名称：抽出進捗ラベル" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　＜抽出の進捗度合いを、数値で表す。100%になると、完了。＞")
        '
        'bgwFileExporting
        '
        '
        'LblFileName
        '
        Me.LblFileName.AutoSize = True
        Me.LblFileName.Location = New System.Drawing.Point(12, 57)
        Me.LblFileName.Name = "LblFileName"
        Me.LblFileName.Size = New System.Drawing.Size(51, 12)
        Me.LblFileName.TabIndex = 3
        Me.LblFileName.Text = "ファイル名"
        Me.ttDescription.SetToolTip(Me.LblFileName, "名称：ファイルパスラベル" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　＜現在出力しているファイルパスを表示す" &
        "る。＞")
        '
        'FrmProgressDlg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancelOutput
        Me.ClientSize = New System.Drawing.Size(364, 109)
        Me.Controls.Add(Me.LblFileName)
        Me.Controls.Add(Me.LblMessage)
        Me.Controls.Add(Me.PgbFileExporting)
        Me.Controls.Add(Me.BtnCancelOutput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(380, 148)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(380, 148)
        Me.Name = "FrmProgressDlg"
        Me.Text = "抽出進捗画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnCancelOutput As Button
    Friend WithEvents PgbFileExporting As ProgressBar
    Friend WithEvents LblMessage As Label
    Friend WithEvents bgwFileExporting As System.ComponentModel.BackgroundWorker
    Friend WithEvents LblFileName As Label
    Friend WithEvents ttDescription As ToolTip
End Class
