<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputForm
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
        Me.TextBox = New System.Windows.Forms.TextBox()
        Me.Label = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBox
        '
        Me.TextBox.AcceptsReturn = True
        Me.TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox.Location = New System.Drawing.Point(14, 33)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.Size = New System.Drawing.Size(427, 24)
        Me.TextBox.TabIndex = 0
        Me.TextBox.UseWaitCursor = True
        '
        'Label
        '
        Me.Label.AutoSize = True
        Me.Label.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label.Location = New System.Drawing.Point(14, 8)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(174, 17)
        Me.Label.TabIndex = 1
        Me.Label.Text = "データを入力して下さい。"
        '
        'InputForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 69)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.TextBox)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InputForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "データの入力"
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label As System.Windows.Forms.Label
End Class
