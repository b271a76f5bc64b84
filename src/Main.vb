''' <summary>
''' Edits the dot pattern for one font glyph. MapData holds 0 or 1 per dot, the PictureBox draws its
''' top-left GridYoko × GridTate corner as cells, and a click inverts the cell under the pointer.
''' Each change ends in ReDraw, which repaints both the grid and the owned BitDsp view. Text and dot
''' size come back from the modal InputForm through the shared InputData field, and the GridSet
''' button opens SetForm.
''' </summary>
Public Class Main
    Public GridYoko As Integer = 16                                             ' グリッドの横のドット数
    Public GridTate As Integer = 16                                             ' グリッドの縦のドット数
    Public BitSize As Integer = 8                                               ' １ドットの大きさ
    ''' <summary>
    ''' Indices run 0..127 and 0..63, so the loops stay in range only while GridYoko ≤ 128 and
    ''' GridTate ≤ 64.
    ''' </summary>
    Public MapData(127, 63) As Integer                                          ' ドットパターン (1:黒)
    Public InputData As String                                                  ' 入力フォームとの受け渡し

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SetForm は OwnedForms(0) をドットパターン表示として再描画する
        My.Forms.BitDsp.Owner = Me
    End Sub

    ' セル (i, j) の位置 (BitDsp と同じ配置)
    Private Function Cell(ByVal i As Integer, ByVal j As Integer) As Rectangle
        ' The grid has a 10-pixel margin and a pitch of BitSize; for example BitSize 8 and cell
        ' (2, 3) give Rectangle(26, 34, 8, 8).
        Return New Rectangle(i * BitSize + 10, j * BitSize + 10, BitSize, BitSize)
    End Function

    ' グリッドの表示
    Private Sub PictureBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox.Paint
        Dim i, j As Integer

        For i = 0 To GridYoko - 1
            For j = 0 To GridTate - 1
                If MapData(i, j) = 1 Then
                    e.Graphics.FillRectangle(Brushes.Black, Cell(i, j))
                End If
                ' The outline is drawn after the fill, so the gray border stays visible around
                ' black dots, and neighbouring cells share their edge lines.
                e.Graphics.DrawRectangle(Pens.Gray, Cell(i, j))
            Next
        Next
    End Sub

    ' クリックしたドットの反転
    Private Sub PictureBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox.MouseClick
        Dim i, j As Integer

        For i = 0 To GridYoko - 1
            For j = 0 To GridTate - 1
                ' Rectangle.Contains excludes the right and bottom edges, so a point on a shared
                ' border belongs to only one cell, and clicks in the margin match none.
                If Cell(i, j).Contains(e.Location) Then
                    MapData(i, j) = If(MapData(i, j) = 1, 0, 1)
                    ReDraw()
                End If
            Next
        Next
    End Sub

    ' グリッドとドットパターン表示の再描画
    Private Sub ReDraw()
        PictureBox.Refresh()
        My.Forms.BitDsp.Refresh()
    End Sub

    ' グリッドの設定
    Private Sub GridSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridSet.Click
        Using F As New SetForm
            F.ShowDialog()
        End Using
    End Sub

    ' ドットパターン表示の切り替え
    Private Sub BitDsp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BitDsp.CheckedChanged
        ' The plain name BitDsp is the check box, while My.Forms.BitDsp is the form it shows or
        ' hides.
        My.Forms.BitDsp.Visible = BitDsp.Checked
    End Sub

    ' 文字の入力
    Private Sub MojiInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MojiInput.Click
        Dim i, j As Integer

        ShowInput("フォントにする漢字を入力して下さい。")
        ' 入力した文字をグリッドの大きさの画像に描き、黒い点をドットにする
        Using Bmp As New Bitmap(GridYoko, GridTate), G As Graphics = Graphics.FromImage(Bmp), F As New Font("MS UI Gothic", GridTate, FontStyle.Regular, GraphicsUnit.Pixel)
            G.Clear(Color.White)
            G.DrawString(InputData, F, Brushes.Black, 0, 0, StringFormat.GenericTypographic)
            For i = 0 To GridYoko - 1
                For j = 0 To GridTate - 1
                    ' Anti-aliased edge pixels are split at half brightness, and only cells inside
                    ' the grid are rewritten.
                    MapData(i, j) = If(Bmp.GetPixel(i, j).GetBrightness() < 0.5, 1, 0)
                Next
            Next
        End Using
        ReDraw()
    End Sub

    ' 入力フォームの表示 (入力内容は InputData に返る)
    Private Sub ShowInput(ByVal Prompt As String)
        InputData = Prompt
        Using F As New InputForm
            F.ShowDialog()
        End Using
    End Sub

    ' ドットの大きさ
    Private Sub DotSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DotSize.Click
        ShowInput("ドットの大きさを入力して下さい。")
        ' CInt converts the returned text, so "12" gives cells 12 pixels apart, starting at 10.
        BitSize = CInt(InputData)
        ReDraw()
    End Sub
End Class
