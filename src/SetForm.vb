''' <summary>
''' Edits Main's grid width and height through the Yoko and Tate controls, which start from Main's
''' current values raised to each control's minimum. On confirm, the values are written back only if
''' Tate is a multiple of its increment; unless CheckBox is checked, MapData is then zeroed before
''' the dialog closes and Main redraws.
''' </summary>
Public Class SetForm

    Private Sub SetForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Values under Minimum are raised to it; values above Maximum are not limited here.
        If Main.GridYoko < Yoko.Minimum Then
            Yoko.Value = Yoko.Minimum
        Else
            Yoko.Value = Main.GridYoko
        End If

        If Main.GridTate < Tate.Minimum Then
            Tate.Value = Tate.Minimum
        Else
            Tate.Value = Main.GridTate
        End If

    End Sub

    '----------------------------------------------------------------------------------------------------------------
    '　キャンセル
    '----------------------------------------------------------------------------------------------------------------
    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cancel.Click

        Me.Close()

    End Sub
    '----------------------------------------------------------------------------------------------------------------
    '　決定
    '----------------------------------------------------------------------------------------------------------------
    Private Sub Decision_Click(sender As System.Object, e As System.EventArgs) Handles Decision.Click

        ' Typed input skips the step of 8, so 20 leaves a remainder of 4 and is refused; only
        ' multiples of 8 from 8 to 64 pass.
        Dim i, j As Integer

        ' Only Tate is checked; Yoko is stored as it stands.
        If Tate.Value Mod Tate.Increment = 0 Then
            Main.GridYoko = Yoko.Value
            Main.GridTate = Tate.Value

            If Not (CheckBox.Checked) Then '未チェックの場合
                ' The whole map is cleared, whatever grid size was chosen.
                For j = 0 To 127
                    For i = 0 To 63
                        Main.MapData(j, i) = 0
                    Next
                Next
            End If

            Me.Close()
            Main.PictureBox.Refresh()

            If Main.BitDsp.Checked Then
                ' Refreshes the first form Main owns.
                Main.OwnedForms(0).Refresh()
            End If

        Else
            ' Main keeps its old size, and the dialog stays open.
            MsgBox("縦の数値は８ドット単位の入力となります。", vbInformation)
        End If

    End Sub

End Class
