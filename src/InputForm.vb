''' <summary>
''' Shows the prompt held in Main.InputData and, on Enter, stores the typed text back there and
''' closes, but only for text that parses as an integer or, under a font prompt, for any text.
''' </summary>
Public Class InputForm
    Private Sub InputForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Main's InputData holds the prompt on entry and the typed text on return.
        Label.Text = Main.InputData                                             ' 入力内容の表示
        If Label.Text.IndexOf("漢字") >= 0 Then                                 ' 入力モードの設定
            TextBox.ImeMode = Windows.Forms.ImeMode.Hiragana
        End If
    End Sub
    ' Enterキー
    Private Sub TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox.KeyDown
        Dim i As Integer


        If e.KeyCode = Keys.Enter Then
            ' 数値を入力した場合
            If Integer.TryParse(TextBox.Text, i) = False Then
                ' フォントを入力する場合
                If Label.Text.IndexOf("フォント") >= 0 Then
                    Main.InputData = TextBox.Text
                    Me.Close()
                Else
                    ' The dialog stays open and Main.InputData keeps the prompt.
                    TextBox.Text = Nothing
                End If
            Else
                Main.InputData = TextBox.Text
                Me.Close()
            End If
        End If
    End Sub

End Class
