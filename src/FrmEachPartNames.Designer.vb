<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEachPartNames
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEachPartNames))
        Me.PbxUserInterface = New System.Windows.Forms.PictureBox()
        Me.GbxUIImage = New System.Windows.Forms.GroupBox()
        Me.GbSystem = New System.Windows.Forms.GroupBox()
        Me.CmbFormNames = New System.Windows.Forms.ComboBox()
        Me.GbControlsName = New System.Windows.Forms.GroupBox()
        Me.LbxControls = New System.Windows.Forms.ListBox()
        Me.BtnClose = New System.Windows.Forms.Button()
        CType(Me.PbxUserInterface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbxUIImage.SuspendLayout()
        Me.GbSystem.SuspendLayout()
        Me.GbControlsName.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbxUserInterface
        '
        Me.PbxUserInterface.BackColor = System.Drawing.Color.Black
        Me.PbxUserInterface.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PbxUserInterface.Location = New System.Drawing.Point(3, 15)
        Me.PbxUserInterface.Name = "PbxUserInterface"
        Me.PbxUserInterface.Size = New System.Drawing.Size(455, 193)
        Me.PbxUserInterface.TabIndex = 0
        Me.PbxUserInterface.TabStop = False
        '
        'GbxUIImage
        '
        Me.GbxUIImage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbxUIImage.Controls.Add(Me.PbxUserInterface)
        Me.GbxUIImage.Location = New System.Drawing.Point(12, 12)
        Me.GbxUIImage.Name = "GbxUIImage"
        Me.GbxUIImage.Size = New System.Drawing.Size(461, 211)
        Me.GbxUIImage.TabIndex = 0
        Me.GbxUIImage.TabStop = False
        Me.GbxUIImage.Text = "コントロールの外観"
        '
        'GbSystem
        '
        Me.GbSystem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbSystem.Controls.Add(Me.CmbFormNames)
        Me.GbSystem.Location = New System.Drawing.Point(479, 12)
        Me.GbSystem.Name = "GbSystem"
        Me.GbSystem.Padding = New System.Windows.Forms.Padding(0)
        Me.GbSystem.Size = New System.Drawing.Size(152, 38)
        Me.GbSystem.TabIndex = 1
        Me.GbSystem.TabStop = False
        Me.GbSystem.Text = "フォーム名"
        '
        'CmbFormNames
        '
        Me.CmbFormNames.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFormNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFormNames.FormattingEnabled = True
        Me.CmbFormNames.Items.AddRange(New Object() {"抽出フォーム", "設定フォーム"})
        Me.CmbFormNames.Location = New System.Drawing.Point(3, 15)
        Me.CmbFormNames.Name = "CmbFormNames"
        Me.CmbFormNames.Size = New System.Drawing.Size(146, 20)
        Me.CmbFormNames.TabIndex = 0
        '
        'GbControlsName
        '
        Me.GbControlsName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbControlsName.Controls.Add(Me.LbxControls)
        Me.GbControlsName.Location = New System.Drawing.Point(479, 56)
        Me.GbControlsName.Name = "GbControlsName"
        Me.GbControlsName.Padding = New System.Windows.Forms.Padding(0)
        Me.GbControlsName.Size = New System.Drawing.Size(152, 138)
        Me.GbControlsName.TabIndex = 2
        Me.GbControlsName.TabStop = False
        Me.GbControlsName.Text = "コントロール名"
        '
        'LbxControls
        '
        Me.LbxControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbxControls.FormattingEnabled = True
        Me.LbxControls.HorizontalScrollbar = True
        Me.LbxControls.ItemHeight = 12
        Me.LbxControls.Location = New System.Drawing.Point(0, 12)
        Me.LbxControls.Name = "LbxControls"
        Me.LbxControls.Size = New System.Drawing.Size(152, 126)
        Me.LbxControls.TabIndex = 0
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
        'FrmEachPartNames
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 235)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.GbControlsName)
        Me.Controls.Add(Me.GbSystem)
        Me.Controls.Add(Me.GbxUIImage)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEachPartNames"
        Me.Text = "各部品名"
        CType(Me.PbxUserInterface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbxUIImage.ResumeLayout(False)
        Me.GbSystem.ResumeLayout(False)
        Me.GbControlsName.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PbxUserInterface As PictureBox
    Friend WithEvents GbxUIImage As GroupBox
    Friend WithEvents GbSystem As GroupBox
    Friend WithEvents CmbFormNames As ComboBox
    Friend WithEvents GbControlsName As GroupBox
    Friend WithEvents LbxControls As ListBox
    Friend WithEvents BtnClose As Button
End Class
