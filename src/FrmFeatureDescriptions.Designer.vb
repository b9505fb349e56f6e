<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFeatureDescriptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFeatureDescriptions))
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.CmbSystemNames = New System.Windows.Forms.ComboBox()
        Me.LbxFeatures = New System.Windows.Forms.ListBox()
        Me.GbSystem = New System.Windows.Forms.GroupBox()
        Me.GbFeaturesName = New System.Windows.Forms.GroupBox()
        Me.GbDescription = New System.Windows.Forms.GroupBox()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.GbSystem.SuspendLayout()
        Me.GbFeaturesName.SuspendLayout()
        Me.GbDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtDescription
        '
        Me.TxtDescription.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TxtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescription.Location = New System.Drawing.Point(3, 15)
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.ReadOnly = True
        Me.TxtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDescription.Size = New System.Drawing.Size(455, 193)
        Me.TxtDescription.TabIndex = 0
        Me.TxtDescription.Text = "閲覧したい機能名を選んでください。"
        '
        'CmbSystemNames
        '
        Me.CmbSystemNames.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbSystemNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSystemNames.FormattingEnabled = True
        Me.CmbSystemNames.Items.AddRange(New Object() {"抽出系", "設定系", "その他"})
        Me.CmbSystemNames.Location = New System.Drawing.Point(3, 15)
        Me.CmbSystemNames.Name = "CmbSystemNames"
        Me.CmbSystemNames.Size = New System.Drawing.Size(146, 20)
        Me.CmbSystemNames.TabIndex = 0
        '
        'LbxFeatures
        '
        Me.LbxFeatures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbxFeatures.FormattingEnabled = True
        Me.LbxFeatures.ItemHeight = 12
        Me.LbxFeatures.Location = New System.Drawing.Point(0, 12)
        Me.LbxFeatures.Name = "LbxFeatures"
        Me.LbxFeatures.Size = New System.Drawing.Size(155, 129)
        Me.LbxFeatures.TabIndex = 0
        '
        'GbSystem
        '
        Me.GbSystem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbSystem.Controls.Add(Me.CmbSystemNames)
        Me.GbSystem.Location = New System.Drawing.Point(479, 12)
        Me.GbSystem.Name = "GbSystem"
        Me.GbSystem.Padding = New System.Windows.Forms.Padding(0)
        Me.GbSystem.Size = New System.Drawing.Size(152, 38)
        Me.GbSystem.TabIndex = 1
        Me.GbSystem.TabStop = False
        Me.GbSystem.Text = "システム名"
        '
        'GbFeaturesName
        '
        Me.GbFeaturesName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbFeaturesName.Controls.Add(Me.LbxFeatures)
        Me.GbFeaturesName.Location = New System.Drawing.Point(476, 53)
        Me.GbFeaturesName.Name = "GbFeaturesName"
        Me.GbFeaturesName.Padding = New System.Windows.Forms.Padding(0)
        Me.GbFeaturesName.Size = New System.Drawing.Size(155, 141)
        Me.GbFeaturesName.TabIndex = 2
        Me.GbFeaturesName.TabStop = False
        Me.GbFeaturesName.Text = "機能名"
        '
        'GbDescription
        '
        Me.GbDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbDescription.Controls.Add(Me.TxtDescription)
        Me.GbDescription.Location = New System.Drawing.Point(12, 12)
        Me.GbDescription.Name = "GbDescription"
        Me.GbDescription.Size = New System.Drawing.Size(461, 211)
        Me.GbDescription.TabIndex = 0
        Me.GbDescription.TabStop = False
        Me.GbDescription.Text = "説明文"
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Location = New System.Drawing.Point(479, 200)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(152, 23)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Text = "閉じる"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'FrmFeatureDescriptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 235)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.GbDescription)
        Me.Controls.Add(Me.GbFeaturesName)
        Me.Controls.Add(Me.GbSystem)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmFeatureDescriptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "機能説明"
        Me.GbSystem.ResumeLayout(False)
        Me.GbFeaturesName.ResumeLayout(False)
        Me.GbDescription.ResumeLayout(False)
        Me.GbDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TxtDescription As TextBox
    Friend WithEvents CmbSystemNames As ComboBox
    Friend WithEvents LbxFeatures As ListBox
    Friend WithEvents GbSystem As GroupBox
    Friend WithEvents GbFeaturesName As GroupBox
    Friend WithEvents GbDescription As GroupBox
    Friend WithEvents BtnClose As Button
End Class
