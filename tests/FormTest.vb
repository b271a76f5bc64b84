' 各テストは新しい Main を開き、終わったら閉じる
Public MustInherit Class FormTest
    Implements IDisposable

    ''' <summary>
    ''' This is the default instance that My.Forms creates on first access, so each test starts with
    ''' a new Main after the previous Dispose.
    ''' </summary>
    Protected ReadOnly M As Main

    Protected Sub New()
        M = WindowsApplication1.My.Forms.Main
        M.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a My.Forms default to Nothing disposes that form, so the next access builds a
        ' new one with a zeroed MapData.
        WindowsApplication1.My.Forms.BitDsp = Nothing
        WindowsApplication1.My.Forms.Main = Nothing
    End Sub

    ' コントロールのイベントを起こす (OnMouseClick, OnKeyDown など)
    Protected Shared Sub Raise(ByVal C As Control, ByVal Name As String, ByVal E As EventArgs)
        ' Reflection reaches the protected On* methods, so tests can raise events without real
        ' input, and Name must be a Control method that takes one EventArgs.
        GetType(Control).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {E})
    End Sub

    ' セル (i, j) の中央をクリックする
    Protected Sub ClickCell(ByVal i As Integer, ByVal j As Integer)
        ' The click targets the cell centre; with BitSize 8, cell (2, 3) gives (30, 38), and i =
        ' -1 gives x = 2, which is in the margin.
        Raise(M.PictureBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, i * M.BitSize + 10 + M.BitSize \ 2, j * M.BitSize + 10 + M.BitSize \ 2, 0))
    End Sub

    ' 次に開いた T 型のダイアログ (最後に開いたモーダルのフォーム) に Act を行う
    Protected Shared Sub OnDialog(Of T As Form)(ByVal Act As Action(Of T))
        Dim H As EventHandler = Nothing
        H = Sub()
                ' Application.Idle also fires inside the dialog's modal loop, so the dialog can be
                ' found once it is shown.
                Dim F As T = Application.OpenForms.OfType(Of T)().LastOrDefault(Function(x) x.Visible AndAlso x.Modal)
                If F IsNot Nothing Then
                    ' The handler removes itself before Act, so it runs once, and Act may register
                    ' a further OnDialog for a nested box.
                    RemoveHandler Application.Idle, H
                    Act(F)
                End If
            End Sub
        AddHandler Application.Idle, H
    End Sub
End Class
