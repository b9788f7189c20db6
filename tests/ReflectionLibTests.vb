Imports ReflectionLib

''' <summary>
''' The four functions of ReflectionLib as a caller uses them.
''' </summary>
<TestFixture>
Public Class ReflectionLibTests

    ''' <summary>
    ''' A 10 x 10 opaque picture whose row y has red y * 20.
    ''' </summary>
    Private Shared Function Rows() As Bitmap
        ' The red channel tells the rows apart: row 0 has 0 and row 9 has 180.
        Dim picture As New Bitmap(10, 10)
        For y = 0 To 9
            For x = 0 To 9
                picture.SetPixel(x, y, Color.FromArgb(255, y * 20, 100, 50))
            Next
        Next
        Return picture
    End Function

    Private Shared Function Red(ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim picture As New Bitmap(width, height)
        Using g = Graphics.FromImage(picture)
            g.Clear(Color.Red)
        End Using
        Return picture
    End Function

    <Test>
    Public Sub ApplyReflectionMirrorsTheBottomRowsBelowAGapWithFallingOpacity()
        Dim picture = Rows()
        ' A reflection height of 0 hands back the very same Bitmap instance.
        Assert.That(Reflection.ApplyReflection(picture, 0, 2, 255, 0), [Is].SameAs(picture))

        ' As the asserts read the arguments, there are 4 reflected rows below a 2-row gap, fading
        ' from 255 to 0. The height is therefore 10 + 2 + 4 = 16.
        Dim reflected = Reflection.ApplyReflection(picture, 4, 2, 255, 0)

        Assert.That(reflected.Size, [Is].EqualTo(New Size(10, 16)))
        Assert.That(reflected.GetPixel(3, 9), [Is].EqualTo(picture.GetPixel(3, 9)))
        Assert.That(reflected.GetPixel(3, 10).A, [Is].EqualTo(0))
        Assert.That(reflected.GetPixel(3, 11).A, [Is].EqualTo(0))
        Dim alphas As New List(Of Integer)
        For b = 1 To 4
            Dim mirrored = reflected.GetPixel(3, 11 + b)
            ' The rows are mirrored: y = 12 holds row 9 (red 180), and y = 15 holds row 6 (red
            ' 120).
            Assert.That(mirrored.R, [Is].EqualTo((10 - b) * 20), "reflected row " & b)
            alphas.Add(mirrored.A)
        Next
        Assert.That(alphas(0), [Is].EqualTo(255))
        Assert.That(alphas, [Is].Ordered.Descending.And.Unique)
    End Sub

    <Test>
    Public Sub CreateFadeClearsTheEdgesAndKeepsTheCentre()
        ' With a 10 px fade on a 40 x 40 picture, the middle of each edge is clear, the pixel 5 px
        ' in is about half opaque, and the centre is untouched.
        Dim faded = Reflection.CreateFade(Red(40, 40), 10)

        For Each edge In {New Point(0, 20), New Point(20, 0), New Point(39, 20), New Point(20, 39)}
            Assert.That(faded.GetPixel(edge.X, edge.Y).A, [Is].EqualTo(0), edge.ToString())
        Next
        Assert.That(faded.GetPixel(5, 20).A, [Is].InRange(100, 155))
        Assert.That(faded.GetPixel(20, 20).ToArgb(), [Is].EqualTo(Color.Red.ToArgb()))

        ' A 20 px fade is longer than half of both sides of a 10 x 30 picture, and the two side
        ' columns must still come out clear.
        Dim narrow = Reflection.CreateFade(Red(10, 30), 20)
        Assert.That(narrow.GetPixel(0, 15).A, [Is].EqualTo(0), "a fade longer than half of both sides")
        Assert.That(narrow.GetPixel(9, 15).A, [Is].EqualTo(0), "a fade longer than half of both sides")

        Assert.That(Reflection.CreateFade(Rows(), 0).GetPixel(0, 5), [Is].EqualTo(Rows().GetPixel(0, 5)), "no fade")
    End Sub

    <Test>
    Public Sub SetOpacityGivesEveryPixelTheAlphaAndKeepsItsColour()
        ' Only alpha changes: row 0 stays (0, 100, 50) and row 9 stays (180, 100, 50), both at
        ' alpha 100.
        Dim see = Reflection.SetOpacity(Rows(), 100)

        Assert.That(see.GetPixel(0, 0), [Is].EqualTo(Color.FromArgb(100, 0, 100, 50)))
        Assert.That(see.GetPixel(9, 9), [Is].EqualTo(Color.FromArgb(100, 180, 100, 50)))
    End Sub

    <Test>
    Public Sub SetTransparentClearsColoursWithinRangeAndKeepsTheOthers()
        ' Against the key (200, 100, 50) with range 10, the first two colours are off by exactly
        ' 10 in some channels and are cleared. The last two are off by 11 in one channel and are
        ' kept, so the range is inclusive.
        Dim colours = {Color.FromArgb(210, 100, 50), Color.FromArgb(200, 90, 60), Color.FromArgb(200, 100, 61), Color.FromArgb(189, 100, 50)}
        Dim picture As New Bitmap(4, 1)
        For x = 0 To 3
            picture.SetPixel(x, 0, colours(x))
        Next

        Dim cut = Reflection.SetTransparent(picture, Color.FromArgb(200, 100, 50), 10)

        Assert.That(cut.GetPixel(0, 0).A, [Is].EqualTo(0))
        Assert.That(cut.GetPixel(1, 0).A, [Is].EqualTo(0))
        Assert.That(cut.GetPixel(2, 0), [Is].EqualTo(colours(2)))
        Assert.That(cut.GetPixel(3, 0), [Is].EqualTo(colours(3)))
    End Sub
End Class
