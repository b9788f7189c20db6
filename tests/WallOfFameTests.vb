''' <summary>
''' Opens the Wall of Fame from the game's menu and checks the entry it draws, its fast-forward
''' button and the link that clears saved scores. ShowWallOfFame stops the Animation timer, so each
''' test sets Index and Alpha and raises ticks or clicks itself. An entry is measured by the width
''' of its brown text and compared with the same text drawn here in a 25-point generic serif font.
''' ApplyBorderTests frames a blue 60 x 40 picture with Effects.ApplyBorder and checks its size and
''' the colours at edges and corners.
''' </summary>
<TestFixture>
Public Class WallOfFameTests
    Inherits FormsFixture

    ''' <summary>
    ''' How wide the brown text is in the upper or lower half of a picture.
    ''' </summary>
    Private Shared Function TextWidth(ByVal picture As Bitmap, ByVal upper As Boolean) As Integer
        ' A column counts when any fully opaque pixel in the half has red more than 80 above
        ' green. Brown (165, 42, 42) passes and yellow (255, 255, 0) does not. The width runs from
        ' the leftmost to the rightmost such column, or is 0 when none is found.
        Dim columns As New List(Of Integer)
        ' With integer division the lower half starts at Height \ 2; for an odd height the last
        ' row is never scanned.
        Dim top = If(upper, 0, picture.Height \ 2)
        For x = 0 To picture.Width - 1
            For y = top To top + picture.Height \ 2 - 1
                Dim c = picture.GetPixel(x, y)
                If c.A = 255 AndAlso CInt(c.R) - c.G > 80 Then columns.Add(x) : Exit For
            Next
        Next
        Return If(columns.Count = 0, 0, columns.Max() - columns.Min() + 1)
    End Function

    ''' <summary>
    ''' How wide a text is in brown on yellow, in the font of the Wall of Fame.
    ''' </summary>
    Private Shared Function WidthOf(ByVal text As String) As Integer
        ' The text is drawn at the top, and only rows 0 to 29 of the 60 are measured.
        Dim picture As New Bitmap(600, 60)
        Using g = Graphics.FromImage(picture)
            g.Clear(Color.Yellow)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
            g.DrawString(text, New Font(FontFamily.GenericSerif, 25), Brushes.Brown, 0, 0)
        End Using
        Return TextWidth(picture, True)
    End Function

    Private Shared Function ShowWallOfFame() As HangManV2.RecordsFRM
        ShowGame().RecordsToolStripMenuItem.PerformClick()
        Dim wall = Global.My.Forms.HangManV2_RecordsFRM
        ' The timer is stopped, so every redraw in these tests comes from a tick or a click raised
        ' by the test.
        wall.Animation.Enabled = False
        Return wall
    End Function

    <Test>
    Public Sub ShowsTheEntryOfRankIndexWithItsNameAndScoreAsAPercent()
        For i = 1 To 5
            Global.My.Settings("Name" & i) = StrDup(i, "W"c)
            ' Rank 3 alone scores 100, so its entry reads "3. WWW" over 100 shown as
            ' FormatPercent(1, 3), three decimals.
            Global.My.Settings("Score" & i) = If(i = 3, 100D, 5D)
        Next
        Dim wall = ShowWallOfFame()
        Assert.That(wall.Visible, [Is].True)
        wall.Index = 3
        ' Alpha is set past 255, and the text must then come out fully opaque, since TextWidth
        ' only counts pixels of alpha 255.
        wall.Alpha = 300

        Raise(wall.Animation, "OnTick", EventArgs.Empty)

        Dim shown As Bitmap = wall.pb1.BackgroundImage
        ' Within(3) allows for a few pixels of difference from the reference drawing.
        Assert.That(TextWidth(shown, True), [Is].EqualTo(WidthOf("3. WWW")).Within(3))
        Assert.That(TextWidth(shown, False), [Is].EqualTo(WidthOf(FormatPercent(1, 3))).Within(3))

        Raise(wall.Animation, "OnTick", EventArgs.Empty)
        ' A disposed Bitmap throws ArgumentException when Width is read, so the second tick must
        ' have released the first entry's image.
        Assert.That(Function() shown.Width, Throws.ArgumentException, "the entry shown before is released")
    End Sub

    <Test>
    Public Sub FastForwardGoesToTheNextRankAtFullOpacityAndWrapsFromFiveToOne()
        Dim wall = ShowWallOfFame()
        wall.Index = 2
        wall.Alpha = 17

        ' From Index 2 at Alpha 17, one click moves to Index 3 at full opacity. From Index 5 it
        ' wraps round to 1.
        Raise(wall.FastForeward1, "OnClick", EventArgs.Empty)

        Assert.That(wall.Index, [Is].EqualTo(3))
        Assert.That(wall.Alpha, [Is].EqualTo(255))
        wall.Index = 5
        Raise(wall.FastForeward1, "OnClick", EventArgs.Empty)
        Assert.That(wall.Index, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub ClearingSavedDataAsksThenResetsScoresAndKeepsTheWordSettings()
        Global.My.Settings.DictNum = 1
        Global.My.Settings.MinWords = "7"
        Global.My.Settings.MaxWords = "9"
        Global.My.Settings.Name2 = "Zed"
        Global.My.Settings.Score2 = 45.5D
        Dim wall = ShowWallOfFame()
        wall.Index = 4
        ' OnLinkClicked needs a LinkLabelLinkClickedEventArgs that carries one of the label's
        ' links, so the first link is passed.
        Dim clear = Sub() Raise(wall.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(wall.LinkLabel1.Links(0)))

        ' "No" must leave the names, the scores and the shown rank untouched. "Yes" resets the
        ' five names and scores, keeps the list and length settings, and goes back to rank 1.
        Assert.That(Answering(clear, "No"), [Is].EqualTo({"Continue?"}))
        Assert.That(Global.My.Settings.Name2, [Is].EqualTo("Zed"))
        Assert.That(Global.My.Settings.Score2, [Is].EqualTo(45.5D))
        Assert.That(wall.Index, [Is].EqualTo(4))

        Assert.That(Answering(clear, "Yes"), [Is].EqualTo({"Continue?"}))
        Assert.That(Names(), [Is].EqualTo({"Default1", "Default2", "Default3", "Default4", "Default5"}))
        Assert.That(Scores(), [Is].EqualTo({50D, 40D, 30D, 20D, 10D}))
        Assert.That(Global.My.Settings.DictNum, [Is].EqualTo(1))
        Assert.That(Global.My.Settings.MinWords, [Is].EqualTo("7"))
        Assert.That(Global.My.Settings.MaxWords, [Is].EqualTo("9"))
        Assert.That(wall.Index, [Is].EqualTo(1))
    End Sub
End Class

''' <summary>
''' HangManV2.Effects.ApplyBorder as the Wall of Fame calls it, a 20 px border from Snow outside
''' to Gold inside, and with a brush for the border.
''' </summary>
<TestFixture>
Public Class ApplyBorderTests
    ''' <summary>
    ''' One blue picture is shared by every test here; the shared constructor fills it once.
    ''' </summary>
    Private Shared ReadOnly Picture As New Bitmap(60, 40)

    Shared Sub New()
        Using g = Graphics.FromImage(Picture)
            g.Clear(Color.Blue)
        End Using
    End Sub

    Private Shared Sub AssertNear(ByVal actual As Color, ByVal expected As Color, ByVal where As String)
        ' The largest difference over R, G, B and A is compared with 20, which leaves room for
        ' gradient blending.
        Dim off = {Math.Abs(CInt(actual.R) - expected.R), Math.Abs(CInt(actual.G) - expected.G), Math.Abs(CInt(actual.B) - expected.B), Math.Abs(CInt(actual.A) - expected.A)}.Max()
        Assert.That(off, [Is].LessThanOrEqualTo(20), where & ": " & actual.ToString())
    End Sub

    <Test>
    Public Sub FramesThePictureWithTheOuterColourOutsideAndTheInnerColourAgainstIt()
        ' A 20 px border turns 60 x 40 into 100 x 80, with the picture at x 20 to 79 and y 20 to
        ' 59. Each edge entry gives an outer pixel and then the pixel next to the picture.
        Dim framed = New HangManV2.Effects().ApplyBorder(Picture, 20, Color.Snow, Color.Gold, HangManV2.Effects.EdgeStyle.Round)

        Assert.That(framed.Size, [Is].EqualTo(New Size(100, 80)))
        Assert.That(framed.GetPixel(20, 20).ToArgb(), [Is].EqualTo(Color.Blue.ToArgb()))
        Assert.That(framed.GetPixel(79, 59).ToArgb(), [Is].EqualTo(Color.Blue.ToArgb()))
        For Each edge In {({50, 0, 50, 19}), ({0, 40, 19, 40}), ({50, 79, 50, 60}), ({99, 40, 80, 40})}
            AssertNear(framed.GetPixel(edge(0), edge(1)), Color.Snow, "outside at " & edge(0) & "," & edge(1))
            AssertNear(framed.GetPixel(edge(2), edge(3)), Color.Gold, "inside at " & edge(2) & "," & edge(3))
        Next
    End Sub

    <Test>
    Public Sub EachCornerStyleShadesAllFourCornersFromTheInnerColourOutward()
        For Each style In {HangManV2.Effects.EdgeStyle.Mitter, HangManV2.Effects.EdgeStyle.Square, HangManV2.Effects.EdgeStyle.Round}
            Dim framed = New HangManV2.Effects().ApplyBorder(Picture, 20, Color.Snow, Color.Gold, style)
            ' Each corner entry gives the border pixel diagonal to the picture's corner and then
            ' the framed image's own corner pixel.
            For Each corner In {({80, 19, 99, 0}), ({80, 60, 99, 79}), ({19, 60, 0, 79}), ({19, 19, 0, 0})}
                AssertNear(framed.GetPixel(corner(0), corner(1)), Color.Gold, style.ToString() & " against the picture at " & corner(0) & "," & corner(1))
                AssertNear(framed.GetPixel(corner(2), corner(3)), Color.Snow, style.ToString() & " outer corner at " & corner(2) & "," & corner(3))
            Next
        Next
    End Sub

    <Test>
    Public Sub TheGradientBrushFramesThePictureInEveryCornerStyle()
        ' A red-to-red gradient gives every border pixel exactly red, so (50, 10) in the top
        ' border can be matched exactly, and (50, 40) lies in the picture.
        Dim red As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, 100, 80), Color.Red, Color.Red, Drawing2D.LinearGradientMode.Horizontal)
        For Each style In {HangManV2.Effects.EdgeStyle.Mitter, HangManV2.Effects.EdgeStyle.Square, HangManV2.Effects.EdgeStyle.Round}
            Dim framed = New HangManV2.Effects().ApplyBorder(Picture, 20, red, style)

            Assert.That(framed.GetPixel(50, 40).ToArgb(), [Is].EqualTo(Color.Blue.ToArgb()), style.ToString() & " picture")
            Assert.That(framed.GetPixel(50, 10).ToArgb(), [Is].EqualTo(Color.Red.ToArgb()), style.ToString() & " border")
        Next
    End Sub
End Class
