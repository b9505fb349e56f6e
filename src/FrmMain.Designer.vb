<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.BtnExtraction = New System.Windows.Forms.Button()
        Me.GbDirPath = New System.Windows.Forms.GroupBox()
        Me.BtnViewInExplorer = New System.Windows.Forms.Button()
        Me.CmbDirectory = New System.Windows.Forms.ComboBox()
        Me.TxtDirectoryPath = New System.Windows.Forms.TextBox()
        Me.BtnReferenceDir = New System.Windows.Forms.Button()
        Me.CmbIndexFiles = New System.Windows.Forms.ComboBox()
        Me.MsMain = New System.Windows.Forms.MenuStrip()
        Me.TsmiFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiSavePath = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiExtract = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiOther = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiProcedure = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiDescription = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiNames = New System.Windows.Forms.ToolStripMenuItem()
        Me.SsInfo = New System.Windows.Forms.StatusStrip()
        Me.TsslCurrentStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TvExtractFileSelector = New System.Windows.Forms.TreeView()
        Me.GbIndexFile = New System.Windows.Forms.GroupBox()
        Me.TNodeManagement = New System.Windows.Forms.Timer(Me.components)
        Me.GbExtractFileSelector = New System.Windows.Forms.GroupBox()
        Me.GbDirPath.SuspendLayout()
        Me.MsMain.SuspendLayout()
        Me.SsInfo.SuspendLayout()
        Me.GbIndexFile.SuspendLayout()
        Me.GbExtractFileSelector.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnExtraction
        '
        Me.BtnExtraction.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExtraction.Location = New System.Drawing.Point(316, 129)
        Me.BtnExtraction.Name = "BtnExtraction"
        Me.BtnExtraction.Size = New System.Drawing.Size(90, 20)
        Me.BtnExtraction.TabIndex = 4
        Me.BtnExtraction.Tag = "抽出" & Global.Microsoft.VisualBasic.ChrW(9) & "-ボタン"
        Me.BtnExtraction.Text = "抽出(&E)"
        Me.BtnExtraction.UseVisualStyleBackColor = True
        '
        'GbDirPath
        '
        Me.GbDirPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbDirPath.Controls.Add(Me.BtnViewInExplorer)
        Me.GbDirPath.Controls.Add(Me.CmbDirectory)
        Me.GbDirPath.Controls.Add(Me.TxtDirectoryPath)
        Me.GbDirPath.Controls.Add(Me.BtnReferenceDir)
        Me.GbDirPath.Location = New System.Drawing.Point(0, 30)
        Me.GbDirPath.Name = "GbDirPath"
        Me.GbDirPath.Size = New System.Drawing.Size(406, 69)
        Me.GbDirPath.TabIndex = 1
        Me.GbDirPath.TabStop = False
        Me.GbDirPath.Text = "ディレクトリパス"
        '
        'BtnViewInExplorer
        '
        Me.BtnViewInExplorer.Location = New System.Drawing.Point(199, 18)
        Me.BtnViewInExplorer.Name = "BtnViewInExplorer"
        Me.BtnViewInExplorer.Size = New System.Drawing.Size(90, 20)
        Me.BtnViewInExplorer.TabIndex = 2
        Me.BtnViewInExplorer.Tag = "表示" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "-ボタン"
        Me.BtnViewInExplorer.Text = "表示"
        Me.BtnViewInExplorer.UseVisualStyleBackColor = True
        '
        'CmbDirectory
        '
        Me.CmbDirectory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDirectory.FormattingEnabled = True
        Me.CmbDirectory.Items.AddRange(New Object() {"アセット", "出力先"})
        Me.CmbDirectory.Location = New System.Drawing.Point(6, 18)
        Me.CmbDirectory.Name = "CmbDirectory"
        Me.CmbDirectory.Size = New System.Drawing.Size(91, 20)
        Me.CmbDirectory.TabIndex = 0
        Me.CmbDirectory.Tag = "ディレクトリ選択" & Global.Microsoft.VisualBasic.ChrW(9) & "-コンボ"
        '
        'TxtDirectoryPath
        '
        Me.TxtDirectoryPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDirectoryPath.Location = New System.Drawing.Point(6, 44)
        Me.TxtDirectoryPath.Name = "TxtDirectoryPath"
        Me.TxtDirectoryPath.Size = New System.Drawing.Size(394, 19)
        Me.TxtDirectoryPath.TabIndex = 4
        Me.TxtDirectoryPath.Tag = "ディレクトリパス" & Global.Microsoft.VisualBasic.ChrW(9) & "-テキスト"
        '
        'BtnReferenceDir
        '
        Me.BtnReferenceDir.Location = New System.Drawing.Point(103, 18)
        Me.BtnReferenceDir.Name = "BtnReferenceDir"
        Me.BtnReferenceDir.Size = New System.Drawing.Size(90, 20)
        Me.BtnReferenceDir.TabIndex = 1
        Me.BtnReferenceDir.Tag = "参照" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "-ボタン"
        Me.BtnReferenceDir.Text = "参照"
        Me.BtnReferenceDir.UseVisualStyleBackColor = True
        '
        'CmbIndexFiles
        '
        Me.CmbIndexFiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIndexFiles.FormattingEnabled = True
        Me.CmbIndexFiles.ItemHeight = 12
        Me.CmbIndexFiles.Location = New System.Drawing.Point(6, 18)
        Me.CmbIndexFiles.Name = "CmbIndexFiles"
        Me.CmbIndexFiles.Size = New System.Drawing.Size(91, 20)
        Me.CmbIndexFiles.TabIndex = 0
        Me.CmbIndexFiles.Tag = "バージョン" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "-コンボ"
        '
        'MsMain
        '
        Me.MsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiFile, Me.TsmiConfig, Me.TsmiOther})
        Me.MsMain.Location = New System.Drawing.Point(0, 0)
        Me.MsMain.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.MsMain.Name = "MsMain"
        Me.MsMain.Size = New System.Drawing.Size(580, 24)
        Me.MsMain.TabIndex = 0
        Me.MsMain.Tag = "メニュー" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "-バー"
        Me.MsMain.Text = "MenuStrip1"
        '
        'TsmiFile
        '
        Me.TsmiFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiSavePath, Me.TsmiExtract, Me.TsmiEnd})
        Me.TsmiFile.Name = "TsmiFile"
        Me.TsmiFile.Size = New System.Drawing.Size(67, 20)
        Me.TsmiFile.Text = "ファイル(&F)"
        Me.TsmiFile.ToolTipText = "名称：ファイル" & Global.Microsoft.VisualBasic.vbCrLf & "　＜入出力に関係する項目です。＞"
        '
        'TsmiSavePath
        '
        Me.TsmiSavePath.Name = "TsmiSavePath"
        Me.TsmiSavePath.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.TsmiSavePath.Size = New System.Drawing.Size(180, 22)
        Me.TsmiSavePath.Text = "パスを保存(&S)"
        '
        'TsmiExtract
        '
        Me.TsmiExtract.Name = "TsmiExtract"
        Me.TsmiExtract.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.TsmiExtract.Size = New System.Drawing.Size(180, 22)
        Me.TsmiExtract.Text = "抽出(&X)"
        Me.TsmiExtract.ToolTipText = "抽出を開始する"
        '
        'TsmiEnd
        '
        Me.TsmiEnd.Name = "TsmiEnd"
        Me.TsmiEnd.Size = New System.Drawing.Size(180, 22)
        Me.TsmiEnd.Text = "終了(&E)"
        Me.TsmiEnd.ToolTipText = "アプリを終了する"
        '
        'TsmiConfig
        '
        Me.TsmiConfig.Name = "TsmiConfig"
        Me.TsmiConfig.Size = New System.Drawing.Size(58, 20)
        Me.TsmiConfig.Text = "設定(&C)"
        Me.TsmiConfig.ToolTipText = "名称：設定" & Global.Microsoft.VisualBasic.vbCrLf & "　＜設定画面を開く＞"
        '
        'TsmiOther
        '
        Me.TsmiOther.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiProcedure, Me.TsmiDescription, Me.TsmiNames})
        Me.TsmiOther.Name = "TsmiOther"
        Me.TsmiOther.Size = New System.Drawing.Size(67, 20)
        Me.TsmiOther.Text = "その他(&O)"
        Me.TsmiOther.ToolTipText = "名称：その他" & Global.Microsoft.VisualBasic.vbCrLf & "　＜雑多な項目です。＞"
        '
        'TsmiProcedure
        '
        Me.TsmiProcedure.Name = "TsmiProcedure"
        Me.TsmiProcedure.Size = New System.Drawing.Size(180, 22)
        Me.TsmiProcedure.Text = "操作手順(&P)"
        '
        'TsmiDescription
        '
        Me.TsmiDescription.Name = "TsmiDescription"
        Me.TsmiDescription.Size = New System.Drawing.Size(180, 22)
        Me.TsmiDescription.Text = "機能説明(&D)"
        '
        'TsmiNames
        '
        Me.TsmiNames.Name = "TsmiNames"
        Me.TsmiNames.Size = New System.Drawing.Size(180, 22)
        Me.TsmiNames.Text = "各部品名(&N)"
        '
        'SsInfo
        '
        Me.SsInfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsslCurrentStatus})
        Me.SsInfo.Location = New System.Drawing.Point(0, 152)
        Me.SsInfo.Name = "SsInfo"
        Me.SsInfo.ShowItemToolTips = True
        Me.SsInfo.Size = New System.Drawing.Size(580, 22)
        Me.SsInfo.SizingGrip = False
        Me.SsInfo.TabIndex = 5
        Me.SsInfo.Tag = "ステータス" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "-バー"
        Me.SsInfo.Text = "StatusStrip1"
        '
        'TsslCurrentStatus
        '
        Me.TsslCurrentStatus.Name = "TsslCurrentStatus"
        Me.TsslCurrentStatus.Size = New System.Drawing.Size(119, 17)
        Me.TsslCurrentStatus.Text = "ToolStripStatusLabel1"
        '
        'TvExtractFileSelector
        '
        Me.TvExtractFileSelector.CheckBoxes = True
        Me.TvExtractFileSelector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TvExtractFileSelector.Location = New System.Drawing.Point(0, 12)
        Me.TvExtractFileSelector.Margin = New System.Windows.Forms.Padding(0)
        Me.TvExtractFileSelector.Name = "TvExtractFileSelector"
        Me.TvExtractFileSelector.Size = New System.Drawing.Size(171, 113)
        Me.TvExtractFileSelector.TabIndex = 0
        Me.TvExtractFileSelector.Tag = "抽出ファイル選択" & Global.Microsoft.VisualBasic.ChrW(9) & "-ツリービュー"
        '
        'GbIndexFile
        '
        Me.GbIndexFile.Controls.Add(Me.CmbIndexFiles)
        Me.GbIndexFile.Location = New System.Drawing.Point(12, 105)
        Me.GbIndexFile.Name = "GbIndexFile"
        Me.GbIndexFile.Size = New System.Drawing.Size(103, 44)
        Me.GbIndexFile.TabIndex = 2
        Me.GbIndexFile.TabStop = False
        Me.GbIndexFile.Text = "バージョン"
        '
        'TNodeManagement
        '
        Me.TNodeManagement.Interval = 330
        '
        'GbExtractFileSelector
        '
        Me.GbExtractFileSelector.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbExtractFileSelector.Controls.Add(Me.TvExtractFileSelector)
        Me.GbExtractFileSelector.Location = New System.Drawing.Point(409, 27)
        Me.GbExtractFileSelector.Margin = New System.Windows.Forms.Padding(0)
        Me.GbExtractFileSelector.Name = "GbExtractFileSelector"
        Me.GbExtractFileSelector.Padding = New System.Windows.Forms.Padding(0)
        Me.GbExtractFileSelector.Size = New System.Drawing.Size(171, 125)
        Me.GbExtractFileSelector.TabIndex = 3
        Me.GbExtractFileSelector.TabStop = False
        Me.GbExtractFileSelector.Text = "抽出ファイル選択"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 174)
        Me.Controls.Add(Me.GbExtractFileSelector)
        Me.Controls.Add(Me.GbIndexFile)
        Me.Controls.Add(Me.SsInfo)
        Me.Controls.Add(Me.BtnExtraction)
        Me.Controls.Add(Me.GbDirPath)
        Me.Controls.Add(Me.MsMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 217)
        Me.MinimumSize = New System.Drawing.Size(600, 217)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "マインクラフト専用 - アセット抽出機(JE向け)"
        Me.GbDirPath.ResumeLayout(False)
        Me.GbDirPath.PerformLayout()
        Me.MsMain.ResumeLayout(False)
        Me.MsMain.PerformLayout()
        Me.SsInfo.ResumeLayout(False)
        Me.SsInfo.PerformLayout()
        Me.GbIndexFile.ResumeLayout(False)
        Me.GbExtractFileSelector.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnExtraction As System.Windows.Forms.Button
    Friend WithEvents GbDirPath As System.Windows.Forms.GroupBox
    Friend WithEvents BtnViewInExplorer As System.Windows.Forms.Button
    Friend WithEvents CmbDirectory As System.Windows.Forms.ComboBox
    Friend WithEvents TxtDirectoryPath As System.Windows.Forms.TextBox
    Friend WithEvents BtnReferenceDir As System.Windows.Forms.Button
    Friend WithEvents CmbIndexFiles As System.Windows.Forms.ComboBox
    Friend WithEvents MsMain As System.Windows.Forms.MenuStrip
    Friend WithEvents TsmiFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiSavePath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiExtract As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiEnd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiOther As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiProcedure As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SsInfo As System.Windows.Forms.StatusStrip
    Friend WithEvents TsslCurrentStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TvExtractFileSelector As System.Windows.Forms.TreeView
    Friend WithEvents GbIndexFile As System.Windows.Forms.GroupBox
    Friend WithEvents TNodeManagement As System.Windows.Forms.Timer
    Friend WithEvents GbExtractFileSelector As System.Windows.Forms.GroupBox
    Friend WithEvents TsmiDescription As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiNames As System.Windows.Forms.ToolStripMenuItem
End Class
