<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.GridSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.BitDsp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MojiInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.DotSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.MenuStrip.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GridSet, Me.BitDsp, Me.MojiInput, Me.DotSize})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(600, 28)
        Me.MenuStrip.TabIndex = 0
        '
        'GridSet
        '
        Me.GridSet.Name = "GridSet"
        Me.GridSet.Text = "グリッドの設定"
        '
        'BitDsp
        '
        Me.BitDsp.CheckOnClick = True
        Me.BitDsp.Name = "BitDsp"
        Me.BitDsp.Text = "ドットパターン表示"
        '
        'MojiInput
        '
        Me.MojiInput.Name = "MojiInput"
        Me.MojiInput.Text = "文字の入力"
        '
        'DotSize
        '
        Me.DotSize.Name = "DotSize"
        Me.DotSize.Text = "ドットの大きさ"
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.SystemColors.Window
        Me.PictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox.Location = New System.Drawing.Point(0, 28)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(600, 372)
        Me.PictureBox.TabIndex = 1
        Me.PictureBox.TabStop = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.PictureBox)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "Main"
        Me.Text = "ドットパターンの作成"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents GridSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BitDsp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MojiInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DotSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
End Class
