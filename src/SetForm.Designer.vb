<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetForm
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tate = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Yoko = New System.Windows.Forms.NumericUpDown()
        Me.Decision = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.CheckBox = New System.Windows.Forms.CheckBox()
        CType(Me.Tate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Yoko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tate
        '
        Me.Tate.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tate.Increment = New Decimal(New Integer() {8, 0, 0, 0})
        Me.Tate.Location = New System.Drawing.Point(72, 83)
        Me.Tate.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.Tate.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.Tate.Name = "Tate"
        Me.Tate.Size = New System.Drawing.Size(60, 24)
        Me.Tate.TabIndex = 0
        Me.Tate.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "縦(Y) ："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "横(X) ："
        '
        'Yoko
        '
        Me.Yoko.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Yoko.Location = New System.Drawing.Point(72, 37)
        Me.Yoko.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.Yoko.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Yoko.Name = "Yoko"
        Me.Yoko.Size = New System.Drawing.Size(60, 24)
        Me.Yoko.TabIndex = 3
        Me.Yoko.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Decision
        '
        Me.Decision.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Decision.Location = New System.Drawing.Point(180, 30)
        Me.Decision.Name = "Decision"
        Me.Decision.Size = New System.Drawing.Size(100, 34)
        Me.Decision.TabIndex = 4
        Me.Decision.Text = "決定"
        Me.Decision.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cancel.Location = New System.Drawing.Point(180, 76)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 34)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "キャンセル"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'CheckBox
        '
        Me.CheckBox.AutoSize = True
        Me.CheckBox.Location = New System.Drawing.Point(15, 135)
        Me.CheckBox.Name = "CheckBox"
        Me.CheckBox.Size = New System.Drawing.Size(269, 19)
        Me.CheckBox.TabIndex = 6
        Me.CheckBox.Text = "作成中のデータを残してサイズを変更する"
        Me.CheckBox.UseVisualStyleBackColor = True
        '
        'SetForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(295, 166)
        Me.Controls.Add(Me.CheckBox)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Decision)
        Me.Controls.Add(Me.Yoko)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Tate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "グリッドの設定"
        CType(Me.Tate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Yoko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Yoko As System.Windows.Forms.NumericUpDown
    Friend WithEvents Decision As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents CheckBox As System.Windows.Forms.CheckBox
End Class
