' Drives the real form as the program does: Show runs its Load handler, PerformClick its buttons.
Public Class frmTicTacToeTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit constructs a new instance for each Fact and disposes it afterwards, so every test gets
    ''' its own form starting from the state its Load handler leaves.
    ''' </summary>
    Private ReadOnly F As New frmTicTacToe()

    Public Sub New()
        F.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        F.Dispose()
    End Sub

    Private Function Cells() As Button()
        ' Index 0 is cell 1, in reading order across three rows of three, so cells 1-2-3 form the
        ' top row and 3-5-7 a diagonal.
        Return {F.btn1, F.btn2, F.btn3, F.btn4, F.btn5, F.btn6, F.btn7, F.btn8, F.btn9}
    End Function

    ''' <summary>
    ''' Cell numbers are 1-based, and one click is one move by whoever is to move; X moves first.
    ''' </summary>
    Private Sub Play(ParamArray CellNumbers As Integer())
        For Each N As Integer In CellNumbers
            Cells()(N - 1).PerformClick()
        Next
    End Sub

    Private Function Board() As String
        ' Empty cells show as ".", so X in cell 1 and Y in cell 5 gives "X...Y....".
        Return String.Concat(Cells().Select(Function(B) If(B.Text = "", ".", B.Text)))
    End Function

    Private Function BlueCells() As String
        ' Winning cells turn blue, so this yields the winning line's cell numbers, for example
        ' "123".
        Return String.Concat(Enumerable.Range(1, 9).Where(Function(N) Cells()(N - 1).BackColor = Color.Blue))
    End Function

    Private Sub PlayAgainstComputer()
        ' The mode takes effect only when Start is clicked.
        F.optPlayAgainstComputer.Checked = True
        F.btnStart.PerformClick()
    End Sub

    <Fact>
    Public Sub StartShowsEmptyBoardWithXToMove()
        Assert.Equal("Tic Tac Toe", F.Text)
        Assert.Equal(".........", Board())
        Assert.Equal("X", F.lblTurn.Text)
        Assert.Equal("", F.lblMsg.Text)
        Assert.True(F.optTwoPlayer.Checked)
    End Sub

    <Fact>
    Public Sub TwoPlayersAlternateAndTakenCellIsIgnored()
        Play(1)
        Assert.Equal("X........", Board())
        Assert.Equal("Y", F.lblTurn.Text)
        Play(1)
        Assert.Equal("X........", Board())
        Assert.Equal("Y", F.lblTurn.Text)
        Play(5)
        Assert.Equal("X...Y....", Board())
        Assert.Equal("X", F.lblTurn.Text)
    End Sub

    <Fact>
    Public Sub ThreeInARowWinsAndEndsGame()
        ' X takes 1, 2 and 3 and Y takes 4 and 5.
        Play(1, 4, 2, 5, 3)
        Assert.Equal("123", BlueCells())
        Assert.Equal("X", F.lblMsg.Text)
        Assert.Equal(Color.Green, F.lblMsg.BackColor)
        ' After a win the game is over, so this click changes nothing.
        Play(6)
        Assert.Equal("XXXYY....", Board())
    End Sub

    <Fact>
    Public Sub WinOnLastCellHighlightsEveryLineAndIsNoTie()
        ' X's last move at cell 3 completes both the top row and the 3-5-7 diagonal.
        Play(1, 4, 2, 6, 5, 8, 7, 9, 3)
        Assert.Equal("XXXYXYXYY", Board())
        Assert.Equal("12357", BlueCells())
        Assert.Equal("X", F.lblMsg.Text)
    End Sub

    <Fact>
    Public Sub FullBoardWithoutLineIsTie()
        ' X ends on 1, 3, 4, 8 and 9 and Y on 2, 5, 6 and 7, and neither holds a line.
        Play(1, 2, 3, 5, 4, 6, 8, 7, 9)
        Assert.Equal("", BlueCells())
        Assert.Equal("TIE", F.lblMsg.Text)
        Assert.Equal(Color.White, F.lblMsg.ForeColor)
        Assert.Equal(Color.Black, F.lblMsg.BackColor)
    End Sub

    <Fact>
    Public Sub ComputerAnswersAsYAndNeverOpens()
        PlayAgainstComputer()
        Assert.Equal(".........", Board())
        Play(1)
        Assert.Equal("X...Y....", Board())
        Assert.Equal("X", F.lblTurn.Text)
    End Sub

    <Fact>
    Public Sub ComputerBlocksThenWinsRatherThanBlocksAndStops()
        PlayAgainstComputer()
        ' Y takes the center, then blocks 1-2-3 at cell 3.
        Play(1, 2)
        Assert.Equal("XXY.Y....", Board())
        Play(7)
        Assert.Equal("XXYYY.X..", Board())
        ' Y could block 7-8-9 at cell 8 but completes 4-5-6 at cell 6.
        Play(9)
        Assert.Equal("XXYYYYX.X", Board())
        Assert.Equal("Y", F.lblMsg.Text)
        Play(8)
        Assert.Equal("XXYYYYX.X", Board())
    End Sub

    <Fact>
    Public Sub ComputerTakesCornersInOrderThenFirstEmptyCell()
        PlayAgainstComputer()
        ' With the center gone, Y takes corner 1, then corner 3.
        Play(5)
        Assert.Equal("Y...X....", Board())
        Play(9)
        Assert.Equal("Y.Y.X...X", Board())
        ' Y blocks 2-5-8 at cell 8, then with no threat or free corner takes cell 4.
        Play(2, 7)
        Assert.Equal("YXYYX.XYX", Board())
    End Sub

    <Fact>
    Public Sub StartOnFinishedBoardRestartsInTheChosenMode()
        Play(1, 4)
        ' Switching mode mid-game leaves the game two-player, so Y is still played by hand.
        F.optPlayAgainstComputer.Checked = True
        Play(2, 5, 3)
        Assert.Equal("XXXYY....", Board())
        F.btnStart.PerformClick()
        Assert.Equal(".........", Board())
        Assert.True(Cells().All(Function(B) B.BackColor = SystemColors.ButtonFace))
        Assert.Equal("X", F.lblTurn.Text)
        Assert.Equal("", F.lblMsg.Text)
        Play(1)
        Assert.Equal("X...Y....", Board())
    End Sub
End Class
