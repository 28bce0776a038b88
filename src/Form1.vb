''' <summary>
''' Plays rock-paper-scissors. Each picture click copies that picture's image and tag into the
''' player's slot, ComputerChoice fills the computer's slot at random, and checkWin compares the two
''' tags and adds to a win, loss or draw tally. Those tags are the state shared between steps, and
''' once both are set the round stays locked until Play Again clears them. The tallies carry over
''' between rounds.
''' </summary>
Public Class Form1
    Dim r As Integer
    Dim intWinCounter As Integer
    Dim intLoseCounter As Integer
    Dim intDrawCounter As Integer

    Private Sub pbRock_Click(sender As Object, e As EventArgs) Handles pbRock.Click
        ' Both tags set means the round is over. Play Again sets them to Nothing, which VB
        ' compares equal to an empty string, so a new pick is allowed again.
        If pbChoice.Tag <> "" And pbComputer.Tag <> "" Then
            MessageBox.Show("Click Play Again")
            Exit Sub
        End If
        pbChoice.Image = pbRock.Image
        pbChoice.Tag = pbRock.Tag
        ComputerChoice()
        checkWin()
    End Sub

    Private Sub pbPaper_Click(sender As Object, e As EventArgs) Handles pbPaper.Click
        If pbChoice.Tag <> "" And pbComputer.Tag <> "" Then
            MessageBox.Show("Click Play Again")
            Exit Sub
        End If
        pbChoice.Image = pbPaper.Image
        pbChoice.Tag = pbPaper.Tag
        ComputerChoice()
        checkWin()
    End Sub

    Private Sub pbScissor_Click(sender As Object, e As EventArgs) Handles pbScissor.Click
        If pbChoice.Tag <> "" And pbComputer.Tag <> "" Then
            MessageBox.Show("Click Play Again")
            Exit Sub
        End If
        pbChoice.Image = pbScissor.Image
        pbChoice.Tag = pbScissor.Tag
        r = CInt(Rnd() * 3 + 1)
        ComputerChoice()
        checkWin()
    End Sub

    Private Sub lblWin_Click(sender As Object, e As EventArgs) Handles lblWin.Click
        Using browser = Process.Start("https://www.youtube.com/watch?v=dQw4w9WgXcQ")
        End Using
    End Sub

    Private Sub checkWin()
        ' Tags compare as numbers 1 to 3. The player wins when their tag is one higher, with 3
        ' wrapping to 1: computer 1 against player 2 wins, and computer 1 against player 3 loses.
        ' Any other tag matches no branch and counts nothing.
        If (pbComputer.Tag = 1 And pbChoice.Tag = 1) Or (pbComputer.Tag = 2 And pbChoice.Tag = 2) Or (pbComputer.Tag = 3 And pbChoice.Tag = 3) Then
            lblWin.Text = "Draw!"
            intDrawCounter += 1
            lblDrawNum.Text = intDrawCounter
        ElseIf (pbComputer.Tag = 1 And pbChoice.Tag = 3) Or (pbComputer.Tag = 2 And pbChoice.Tag = 1) Or (pbComputer.Tag = 3 And pbChoice.Tag = 2) Then
            lblWin.Text = "You Lose!"
            intLoseCounter += 1
            lblLoseNum.Text = intLoseCounter
        ElseIf (pbComputer.Tag = 1 And pbChoice.Tag = 2) Or (pbComputer.Tag = 2 And pbChoice.Tag = 3) Or (pbComputer.Tag = 3 And pbChoice.Tag = 1) Then
            lblWin.Text = "You Win!"
            intWinCounter += 1
            lblWinNum.Text = intWinCounter
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Seeds Rnd from the system timer so each run gives a different sequence.
        Randomize()
    End Sub

    Private Sub ComputerChoice()
        ' Int rounds down before adding one, giving 1 to 3 evenly. For example, Rnd 0.7 gives 2.1,
        ' which rounds down to 2, plus one is 3.
        r = CInt(Int(Rnd() * 3) + 1)
        If r = 1 Then
            pbComputer.Image = pbRock.Image
            pbComputer.Tag = pbRock.Tag
        ElseIf r = 2 Then
            pbComputer.Image = pbPaper.Image
            pbComputer.Tag = pbPaper.Tag
        ElseIf r = 3 Then
            pbComputer.Image = pbScissor.Image
            pbComputer.Tag = pbScissor.Tag
        End If
    End Sub

    Private Sub btnPlayagain_Click(sender As Object, e As EventArgs) Handles btnPlayagain.Click
        pbChoice.Image = Nothing
        pbChoice.Tag = Nothing
        pbComputer.Image = Nothing
        pbComputer.Tag = Nothing
        lblWin.Text = Nothing

    End Sub
End Class
