''' <summary>
''' The game and Wall of Fame of the earlier version, in the namespace HangMan, shown on their own.
''' </summary>
<TestFixture>
Public Class EarlierVersionTests
    Inherits FormsFixture

    ''' <summary>
    ''' The three settings are written before the form is built and shown, so anything the form
    ''' reads from them while starting sees list 2 and a six-letter range.
    ''' </summary>
    Private Shared Function ShowEarlierGame() As HangMan.Form1
        Global.My.Settings.Dictionary = 2
        Global.My.Settings.MinLen = 6
        Global.My.Settings.MaxLen = 6
        Dim game As New HangMan.Form1
        game.Show()
        ' Timer1 is stopped straight after Show, so the red band only moves on ticks that a test
        ' raises itself through Raise.
        game.Timer1.Enabled = False
        Return game
    End Function

    ''' <summary>
    ''' The earlier Wall of Fame after a tick for each entry number and alpha given.
    ''' </summary>
    Private Shared Function EarlierWallAfter(ByVal ParamArray ticks()() As Integer) As HangMan.RecordsFRM
        ' MoveTMR is stopped, so the only ticks are the ones in the loop. Each pair is {Num,
        ' Alpha}: EarlierWallAfter({1, 255}, {2, 255}) sets Num 1 and Alpha 255, ticks, then sets
        ' Num 2 and ticks again.
        Dim wall As New HangMan.RecordsFRM
        wall.Show()
        wall.MoveTMR.Enabled = False
        For Each t In ticks
            wall.Num = t(0)
            wall.Alpha = t(1)
            Raise(wall.MoveTMR, "OnTick", EventArgs.Empty)
        Next
        Return wall
    End Function

    ''' <summary>
    ''' The pixels of the yellow box in the middle of the Wall of Fame, as its background shows them.
    ''' </summary>
    Private Shared Function Box(ByVal wall As HangMan.RecordsFRM) As List(Of Color)
        ' Pixels are gathered column by column across pb1's bounds, so two boxes of the same size
        ' can be compared pixel for pixel with SequenceEqual.
        Dim background As Bitmap = wall.BackgroundImage
        Dim pixels As New List(Of Color)
        For x = wall.pb1.Left To wall.pb1.Right - 1
            For y = wall.pb1.Top To wall.pb1.Bottom - 1
                pixels.Add(background.GetPixel(x, y))
            Next
        Next
        Return pixels
    End Function

    Private Shared Function TextPixels(ByVal wall As HangMan.RecordsFRM) As Integer
        ' Every pixel that is not pure yellow counts as drawn text, so 0 means that nothing has
        ' been painted over the box.
        Return Box(wall).Where(Function(c) c.ToArgb() <> Color.Yellow.ToArgb()).Count()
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
        ' GDI+ throws ArgumentException when the Width of a disposed Bitmap is read, so this shows
        ' that the image from the first tick was released.
        Assert.That(Function() before.Width, Throws.ArgumentException)
    End Sub

    <Test>
    Public Sub WallOfFameFadesInOneEntryAtATimeInTheMiddleOfTheBoxAndRepaints()
        For i = 1 To 5
            Global.My.Settings("Rec" & i) = StrDup(i, "W"c)
        Next
        Assert.That(TextPixels(EarlierWallAfter({2, 0})), [Is].EqualTo(0), "an entry at alpha 0")
        Dim second = EarlierWallAfter({2, 255})
        Assert.That(TextPixels(second), [Is].GreaterThan(100), "an entry at alpha 255")
        ' The box after ticks for entry 1 and then entry 2 must equal the box after a tick for
        ' entry 2 alone, so nothing of the first entry may be left under the second.
        Assert.That(Box(EarlierWallAfter({1, 255}, {2, 255})).SequenceEqual(Box(second)), [Is].True, "the second entry after the first")

        Dim painted = False
        AddHandler second.Paint, Sub() painted = True
        ' DoEvents lets the paints pending from Show run first, and painted is then reset, so only
        ' a paint that follows the raised tick counts.
        Application.DoEvents()
        painted = False
        Raise(second.MoveTMR, "OnTick", EventArgs.Empty)
        Application.DoEvents()
        Assert.That(painted, [Is].True, "painted after a tick")
    End Sub
End Class
