<TestFixture>
Public Class GameTests
    Inherits FormsFixture

    <Test>
    Public Sub StartDrawsBlanksForAWordOfTheChosenListAndLength()
        Global.My.Settings.DictNum = 2
        Global.My.Settings.MinWords = "6"
        Global.My.Settings.MaxWords = "7"

        Dim game = ShowGame()

        Assert.That(game.CurWord.Length, [Is].InRange(6, 7))
        Assert.That(WordList(2), Does.Contain(game.CurWord))
        Dim blanks As Bitmap = game.pb1.Image
        Assert.That(blanks.Width, [Is].EqualTo(25 * game.CurWord.Length - 5))
        For i = 0 To game.CurWord.Length - 1
            Assert.That(blanks.GetPixel(25 * i + 10, blanks.Height - 5).ToArgb(), [Is].EqualTo(Color.Black.ToArgb()), "blank " & i + 1)
        Next
    End Sub
End Class
