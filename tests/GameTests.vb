''' <summary>
''' Drives the main game form through its letter list, Select button and menus, and checks the guess
''' counters, the blanks picture in pb1, the end-of-game panel and the Wall of Fame settings. Each
''' test sets the word-list settings before ShowGame. It then either plants CurWord and calls
''' DrawBlank, or plays the randomly picked word, with guesses chosen through RightLetters and
''' WrongLetters. Dialogs opened at a win or a loss are answered through Answering, and FormsFixture
''' puts back every setting touched.
''' </summary>
<TestFixture>
Public Class GameTests
    Inherits FormsFixture

    Private Const Letters As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"

    ''' <summary>
    ''' Starts a game of a six-letter word from the smaller list, with the Wall of Fame holding the
    ''' given scores under the names First to Fifth.
    ''' </summary>
    Private Shared Function StartSixLetterGame(ByVal ParamArray scores() As Decimal) As HangManV2.Form1
        ' The length settings are strings, while the Score settings take the Decimal values.
        ' scores needs at least five items, because i runs from 0 to 4.
        Global.My.Settings.DictNum = 2
        Global.My.Settings.MinWords = "6"
        Global.My.Settings.MaxWords = "6"
        Dim names = {"First", "Second", "Third", "Fourth", "Fifth"}
        For i = 0 To 4
            Global.My.Settings("Name" & i + 1) = names(i)
            Global.My.Settings("Score" & i + 1) = scores(i)
        Next
        Return ShowGame()
    End Function

    Private Shared Sub PickWithSelect(ByVal game As HangManV2.Form1, ByVal letter As String)
        ' A letter already replaced by "__" is no longer in Items, so IndexOf gives -1 and the
        ' selection is cleared instead of a letter being picked.
        game.ListBox1.SelectedIndex = game.ListBox1.Items.IndexOf(letter)
        game.Button1.PerformClick()
    End Sub

    Private Shared Sub PickWithDoubleClick(ByVal game As HangManV2.Form1, ByVal letter As String)
        game.ListBox1.SelectedIndex = game.ListBox1.Items.IndexOf(letter)
        Raise(game.ListBox1, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Private Shared Function RightLetters(ByVal game As HangManV2.Form1) As IEnumerable(Of String)
        ' Distinct gives one pick per letter: "letter" yields L, E, T, R, four picks for six
        ' places.
        Return game.CurWord.ToUpper().Distinct().Select(Function(c) c.ToString())
    End Function

    Private Shared Function WrongLetters(ByVal game As HangManV2.Form1) As IEnumerable(Of String)
        ' Letters not in the word, in alphabet order. A six-letter word has at most six distinct
        ' letters, so at least 20 remain.
        Return Letters.Where(Function(c) Not game.CurWord.ToUpper().Contains(c)).Select(Function(c) c.ToString())
    End Function

    ''' <summary>
    ''' Whether anything is drawn above the blank's line in the slot of a letter (0-based).
    ''' </summary>
    Private Shared Function LetterDrawn(ByVal game As HangManV2.Form1, ByVal slot As Integer) As Boolean
        ' Slots start every 25 px and are 20 px wide. Rows from Height-7 down are skipped, which
        ' keeps out the blank's line checked at Height-5 in the first test. Any pixel with nonzero
        ' alpha counts as drawn.
        Dim blanks As Bitmap = game.pb1.Image
        For x = 25 * slot To 25 * slot + 19
            For y = 0 To blanks.Height - 8
                If blanks.GetPixel(x, y).A > 0 Then Return True
            Next
        Next
        Return False
    End Function

    <Test>
    Public Sub StartAndNewDrawBlanksForAFreshWordOfTheChosenListAndLength()
        Global.My.Settings.DictNum = 2
        Global.My.Settings.MinWords = "6"
        Global.My.Settings.MaxWords = "7"

        Dim game = ShowGame()

        Assert.That(game.CurWord.Length, [Is].InRange(6, 7))
        Assert.That(WordList(2), Does.Contain(game.CurWord))
        Dim blanks As Bitmap = game.pb1.Image
        ' Six 20 px slots with five 5 px gaps make 25 * 6 - 5 = 145 px. Each slot is probed at its
        ' middle, x = 25i + 10.
        Assert.That(blanks.Width, [Is].EqualTo(25 * game.CurWord.Length - 5))
        For i = 0 To game.CurWord.Length - 1
            Assert.That(blanks.GetPixel(25 * i + 10, blanks.Height - 5).ToArgb(), [Is].EqualTo(Color.Black.ToArgb()), "blank " & i + 1)
        Next

        ' A wrong guess and a visible Panel1 are set up before New, so the checks after it show
        ' that New zeroes the counters and hides the panel.
        PickWithSelect(game, WrongLetters(game).First())
        game.Panel1.Visible = True
        ' List 1 with both lengths at 24 checks that New reads the settings again rather than
        ' keeping those from the start.
        Global.My.Settings.DictNum = 1
        Global.My.Settings.MinWords = "24"
        Global.My.Settings.MaxWords = "24"
        game.NewToolStripMenuItem.PerformClick()

        Assert.That(game.CurWord.Length, [Is].EqualTo(24))
        Assert.That(WordList(1), Does.Contain(game.CurWord))
        Assert.That(game.BadGuesses, [Is].EqualTo(0))
        Assert.That(game.CorrectGuesses, [Is].EqualTo(0))
        Assert.That(game.ListBox1.Items, [Is].EqualTo(Letters.Select(Function(c) c.ToString())))
        Assert.That(game.Panel1.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub GuessDrawsARightLetterInEachPlaceAndCountsAWrongOne()
        Dim game = ShowGame()
        ' "letter" holds T at slots 2 and 3, so a single pick of T must count 2 correct guesses
        ' and draw exactly those two slots.
        game.CurWord = "letter"
        game.DrawBlank()

        PickWithSelect(game, "T")

        Assert.That(game.CorrectGuesses, [Is].EqualTo(2))
        Assert.That(Enumerable.Range(0, 6).Select(Function(slot) LetterDrawn(game, slot)), [Is].EqualTo({False, False, True, True, False, False}))
        ' T is index 19 from A = 0. Its entry becomes "__", and selecting that entry must leave
        ' Select disabled.
        Assert.That(game.ListBox1.Items(19), [Is].EqualTo("__"))
        Assert.That(game.Button1.Enabled, [Is].False)
        game.ListBox1.SelectedIndex = 19
        Assert.That(game.Button1.Enabled, [Is].False)

        PickWithDoubleClick(game, "Z")

        Assert.That(game.BadGuesses, [Is].EqualTo(1))
        Assert.That(game.ListBox1.Items(25), [Is].EqualTo("__"))
        Assert.That(game.Timer1.Enabled, [Is].True)
        Assert.That(game.Button1.Enabled, [Is].False)
        game.ListBox1.SelectedIndex = -1
        ' The event is raised by hand so that Button1 is checked after the handler has seen an
        ' empty selection.
        Raise(game.ListBox1, "OnSelectedIndexChanged", EventArgs.Empty)
        Assert.That(game.Button1.Enabled, [Is].False)

        ' Double clicks on the "__" entries of Z (25) and T (19) must change neither count.
        game.ListBox1.SelectedIndex = 25
        Raise(game.ListBox1, "OnDoubleClick", EventArgs.Empty)
        game.ListBox1.SelectedIndex = 19
        Raise(game.ListBox1, "OnDoubleClick", EventArgs.Empty)

        Assert.That(game.BadGuesses, [Is].EqualTo(1))
        Assert.That(game.CorrectGuesses, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub WinShowsResultsAndPutsTheNameTypedAtTheRankBeaten()
        ' One wrong pick and then every right letter. The asserted 85.714 agrees with 6 / (6 + 1)
        ' * 100: six places filled against one wrong pick.
        Dim game = StartSixLetterGame(80, 70, 60, 50, 40)

        ' "Zed|OK" types Zed into the High Score input box and presses OK; the second "OK" closes
        ' the win message.
        Dim dialogs = Answering(
            Sub()
                PickWithSelect(game, WrongLetters(game).First())
                For Each letter In RightLetters(game)
                    PickWithSelect(game, letter)
                Next
            End Sub, "Zed|OK", "OK")

        Assert.That(dialogs, [Is].EqualTo({"High Score", "YOU WIN!!!!"}))
        Assert.That(game.Panel1.Visible, [Is].True)
        Assert.That(game.lblCorrect.Text, [Is].EqualTo("6"))
        Assert.That(game.lblwrong.Text, [Is].EqualTo("1"))
        Assert.That(game.lblpercent.Text, Does.StartWith("85.714"))
        Assert.That(game.lbltotalletters.Text, [Is].EqualTo("6"))
        Assert.That(game.ListBox1.Enabled, [Is].False)
        ' 85.714 beats 80, so Zed takes rank 1, the others move down one place, and 40 drops off.
        Assert.That(Names(), [Is].EqualTo({"Zed", "First", "Second", "Third", "Fourth"}))
        Assert.That(Scores(), [Is].EqualTo({85.714D, 80D, 70D, 60D, 50D}).Within(0.001D))
        Dim wallOfFame = Global.My.Forms.HangManV2_RecordsFRM
        Assert.That(wallOfFame.Index, [Is].EqualTo(1))
        Assert.That(wallOfFame.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub ScoreEqualToARankGoesBelowItAndTheFifthDropsOff()
        ' With no wrong pick the score is 100, which ties ranks 1 to 3. Zed lands at rank 4, below
        ' the equal scores, and 80 drops off.
        Dim game = StartSixLetterGame(100, 100, 100, 90, 80)

        Dim dialogs = Answering(
            Sub()
                For Each letter In RightLetters(game)
                    PickWithSelect(game, letter)
                Next
            End Sub, "Zed|OK", "OK")

        Assert.That(dialogs, [Is].EqualTo({"High Score", "YOU WIN!!!!"}))
        Assert.That(Names(), [Is].EqualTo({"First", "Second", "Third", "Zed", "Fourth"}))
        Assert.That(Scores(), [Is].EqualTo({100D, 100D, 100D, 100D, 90D}))
        Assert.That(Global.My.Forms.HangManV2_RecordsFRM.Index, [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub EighthWrongLetterLosesAndAScoreBeatingNoRankChangesNone()
        Dim game = StartSixLetterGame(50, 40, 30, 20, 10)
        Dim wrong = WrongLetters(game).Take(8).ToArray()
        For Each letter In wrong.Take(7)
            PickWithDoubleClick(game, letter)
        Next
        ' After seven wrong letters play still goes on; the eighth one ends the game.
        Assert.That(game.ListBox1.Enabled, [Is].True)

        ' Only one answer is given. A High Score dialog would show in the titles, so the assert
        ' below also proves that none opened.
        Dim dialogs = Answering(Sub() PickWithDoubleClick(game, wrong(7)), "OK")

        Assert.That(dialogs, [Is].EqualTo({"YOU LOSE!"}))
        Assert.That(game.BadGuesses, [Is].EqualTo(8))
        Assert.That(game.ListBox1.Enabled, [Is].False)
        Assert.That(game.Panel1.Visible, [Is].True)
        Assert.That(Names(), [Is].EqualTo({"First", "Second", "Third", "Fourth", "Fifth"}))
        Assert.That(Scores(), [Is].EqualTo({50D, 40D, 30D, 20D, 10D}))
    End Sub

    <Test>
    Public Sub OnlyTheExactPhraseRevealsTheWord()
        Dim game = ShowGame()

        ' The exact lower-case phrase shows the word. Changing only the first letter's case hides
        ' it again, so the match is case-sensitive.
        game.tbCheat.Text = "show the current word"
        Assert.That(game.txtWord.Visible, [Is].True)
        Assert.That(game.txtWord.Text, [Is].EqualTo(game.CurWord))

        game.tbCheat.Text = "Show the current word"
        Assert.That(game.txtWord.Visible, [Is].False)
    End Sub
End Class
