''' <summary>
''' Runs a two-player tic-tac-toe game on a WinForms form with nine buttons, optionally with the
''' computer playing the second letter. Every mark, human or computer, goes through DoClick, which
''' writes the letter from lblTurn, flips lblTurn, checks the eight winning lines and then, if it is
''' now the computer's turn, calls DoComputerMove. The computer moves by calling DoClick in turn,
''' which flips lblTurn back so the human plays next. lblTurn and nGameStatus are the shared state:
''' lblTurn says whose move it is, and nGameStatus decides whether clicks are accepted and whether a
''' restart needs confirmation.
''' </summary>
Public Class frmTicTacToe
    ''' <summary>
    ''' Copied from the option control only in StartGame, so changing the option mid-game has no
    ''' effect until the next start.
    ''' </summary>
    Dim bPlayAgainstComputer As Boolean = False
    ''' <summary>
    ''' Compared case-insensitively against lblTurn, which holds "Y", so the computer always plays
    ''' second after X.
    ''' </summary>
    Dim sComputerLetter As String = "y"

    Private Enum GameStatusEnum
        Starting
        InMiddle
        Over
    End Enum

    Private Enum MessageTypeEnum
        Tie
        Win
        Start
    End Enum

    ''' <summary>
    ''' Starting until the first mark, InMiddle while playing, Over after a win or tie; once Over,
    ''' DoClick ignores every click until StartGame resets it.
    ''' </summary>
    Dim nGameStatus As GameStatusEnum = GameStatusEnum.Starting

#Region "Lists of Buttons"
    Private objLstAllButtons As New List(Of Button)
    Private objLstWinningSets As New List(Of List(Of Button))
    ''' <summary>
    ''' Preferred computer squares: the centre first, then the corners.
    ''' </summary>
    Private objLstBestButtons As New List(Of Button)

#End Region

#Region "General Methods"
    Private Sub frmTicTacToe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetupLists()
        StartGame()
    End Sub

    Private Sub StartGame()
        ' A confirmation is asked only once a mark exists; a finished or untouched game restarts
        ' silently.
        If nGameStatus = GameStatusEnum.InMiddle Then
            If MessageBox.Show("Are you sure you want to start over?", "Tic Tac Toe - Start Over", MessageBoxButtons.YesNo) = DialogResult.No Then
                Exit Sub
            End If
        End If

        nGameStatus = GameStatusEnum.Starting
        bPlayAgainstComputer = Me.optPlayAgainstComputer.Checked
        lblTurn.Text = "X"
        ClearAllButtons()
        ShowMsg(MessageTypeEnum.Start, "")
    End Sub

    Private Sub ShowMsg(MessageTypeValue As MessageTypeEnum, TextValue As String)
        With lblMsg
            Select Case MessageTypeValue
                Case MessageTypeEnum.Start
                    .Text = ""
                    .BackColor = Color.White
                    .ForeColor = Color.Black
                Case MessageTypeEnum.Tie
                    .BackColor = Color.Black
                    .ForeColor = Color.White
                    .Text = "TIE"
                Case MessageTypeEnum.Win
                    .BackColor = Color.Green
                    .ForeColor = Color.White
                    .Text = TextValue
            End Select
        End With
    End Sub

    Private Sub ClearAllButtons()
        objLstAllButtons.ForEach(Sub(B)
                                     ClearButton(B)
                                 End Sub)
    End Sub

    Private Sub ClearButton(ButtonObj As Button)
        ButtonObj.Text = ""
        ButtonObj.BackColor = SystemColors.ButtonFace
        ' Restoring the visual-style colour undoes the blue highlight set by DoCheckWinner.
        ButtonObj.UseVisualStyleBackColor = True
    End Sub

    Private Sub DoClick(ButtonObj As Button)
        'Check the button to make sure that no move has been made
        If ButtonObj.Text = "" And (nGameStatus = GameStatusEnum.InMiddle Or nGameStatus = GameStatusEnum.Starting) Then
            If nGameStatus = GameStatusEnum.Starting Then
                nGameStatus = GameStatusEnum.InMiddle
            End If

            'Put the correct letter in the button
            ButtonObj.Text = lblTurn.Text

            'Set the letter for the next player
            If lblTurn.Text.ToLower = "x" Then
                lblTurn.Text = "Y"
            Else
                lblTurn.Text = "X"
            End If

            'Check for win/tie
            CheckForWinnerOrTie()

            'Tell the computer to do their move.
            If nGameStatus = GameStatusEnum.InMiddle And bPlayAgainstComputer And IsComputersTurn() Then
                DoComputerMove()
            End If
        End If
    End Sub

#End Region

