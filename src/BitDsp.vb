' Paints Main.MapData as a grid of squares on the form, black where a cell holds 1, using Main's
' grid dimensions and cell size.
Option Explicit On

Public Class BitDsp
    ' ドットパターンの表示
    Private Sub BitDsp_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim i, j As Integer
        Dim x As Integer
        Dim y As Integer
        ' ドットパターンの表示
        For i = 0 To Main.GridYoko - 1
            For j = 0 To Main.GridTate - 1
                ' With a 10-pixel margin, a BitSize of 8 puts column 2 at x = 2*8+10 = 26.
                x = i * Main.BitSize + 10
                y = j * Main.BitSize + 10
                ' Any value other than 1 paints white.
                If Main.MapData(i, j) = 1 Then
                    e.Graphics.FillRectangle(Brushes.Black, x, y, Main.BitSize, Main.BitSize)
                Else
                    e.Graphics.FillRectangle(Brushes.White, x, y, Main.BitSize, Main.BitSize)
                End If
            Next
        Next
    End Sub
End Class
