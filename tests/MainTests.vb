''' <summary>
''' Checks the grid drawing and click toggling on a new Main with the default 16 × 16 grid and
''' BitSize 8.
''' </summary>
Public Class MainTests
    Inherits FormTest

    <Fact>
    Public Sub OpensWithGrid()
        Using Bmp As New Bitmap(M.PictureBox.Width, M.PictureBox.Height)
            M.MapData(2, 3) = 1
            M.PictureBox.DrawToBitmap(Bmp, New Rectangle(0, 0, Bmp.Width, Bmp.Height))
            Assert.Equal(16, M.GridYoko)
            Assert.Equal(16, M.GridTate)
            ' The pixel (30, 38) lies inside cell (2, 3), whose rectangle is (26, 34, 8, 8), so it
            ' must be filled black.
            Assert.Equal(Color.Black.ToArgb(), Bmp.GetPixel(2 * 8 + 14, 3 * 8 + 14).ToArgb())
            Assert.Equal(Color.White.ToArgb(), Bmp.GetPixel(15 * 8 + 14, 15 * 8 + 14).ToArgb())
            ' The pixel x = 130 is the left border of cell 15, so it is gray, and x = 142 lies
            ' beyond the grid's right edge at 138.
            Assert.Equal(Color.Gray.ToArgb(), Bmp.GetPixel(15 * 8 + 10, 15 * 8 + 14).ToArgb())
            Assert.Equal(Color.White.ToArgb(), Bmp.GetPixel(16 * 8 + 14, 15 * 8 + 14).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub ClickTogglesDot()
        ClickCell(2, 3)
        Assert.Equal(1, M.MapData(2, 3))
        ClickCell(2, 3)
        Assert.Equal(0, M.MapData(2, 3))
        ' グリッドの外は何も変わらない
        ClickCell(16, 3)
        ' Cell 16 maps to x = 142, past the grid, and cell -1 maps to x = 2, in the margin, so
        ' neither click changes any dot.
        ClickCell(-1, 3)
        Assert.Equal(0, M.MapData(16, 3))
        Assert.Equal(0, M.MapData(0, 3))
    End Sub
End Class