#Region "Computer Weirdness"
    Private Sub DoComputerMove()

        ' First pass completes any line of its own that is one short, second pass blocks an X
        ' line. After one pick lblTurn becomes X, so IsComputersTurn is false for the remaining
        ' sets and at most one move is made.
        objLstWinningSets.ForEach(Function(a) ComputerMove(a, sComputerLetter))
        objLstWinningSets.ForEach(Function(a) ComputerMove(a, "x"))
        ' Still the computer's turn means no line was completed or blocked, so it falls back to
        ' the centre and corners, then to the first empty square in btn1 to btn9 order.
        If IsComputersTurn() Then
            If PickAvailableButton(objLstBestButtons) = False Then
                If IsComputersTurn() Then
                    PickAvailableButton(objLstAllButtons)
                End If
            End If
        End If
    End Sub

    Private Function ComputerMove(LstObj As List(Of Button), Letter As String) As Boolean
        Dim bRet As Boolean = False

        Dim nTotalCount As Integer = LstObj.Count
        Dim nTotalCountLetter As Integer = GetCountForLetter(LstObj, Letter)

        ' Example: a line holding Y, Y and an empty square gives 3 - 2 = 1, so the empty square is
        ' taken. With Y, Y, X the difference is also 1, but PickAvailableButton finds no empty
        ' square and nothing is marked.
        If nTotalCount - nTotalCountLetter = 1 And IsComputersTurn() Then
            bRet = PickAvailableButton(LstObj)
            If bRet Then Exit Function
        End If

        Return bRet
    End Function

    Private Function IsComputersTurn() As Boolean
        Dim bRet As Boolean = False

        If lblTurn.Text.ToLower = sComputerLetter.ToLower Then
            bRet = True
        End If

        Return bRet
    End Function

    Private Function PickAvailableButton(ListObj As List(Of Button)) As Boolean
        Dim bRet As Boolean = False

        For Each B As Button In ListObj
            If B.Text = "" Then
                ' DoClick places the mark and flips lblTurn, which is how the computer's turn
                ' ends.
                DoClick(B)
                bRet = True
                Exit For
            End If
        Next

        Return bRet
    End Function

    Private Function GetCountForLetter(ListObj As List(Of Button), Letter As String) As Integer
        Return ListObj.Where(Function(a) a.Text.ToLower = Letter.ToLower).Count()
    End Function
#End Region

#Region "Check Winners/Buttons All used"
    Private Sub CheckForWinnerOrTie()
        Dim bAnyWinners As Boolean = False

        ' Every line is checked with no early exit, so a move that completes two lines highlights
        ' both.
        For Each L As List(Of Button) In objLstWinningSets
            If DoCheckWinner(L) Then bAnyWinners = True
        Next

        ' A tie needs both no winning line and no empty square.
        If bAnyWinners = False Then
            If CheckAllButtonsHaveText() = True Then
                ShowMsg(MessageTypeEnum.Tie, "")
                nGameStatus = GameStatusEnum.Over
            End If
        End If
    End Sub

    Private Function CheckAllButtonsHaveText() As Boolean
        Return Not objLstAllButtons.Exists(Function(B As Button) B.Text = "")
    End Function

    Private Function DoCheckWinner(ListOfButtons As List(Of Button)) As Boolean
        Dim bWinner As Boolean = True
        Dim sLetter As String = ""

        ' An empty list would otherwise pass the loop and count as a win.
        If ListOfButtons.Count = 0 Then bWinner = False

        For Each B As Button In ListOfButtons
            If B.Text = "" Then
                bWinner = False
                Exit For
            End If

            If sLetter <> "" Then
                ' Comparing against the previous square's letter, case-insensitively, makes all
                ' three match when the loop finishes; any blank square breaks out first.
                If B.Text.ToLower <> sLetter.ToLower Then
                    bWinner = False
                    Exit For
                End If
            End If

            sLetter = B.Text
        Next

        If bWinner Then
            'We have a winner
            For Each B As Button In ListOfButtons
                B.BackColor = Color.Blue
            Next

            ' sLetter holds the last square's letter, which is the winner's letter.
            ShowMsg(MessageTypeEnum.Win, sLetter)
            nGameStatus = GameStatusEnum.Over
            bWinner = True
        End If
        Return bWinner
    End Function
#End Region

#Region "Buttons"
    ''' <summary>
    ''' Taking Sender as Button works through AddHandler's relaxed delegate conversion.
    ''' </summary>
    Private Sub btn_Click(Sender As Button, e As EventArgs)
        DoClick(Sender)
    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        StartGame()
    End Sub

#End Region

#Region "Setup Lists"

    Private Sub SetupLists()
        'All buttons
        With objLstAllButtons
            ' This order is the fallback order the computer uses when no better square exists.
            .Add(btn1)
            .Add(btn2)
            .Add(btn3)
            .Add(btn4)
            .Add(btn5)
            .Add(btn6)
            .Add(btn7)
            .Add(btn8)
            .Add(btn9)
        End With

        'Win Sets
        With objLstWinningSets
            Dim L As List(Of Button)

            L = New List(Of Button)
            L.Add(btn1)
            L.Add(btn2)
            L.Add(btn3)
            .Add(L)

            L = New List(Of Button)
            L.Add(btn4)
            L.Add(btn5)
            L.Add(btn6)
            .Add(L)

            L = New List(Of Button)
            L.Add(btn7)
            L.Add(btn8)
            L.Add(btn9)
            .Add(L)

            L = New List(Of Button)
            L.Add(btn1)
            L.Add(btn4)
            L.Add(btn7)
            .Add(L)

            L = New List(Of Button)
            L.Add(btn2)
            L.Add(btn5)
            L.Add(btn8)
            .Add(L)

            L = New List(Of Button)
            L.Add(btn3)
            L.Add(btn6)
            L.Add(btn9)
            .Add(L)

            L = New List(Of Button)
            L.Add(btn1)
            L.Add(btn5)
            L.Add(btn9)
            .Add(L)

            L = New List(Of Button)
            L.Add(btn3)
            L.Add(btn5)
            L.Add(btn7)
            .Add(L)
        End With

        'Wire up buttons
        objLstAllButtons.ForEach(Sub(B As Button) AddHandler B.Click, AddressOf btn_Click)

        'Set Best Buttons List
        With objLstBestButtons
            ' The centre is listed first, so it is taken whenever it is free.
            .Add(btn5)
            .Add(btn1)
            .Add(btn3)
            .Add(btn7)
            .Add(btn9)
        End With

    End Sub

#End Region

End Class
