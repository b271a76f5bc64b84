''' <summary>
''' Drives the SetForm dialog from Main's GridSet button. It checks the new grid sizes, whether dots
''' are kept or cleared, that a refused height leaves the dialog open, that Cancel changes nothing,
''' and that the BitDsp view is shown, hidden and repainted.
''' </summary>
Public Class SetFormTests
    Inherits FormTest

    ' グリッドの設定を開き、値を入れてボタンを押す
    Private Sub Setting(ByVal Yoko As Integer, ByVal Tate As Integer, ByVal Keep As Boolean, ByVal Button As String)
        OnDialog(Of SetForm)(Sub(F)
                                 F.Yoko.Value = Yoko
                                 F.Tate.Value = Tate
                                 F.CheckBox.Checked = Keep
                                 ' Button is a control name looked up in F.Controls, so it must be
                                 ' a direct child of the dialog.
                                 CType(F.Controls(Button), Button).PerformClick()
                             End Sub)
        M.GridSet.PerformClick()
    End Sub

    <Fact>
    Public Sub SettingsApplied()
        M.MapData(1, 1) = 1
        M.MapData(100, 50) = 1
        ' With Keep set, the dot inside the grid survives the resize.
        Setting(32, 24, True, "Decision")
        Assert.Equal(32, M.GridYoko)
        Assert.Equal(24, M.GridTate)
        Assert.Equal(1, M.MapData(1, 1))
        ' Without Keep, every dot is cleared, including (100, 50), which lay outside the old grid.
        Setting(128, 64, False, "Decision")
        Assert.Equal(128, M.GridYoko)
        Assert.Equal(64, M.GridTate)
        Assert.Equal(0, M.MapData(1, 1))
        Assert.Equal(0, M.MapData(100, 50))
    End Sub

    <Fact>
    Public Sub HeightOffStepRefusedAndCancelKeepsAll()
        Dim Message As Boolean
        M.MapData(1, 1) = 1
        ' 縦 20 はメッセージが出て、設定画面は開いたまま
        OnDialog(Of SetForm)(Sub(F)
                                 ' This nested handler records whether the topmost modal form is
                                 ' something other than SetForm, then closes it so Decision can
                                 ' return.
                                 OnDialog(Of Form)(Sub(Box)
                                                       Message = Not (TypeOf Box Is SetForm)
                                                       Box.Close()
                                                   End Sub)
                                 F.Yoko.Value = 40
                                 F.Tate.Value = 20
                                 F.Decision.PerformClick()
                                 ' Cancel is pressed only if the refused Decision left the dialog
                                 ' open, so the outer GridSet call can finish.
                                 If F.Visible Then F.Cancel.PerformClick()
                             End Sub)
        M.GridSet.PerformClick()
        Assert.True(Message)
        ' Cancel must discard both the 40 × 32 size and the clearing.
        Setting(40, 32, False, "Cancel")
        Assert.Equal(16, M.GridYoko)
        Assert.Equal(16, M.GridTate)
        Assert.Equal(1, M.MapData(1, 1))
    End Sub

    <Fact>
    Public Sub ViewShownHiddenAndRedrawn()
        Dim View As BitDsp = WindowsApplication1.My.Forms.BitDsp
        Dim Paints As Integer
        AddHandler View.Paint, Sub() Paints += 1
        ' 先に開いたダイアログが OwnedForms(0) にならない
        Setting(16, 16, True, "Cancel")
        M.BitDsp.PerformClick()
        Assert.True(View.Visible)
        Assert.Same(View, M.OwnedForms(0))
        ' The count is reset so that only the repaints caused by the next action are counted.
        Paints = 0
        Setting(24, 24, False, "Decision")
        Assert.True(Paints > 0)
        Paints = 0
        ClickCell(0, 0)
        Assert.True(Paints > 0)
        M.BitDsp.PerformClick()
        Assert.False(View.Visible)
    End Sub
End Class
