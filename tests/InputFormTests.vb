''' <summary>
''' Exercises InputForm through the two Main commands that open it. Each test registers its OnDialog
''' answer first, because PerformClick blocks in ShowDialog until that answer closes the dialog.
''' Values read from the form are saved in locals, because the form is disposed once the command
''' returns.
''' </summary>
Public Class InputFormTests
    Inherits FormTest

    ' 入力欄に文字を入れて Enter を押す
    Private Shared Sub Enter(ByVal F As InputForm, ByVal Text As String)
        F.TextBox.Text = Text
        ' The text box is given a simulated Enter key press instead of a button click.
        Raise(F.TextBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    <Fact>
    Public Sub CharacterDrawnIntoMapData()
        Dim Ime As ImeMode
        Dim i, j, Dots As Integer
        OnDialog(Of InputForm)(Sub(F)
                                   Ime = F.TextBox.ImeMode
                                   Enter(F, "漢")
                               End Sub)
        M.MojiInput.PerformClick()
        Assert.Equal(ImeMode.Hiragana, Ime)
        Assert.Equal("漢", M.InputData)
        For i = 0 To 127
            For j = 0 To 63
                ' Only the default 16 × 16 grid may receive dots, and every other element must
                ' stay 0.
                If i < 16 AndAlso j < 16 Then
                    Dots += M.MapData(i, j)
                Else
                    Assert.Equal(0, M.MapData(i, j))
                End If
            Next
        Next
        ' 漢字の形: 256 ドットの一部が黒
        Assert.InRange(Dots, 30, 200)
    End Sub

    <Fact>
    Public Sub NumberBecomesBitSize()
        Dim Cleared, StillOpen As Boolean
        OnDialog(Of InputForm)(Sub(F)
                                   Enter(F, "abc")
                                   ' Both results are taken right after the rejected "abc", before
                                   ' the valid "12" closes the dialog.
                                   Cleared = (F.TextBox.Text = "")
                                   StillOpen = F.Visible
                                   Enter(F, "12")
                               End Sub)
        M.DotSize.PerformClick()
        Assert.True(Cleared)
        Assert.True(StillOpen)
        Assert.Equal(12, M.BitSize)
    End Sub
End Class
