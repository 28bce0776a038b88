''' <summary>
''' xUnit tests drive Form1 as a user would: each test builds a form, finds controls by name
''' anywhere in its control tree, raises their Click and reads back picture Images, Tags and label
''' Text. The Tag of pbChoice and pbComputer holds a pick as a string, 1 rock, 2 paper, 3 scissors,
''' and the tests use it to predict the result text and which total label grows. Private parts are
''' reached by reflection: the form's checkWin method and the text field of Mono's message box. One
''' test changes the process's current directory and restores it in Finally.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Searching with True looks through nested containers too, and indexing (0) throws when no
    ''' control has the name, so a renamed control fails the test here.
    ''' </summary>
    Private Shared Function Find(form As Form1, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ' Raises the control's own Click, so the handlers that the form wires up run as for a user.
    Private Shared Sub Click(form As Form1, name As String)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(form, name), {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' DirectCast throws InvalidCastException if the named control is not a PictureBox.
    ''' </summary>
    Private Shared Function Pick(form As Form1, name As String) As PictureBox
        Return DirectCast(Find(form, name), PictureBox)
    End Function

    <Fact>
    Public Sub StartLoadsThePicturesAndIcon()
        Using form As New Form1()
            ' An Image in each pick box and a form Icon show that construction loaded its
            ' resources.
            For Each name In {"pbRock", "pbPaper", "pbScissor"}
                Assert.NotNull(Pick(form, name).Image)
            Next
            Assert.NotNull(form.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub ARoundShowsBothPicksAndCountsTheResult()
        Using form As New Form1()
            Click(form, "pbScissor")
            ' Assert.Same checks that the choice box holds the very Image object of the clicked
            ' scissors box, not a copy.
            Assert.Same(Pick(form, "pbScissor").Image, Pick(form, "pbChoice").Image)
            Assert.Equal("3", Pick(form, "pbChoice").Tag)
            ' The computer's pick is random, so the expected text and label are derived from its
            ' Tag: for example, computer 2 (paper) gives index 1, "You Win!" and lblWinNum.
            Dim computer = CInt(Pick(form, "pbComputer").Tag)
            Assert.InRange(computer, 1, 3)
            ' Scissors draws with scissors, beats paper and loses to rock.
            Dim result = {"You Lose!", "You Win!", "Draw!"}(computer - 1)
            Dim total = {"lblLoseNum", "lblWinNum", "lblDrawNum"}(computer - 1)
            Assert.Equal(result, Find(form, "lblWin").Text)
            Assert.Equal("1", Find(form, total).Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachStartPlaysANewSequence()
        Dim sequences As New List(Of String)
        ' Both passes start the generator from the same state, so the two 20-round sequences can
        ' differ only if starting the form changes that state; equal sequences by chance have odds
        ' of 1 in 3^20.
        For start = 1 To 2
            ' Rnd(-1) sets the generator to one fixed state, as every new process begins in one.
            Rnd(-1)
            Using form As New Form1()
                form.Show()
                Dim sequence = ""
                For round = 1 To 20
                    Click(form, "pbRock")
                    sequence &= Pick(form, "pbComputer").Tag
                    ' Play Again between rounds clears the picks, so the next click is accepted
                    ' instead of refused.
                    Click(form, "btnPlayagain")
                Next
                sequences.Add(sequence)
            End Using
            ' The pause keeps the two starts apart in time, so a seed taken from the clock cannot
            ' repeat.
            Threading.Thread.Sleep(100)
        Next
        Assert.NotEqual(sequences(0), sequences(1))
    End Sub

    <Fact>
    Public Sub ASecondPickBeforePlayAgainIsRefused()
        Using form As New Form1()
            Click(form, "pbRock")
            ' The pick and totals are captured before the second click so the asserts can show
            ' that it changed nothing.
            Dim computer = Pick(form, "pbComputer").Tag
            Dim totals = {Find(form, "lblWinNum").Text, Find(form, "lblDrawNum").Text, Find(form, "lblLoseNum").Text}
            Dim message As Object = Nothing
            ' MessageBox.Show is modal: a timer that ticks inside its loop reads Mono's message box and closes it.
            Dim closer As New Timer() With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each open As Form In Application.OpenForms
                                            If open IsNot form Then
                                                ' The text is read before Close, and the loop exits
                                                ' after the first open form that is not the game
                                                ' form.
                                                message = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open)
                                                open.Close()
                                                Exit For
                                            End If
                                        Next
                                    End Sub
            ' The timer must start before the click, because Click blocks in the modal loop until
            ' the box closes; Stop keeps it from firing later.
            closer.Start()
            Click(form, "pbPaper")
            closer.Stop()
            Assert.Equal("Click Play Again", message)
            Assert.Equal("1", Pick(form, "pbChoice").Tag)
            Assert.Equal(computer, Pick(form, "pbComputer").Tag)
            Assert.Equal(totals, {Find(form, "lblWinNum").Text, Find(form, "lblDrawNum").Text, Find(form, "lblLoseNum").Text})
        End Using
    End Sub

    <Fact>
    Public Sub PlayAgainClearsTheRoundAndKeepsTheTotals()
        Using form As New Form1()
            Click(form, "pbRock")
            Click(form, "btnPlayagain")
            Assert.Null(Pick(form, "pbChoice").Image)
            Assert.Null(Pick(form, "pbChoice").Tag)
            Assert.Null(Pick(form, "pbComputer").Image)
            Assert.Null(Pick(form, "pbComputer").Tag)
            Assert.Equal("", Find(form, "lblWin").Text)
            ' The totals survive the reset: a second round brings the sum of the three counts to
            ' 2.
            Click(form, "pbPaper")
            Assert.Equal(2, CInt(Find(form, "lblWinNum").Text) + CInt(Find(form, "lblDrawNum").Text) + CInt(Find(form, "lblLoseNum").Text))
        End Using
    End Sub

    <Fact>
    Public Sub TheResultTextOpensTheVideo()
        ' Mono looks for the address as a program under the current directory first, so a script
        ' there, at the path the address makes, stands in for the browser and leaves a marker.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        ' Each part of the address becomes a folder name, so the script's path relative to folder
        ' matches the address text.
        Dim browser = IO.Path.Combine(folder, "https:", "www.youtube.com", "watch?v=dQw4w9WgXcQ")
        Dim marker = IO.Path.Combine(folder, "opened")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(browser))
        ' vbLf gives Unix line endings so the shell reads the first line as the interpreter.
        IO.File.WriteAllText(browser, "#!/bin/sh" & vbLf & "touch '" & marker & "'" & vbLf)
        Process.Start("chmod", "+x '" & browser & "'").WaitForExit()
        Dim before = Environment.CurrentDirectory
        Try
            Environment.CurrentDirectory = folder
            Using form As New Form1()
                Click(form, "lblWin")
            End Using
            ' The script runs in another process, so the test polls for the marker for up to 10
            ' seconds in 100 ms steps.
            Dim waited = Stopwatch.StartNew()
            While Not IO.File.Exists(marker) AndAlso waited.Elapsed.TotalSeconds < 10
                Threading.Thread.Sleep(100)
            End While
            Assert.True(IO.File.Exists(marker))
        Finally
            Environment.CurrentDirectory = before
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub CheckWinFollowsTheRules()
        ' checkWin is private, so it is fetched with the NonPublic and Instance flags and invoked
        ' with no arguments.
        Dim checkWin = GetType(Form1).GetMethod("checkWin", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Rows are the player's pick, columns the computer's: 1 rock, 2 paper, 3 scissors.
        Dim expected = {
            {"Draw!", "You Lose!", "You Win!"},
            {"You Win!", "Draw!", "You Lose!"},
            {"You Lose!", "You Win!", "Draw!"}}
        Dim totalOf As New Dictionary(Of String, String) From {{"Draw!", "lblDrawNum"}, {"You Win!", "lblWinNum"}, {"You Lose!", "lblLoseNum"}}
        Using form As New Form1()
            Dim counts As New Dictionary(Of String, Integer) From {{"Draw!", 0}, {"You Win!", 0}, {"You Lose!", 0}}
            For player = 1 To 3
                For computer = 1 To 3
                    ' Setting the Tags directly feeds checkWin without a click: player 1 and
                    ' computer 3 give expected(0, 2), "You Win!".
                    Pick(form, "pbChoice").Tag = CStr(player)
                    Pick(form, "pbComputer").Tag = CStr(computer)
                    checkWin.Invoke(form, Nothing)
                    Dim result = expected(player - 1, computer - 1)
                    counts(result) += 1
                    Assert.Equal(result, Find(form, "lblWin").Text)
                    ' Counts build up over all nine pairs on one form, so each total equals how
                    ' often its result has come up so far, ending at 3 each.
                    Assert.Equal(CStr(counts(result)), Find(form, totalOf(result)).Text)
                Next
            Next
        End Using
    End Sub
End Class
