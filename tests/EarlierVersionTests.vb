''' <summary>
''' The game of the earlier version, in the namespace HangMan, shown on its own.
''' </summary>
<TestFixture>
Public Class EarlierVersionTests
    Inherits FormsFixture

    Private Shared Function ShowEarlierGame() As HangMan.Form1
        Global.My.Settings.Dictionary = 2
        Global.My.Settings.MinLen = 6
        Global.My.Settings.MaxLen = 6
        Dim game As New HangMan.Form1
        game.Show()
        game.Timer1.Enabled = False
        Return game
    End Function

    <Test>
    Public Sub NewGameTurnsSelectOffUntilALetterIsChosen()
        Dim game = ShowEarlierGame()
        game.lstLetters.SelectedIndex = 0
        Assert.That(game.Button1.Enabled, [Is].True)

        game.NewGameToolStripMenuItem.PerformClick()

        Assert.That(game.Button1.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub EachTickOfTheRedBandReleasesTheBandBefore()
        Dim game = ShowEarlierGame()
        Raise(game.Timer1, "OnTick", EventArgs.Empty)
        Dim before = game.pb2.BackgroundImage

        Raise(game.Timer1, "OnTick", EventArgs.Empty)

        Assert.That(game.pb2.BackgroundImage, [Is].Not.SameAs(before))
        Assert.That(Function() before.Width, Throws.ArgumentException)
    End Sub
End Class
