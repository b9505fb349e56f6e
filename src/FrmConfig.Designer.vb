<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmConfig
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfig))
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.ChbSaveDirPath = New System.Windows.Forms.CheckBox()
        Me.ttDescription = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnSaveConfig = New System.Windows.Forms.Button()
        Me.ChbDeleteAfterCancel = New System.Windows.Forms.CheckBox()
        Me.ChbViewAfterComplete = New System.Windows.Forms.CheckBox()
        Me.ChbCleaningBeforeExtract = New System.Windows.Forms.CheckBox()
        Me.GbForExtract = New System.Windows.Forms.GroupBox()
        Me.GbForEnd = New System.Windows.Forms.GroupBox()
        Me.GbForExtract.SuspendLayout()
        Me.GbForEnd.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Location = New System.Drawing.Point(186, 148)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(77, 23)
        Me.BtnClose.TabIndex = 2
        Me.BtnClose.Tag = "キャンセル" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "-ボタン"
        Me.BtnClose.Text = "キャンセル"
        Me.ttDescription.SetToolTip(Me.BtnClose, "名称：閉じるボタン" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　＜このウィンドウを閉じる＞")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'ChbSaveDirPath
        '
        Me.ChbSaveDirPath.AutoSize = True
        Me.ChbSaveDirPath.Location = New System.Drawing.Point(6, 18)
        Me.ChbSaveDirPath.Name = "ChbSaveDirPath"
        Me.ChbSaveDirPath.Size = New System.Drawing.Size(125, 16)
        Me.ChbSaveDirPath.TabIndex = 0
        Me.ChbSaveDirPath.Tag = "終了時、パスを保存" & Global.Microsoft.VisualBasic.ChrW(9) & "-チェック"
        Me.ChbSaveDirPath.Text = "ディレクトリパスを保存"
        Me.ChbSaveDirPath.UseVisualStyleBackColor = True
        '
        'BtnSaveConfig
        '
        Me.BtnSaveConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSaveConfig.Location = New System.Drawing.Point(103, 148)
        Me.BtnSaveConfig.Name = "BtnSaveConfig"
        Me.BtnSaveConfig.Size = New System.Drawing.Size(77, 23)
        Me.BtnSaveConfig.TabIndex = 1
        Me.BtnSaveConfig.Tag = "保存" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "-ボタン"
        Me.BtnSaveConfig.Text = "保存"
        Me.ttDescription.SetToolTip(Me.BtnSaveConfig, "名称：保存ボタン" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　＜設定を保存する。＞")
        Me.BtnSaveConfig.UseVisualStyleBackColor = True
        '
        'ChbDeleteAfterCancel
        '
        Me.ChbDeleteAfterCancel.AutoSize = True
        Me.ChbDeleteAfterCancel.Location = New System.Drawing.Point(6, 40)
        Me.ChbDeleteAfterCancel.Name = "ChbDeleteAfterCancel"
        Me.ChbDeleteAfterCancel.Size = New System.Drawing.Size(178, 16)
        Me.ChbDeleteAfterCancel.TabIndex = 1
        Me.ChbDeleteAfterCancel.Tag = "中止後、フォルダ削除" & Global.Microsoft.VisualBasic.ChrW(9) & "-チェック"
        Me.ChbDeleteAfterCancel.Text = "中止後、出力したフォルダを削除"
        Me.ChbDeleteAfterCancel.UseVisualStyleBackColor = True
        '
        'ChbViewAfterComplete
        '
        Me.ChbViewAfterComplete.AutoSize = True
        Me.ChbViewAfterComplete.Location = New System.Drawing.Point(6, 62)
        Me.ChbViewAfterComplete.Name = "ChbViewAfterComplete"
        Me.ChbViewAfterComplete.Size = New System.Drawing.Size(199, 16)
        Me.ChbViewAfterComplete.TabIndex = 2
        Me.ChbViewAfterComplete.Tag = "完了後、フォルダ表示" & Global.Microsoft.VisualBasic.ChrW(9) & "-チェック"
        Me.ChbViewAfterComplete.Text = "完了後、出力先をエクスプローラ表示"
        Me.ChbViewAfterComplete.UseVisualStyleBackColor = True
        '
        'ChbCleaningBeforeExtract
        '
        Me.ChbCleaningBeforeExtract.AutoSize = True
        Me.ChbCleaningBeforeExtract.Location = New System.Drawing.Point(6, 18)
        Me.ChbCleaningBeforeExtract.Name = "ChbCleaningBeforeExtract"
        Me.ChbCleaningBeforeExtract.Size = New System.Drawing.Size(191, 16)
        Me.ChbCleaningBeforeExtract.TabIndex = 0
        Me.ChbCleaningBeforeExtract.Tag = "実行前、フォルダ掃除" & Global.Microsoft.VisualBasic.ChrW(9) & "-チェック"
        Me.ChbCleaningBeforeExtract.Text = "実行前、出力するフォルダ内を掃除"
        Me.ChbCleaningBeforeExtract.UseVisualStyleBackColor = True
        '
        'GbForExtract
        '
        Me.GbForExtract.Controls.Add(Me.ChbCleaningBeforeExtract)
        Me.GbForExtract.Controls.Add(Me.ChbViewAfterComplete)
        Me.GbForExtract.Controls.Add(Me.ChbDeleteAfterCancel)
        Me.GbForExtract.Location = New System.Drawing.Point(12, 58)
        Me.GbForExtract.Name = "GbForExtract"
        Me.GbForExtract.Size = New System.Drawing.Size(251, 84)
        Me.GbForExtract.TabIndex = 1
        Me.GbForExtract.TabStop = False
        Me.GbForExtract.Text = "抽出"
        '
        'GbForEnd
        '
        Me.GbForEnd.Controls.Add(Me.ChbSaveDirPath)
        Me.GbForEnd.Location = New System.Drawing.Point(12, 12)
        Me.GbForEnd.Name = "GbForEnd"
        Me.GbForEnd.Size = New System.Drawing.Size(251, 40)
        Me.GbForEnd.TabIndex = 0
        Me.GbForEnd.TabStop = False
        Me.GbForEnd.Text = "終了時"
        '
        'FrmConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(275, 183)
        Me.Controls.Add(Me.GbForEnd)
        Me.Controls.Add(Me.GbForExtract)
        Me.Controls.Add(Me.BtnSaveConfig)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(291, 222)
        Me.MinimumSize = New System.Drawing.Size(291, 222)
        Me.Name = "FrmConfig"
        Me.Text = "設定"
        Me.GbForExtract.ResumeLayout(False)
        Me.GbForExtract.PerformLayout()
        Me.GbForEnd.ResumeLayout(False)
        Me.GbForEnd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnClose As Button
    Friend WithEvents ChbSaveDirPath As CheckBox
    Friend WithEvents ttDescription As ToolTip
    Friend WithEvents ChbDeleteAfterCancel As CheckBox
    Friend WithEvents BtnSaveConfig As Button
    Friend WithEvents ChbViewAfterComplete As CheckBox
    Friend WithEvents ChbCleaningBeforeExtract As CheckBox
    Friend WithEvents GbForExtract As GroupBox
    Friend WithEvents GbForEnd As GroupBox
End Class
