<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOperatingProcedure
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOperatingProcedure))
        Me.TxtExtractionProcedure = New System.Windows.Forms.TextBox()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.TcOperatingProcedure = New System.Windows.Forms.TabControl()
        Me.TcExtraction = New System.Windows.Forms.TabPage()
        Me.TcConfiguration = New System.Windows.Forms.TabPage()
        Me.TxtConfigProcedure = New System.Windows.Forms.TextBox()
        Me.TcOperatingProcedure.SuspendLayout()
        Me.TcExtraction.SuspendLayout()
        Me.TcConfiguration.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtExtractionProcedure
        '
        Me.TxtExtractionProcedure.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TxtExtractionProcedure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtExtractionProcedure.Location = New System.Drawing.Point(3, 3)
        Me.TxtExtractionProcedure.Multiline = True
        Me.TxtExtractionProcedure.Name = "TxtExtractionProcedure"
        Me.TxtExtractionProcedure.ReadOnly = True
        Me.TxtExtractionProcedure.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtExtractionProcedure.Size = New System.Drawing.Size(555, 246)
        Me.TxtExtractionProcedure.TabIndex = 0
        Me.TxtExtractionProcedure.Text = resources.GetString("TxtExtractionProcedure.Text")
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnClose.Location = New System.Drawing.Point(0, 278)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(569, 23)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "閉じる"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'TcOperatingProcedure
        '
        Me.TcOperatingProcedure.Controls.Add(Me.TcExtraction)
        Me.TcOperatingProcedure.Controls.Add(Me.TcConfiguration)
        Me.TcOperatingProcedure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TcOperatingProcedure.HotTrack = True
        Me.TcOperatingProcedure.Location = New System.Drawing.Point(0, 0)
        Me.TcOperatingProcedure.Name = "TcOperatingProcedure"
        Me.TcOperatingProcedure.SelectedIndex = 0
        Me.TcOperatingProcedure.Size = New System.Drawing.Size(569, 278)
        Me.TcOperatingProcedure.TabIndex = 2
        '
        'TcExtraction
        '
        Me.TcExtraction.Controls.Add(Me.TxtExtractionProcedure)
        Me.TcExtraction.Location = New System.Drawing.Point(4, 22)
        Me.TcExtraction.Name = "TcExtraction"
        Me.TcExtraction.Padding = New System.Windows.Forms.Padding(3)
        Me.TcExtraction.Size = New System.Drawing.Size(561, 252)
        Me.TcExtraction.TabIndex = 0
        Me.TcExtraction.Text = "抽出"
        Me.TcExtraction.UseVisualStyleBackColor = True
        '
        'TcConfiguration
        '
        Me.TcConfiguration.Controls.Add(Me.TxtConfigProcedure)
        Me.TcConfiguration.Location = New System.Drawing.Point(4, 22)
        Me.TcConfiguration.Name = "TcConfiguration"
        Me.TcConfiguration.Padding = New System.Windows.Forms.Padding(3)
        Me.TcConfiguration.Size = New System.Drawing.Size(561, 252)
        Me.TcConfiguration.TabIndex = 1
        Me.TcConfiguration.Text = "設定"
        Me.TcConfiguration.UseVisualStyleBackColor = True
        '
        'TxtConfigProcedure
        '
        Me.TxtConfigProcedure.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TxtConfigProcedure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtConfigProcedure.Location = New System.Drawing.Point(3, 3)
        Me.TxtConfigProcedure.Multiline = True
        Me.TxtConfigProcedure.Name = "TxtConfigProcedure"
        Me.TxtConfigProcedure.ReadOnly = True
        Me.TxtConfigProcedure.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtConfigProcedure.Size = New System.Drawing.Size(555, 246)
        Me.TxtConfigProcedure.TabIndex = 0
        Me.TxtConfigProcedure.Text = resources.GetString("TxtConfigProcedure.Text")
        '
        'FrmOperatingProcedure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 301)
        Me.Controls.Add(Me.TcOperatingProcedure)
        Me.Controls.Add(Me.BtnClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(585, 39)
        Me.Name = "FrmOperatingProcedure"
        Me.Text = "操作手順"
        Me.TcOperatingProcedure.ResumeLayout(False)
        Me.TcExtraction.ResumeLayout(False)
        Me.TcExtraction.PerformLayout()
        Me.TcConfiguration.ResumeLayout(False)
        Me.TcConfiguration.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TxtExtractionProcedure As TextBox
    Friend WithEvents BtnClose As Button
    Friend WithEvents TcOperatingProcedure As TabControl
    Friend WithEvents TcExtraction As TabPage
    Friend WithEvents TcConfiguration As TabPage
    Friend WithEvents TxtConfigProcedure As TextBox
End Class
