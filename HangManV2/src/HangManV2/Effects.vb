' Draws a frame around a source bitmap by returning a new bitmap that is larger by twice the
' border width in each dimension. The overloads are chosen by the border parameter type: a linear
' gradient brush, a solid color, or an outer and inner color pair. The completed overloads draw
' the source inset by the border width, so the margin left around it becomes the border. EdgeStyle
' selects how the corners are shaped. Every returned bitmap is a new object that the caller must
' dispose.
Namespace HangManV2
Class Effects

    ''' <summary>
    ''' Read only by the final overload, where Gradient selects the branch that builds linear
    ''' gradient brushes.
    ''' </summary>
    Enum BorderStyle
        Gradient = 1
        Solid = 2
    End Enum
    Enum EdgeStyle
        Mitter = 0
        Square = 1
        Round = 2
    End Enum
    Enum Lighting
        None = 1
        Top = 2
        Right = 3
        Left = 4
        Bottom = 5
        TopRight = 6
        TopLeft = 7
        BottomRight = 8
        BottomLeft = 9
    End Enum

    ''' <summary>
    ''' Fills the whole canvas with the caller's brush and draws the source on top of it. The
    ''' brush's own rectangle, not the canvas, decides where its gradient falls. Round shades the
    ''' area outside a rounded outline and returns TempBitmap; OutputBitmap only supplies the
    ''' dimensions.
    ''' </summary>
    Function ApplyBorder(ByVal Bitmap As Bitmap, ByVal BorderWidth As Integer, ByVal Brush As System.Drawing.Drawing2D.LinearGradientBrush, ByVal EdgeStyle As EdgeStyle) As Bitmap

        ' For example, a 100x50 source with BorderWidth 5 gives a 110x60 canvas.
        Dim OutputBitmap As Bitmap = New Bitmap(Bitmap.Width + (2 * BorderWidth), (Bitmap.Height + (2 * BorderWidth)))

        Dim TempBitmap As Bitmap = New Bitmap(OutputBitmap.Width, OutputBitmap.Height)
        Dim TempGraphics As Graphics = Graphics.FromImage(TempBitmap)

        TempGraphics.FillRectangle(Brush, New Rectangle(0, 0, TempBitmap.Width, TempBitmap.Height))

        ' Square and Mitter give the same result here: sharp corners with the brush fill showing
        ' around the image.
        If EdgeStyle = EdgeStyle.Square Or EdgeStyle = EdgeStyle.Mitter Then

            TempGraphics.DrawImage(Bitmap, BorderWidth, BorderWidth)

        ElseIf EdgeStyle = EdgeStyle.Round Then

            ' Traces a rounded rectangle over the full canvas, counterclockwise from the
            ' top-right. Each corner is a 90 degree arc of diameter 2*BorderWidth, and straight
            ' edges join the arcs.
            Dim GradientPath As New System.Drawing.Drawing2D.GraphicsPath
            GradientPath.StartFigure()
            GradientPath.AddArc(OutputBitmap.Width - (2 * BorderWidth), 0, BorderWidth * 2, BorderWidth * 2, 0, -90)
            GradientPath.AddLine(OutputBitmap.Width - BorderWidth, 0, BorderWidth, 0)
            GradientPath.AddArc(0, 0, BorderWidth * 2, BorderWidth * 2, 270, -90)
            GradientPath.AddLine(0, BorderWidth, 0, OutputBitmap.Height - BorderWidth)
            GradientPath.AddArc(0, OutputBitmap.Height - (BorderWidth * 2), BorderWidth * 2, BorderWidth * 2, 180, -90)
            GradientPath.AddLine(BorderWidth, OutputBitmap.Height, OutputBitmap.Width - BorderWidth, OutputBitmap.Height)
            GradientPath.AddArc(OutputBitmap.Width - (BorderWidth * 2), OutputBitmap.Height - (BorderWidth * 2), BorderWidth * 2, BorderWidth * 2, 90, -90)
            GradientPath.AddLine(OutputBitmap.Width, OutputBitmap.Height - BorderWidth, OutputBitmap.Width, BorderWidth)
            GradientPath.CloseFigure()

            Dim GradientBrush As Drawing2D.PathGradientBrush = New Drawing2D.PathGradientBrush(GradientPath)

            ' Create Temp Bitmap for Gradient Shading
            Dim IntermidiateBitmap As Bitmap = New Bitmap(OutputBitmap.Width, OutputBitmap.Height)
            Dim Graphics As Graphics = Graphics.FromImage(IntermidiateBitmap)

            ' White at alpha 152 is set one pixel at a time, so the cost grows with area: a 110x60
            ' canvas takes 6600 SetPixel calls.
            Dim LightColor As Color = Color.FromArgb(152, Color.White)

            For i = 0 To IntermidiateBitmap.Width - 1
                For j = 0 To IntermidiateBitmap.Height - 1
                    IntermidiateBitmap.SetPixel(i, j, LightColor)
                Next
            Next

            ' The center and surround colors are both black, so the whole interior of the path
            ' becomes black. Only the corners outside the rounded outline keep the translucent
            ' white.
            GradientBrush.CenterPoint = New Point(BorderWidth + 1, 2)
            GradientBrush.CenterColor = Color.Black
            GradientBrush.SurroundColors = New Color() {Color.Black}

            Graphics.FillRectangle(GradientBrush, New Rectangle(0, 0, OutputBitmap.Width, OutputBitmap.Height))

            ' Clears the black interior so that only the translucent corner pieces remain to lay
            ' over the brush fill.
            IntermidiateBitmap.MakeTransparent(Color.Black)

            ' Order matters: the corner overlay goes onto the fill first, then the source on top,
            ' so the image itself is never tinted.
            TempGraphics.DrawImage(IntermidiateBitmap, 0, 0)
            TempGraphics.DrawImage(Bitmap, BorderWidth, BorderWidth)

            ' Makes transparent only those pixels whose value exactly equals ARGB(152, white).
            TempBitmap.MakeTransparent(Color.FromArgb(152, Color.White))

            GradientPath.Dispose() : GradientBrush.Dispose() : Graphics.Dispose() : IntermidiateBitmap.Dispose()

        End If

        ' OutputBitmap served only for sizing. Ownership of TempBitmap passes to the caller.
        TempGraphics.Dispose() : OutputBitmap.Dispose()
        Return TempBitmap

    End Function

    Function ApplyBorder(ByVal Bitmap As Bitmap, ByVal BorderWidth As Integer, ByVal Brush As System.Drawing.Drawing2D.HatchBrush, ByVal EdgeStyle As EdgeStyle) As Bitmap

        ' This Bitmap constructor stretches the source to the enlarged size instead of padding
        ' around it.
        Dim OutputBitmap As Bitmap = New Bitmap(Bitmap, Bitmap.Width + (2 * BorderWidth), (Bitmap.Height + (2 * BorderWidth)))

    End Function
    ''' <summary>
    ''' Paints the whole canvas in BorderColor and draws the source over its center. The uncovered
    ''' margin, BorderWidth pixels wide, is the border.
    ''' </summary>
    Function ApplyBorder(ByVal Bitmap As Bitmap, ByVal BorderWidth As Integer, ByVal BorderColor As Color, ByVal EdgeStyle As EdgeStyle) As Bitmap

        Dim OutputBitmap As Bitmap = New Bitmap(Bitmap.Width + (2 * BorderWidth), (Bitmap.Height + (2 * BorderWidth)))
        Dim OutputGraphics As Graphics = Graphics.FromImage(OutputBitmap)
        Dim Brush As SolidBrush = New SolidBrush(BorderColor)
        OutputGraphics.FillRectangle(Brush, New Rectangle(0, 0, OutputBitmap.Width, OutputBitmap.Height))
        OutputGraphics.DrawImage(Bitmap, BorderWidth, BorderWidth)
        OutputGraphics.Dispose() : Brush.Dispose()
        Return OutputBitmap

    End Function
    ''' <summary>
    ''' Builds a bevel: four gradient strips run from OuterColor at the outer edge to InnerColor
    ''' beside the image. One corner tile, shaped by EdgeStyle, is rotated and stamped into each of
    ''' the four corners.
    ''' </summary>
    Function ApplyBorder(ByVal Bitmap As Bitmap, ByVal BorderWidth As Integer, ByVal OuterColor As Color, ByVal InnerColor As Color, ByVal EdgeStyle As EdgeStyle) As Bitmap

        Dim OutputBitmap As Bitmap = New Bitmap(Bitmap.Width + (2 * BorderWidth), (Bitmap.Height + (2 * BorderWidth)))


        ' The start and end colors are swapped for the bottom and right brushes so that OuterColor
        ' always lies on the outer edge. The top strip runs from Outer at y=0 to Inner at
        ' y=BorderWidth.
        Dim LinearGradientBrush1 As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, OutputBitmap.Width, BorderWidth), OuterColor, InnerColor, Drawing2D.LinearGradientMode.Vertical)
        Dim LinearGradientBrush2 As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, BorderWidth, OutputBitmap.Height), OuterColor, InnerColor, Drawing2D.LinearGradientMode.Horizontal)
        Dim LinearGradientBrush3 As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Rectangle(0, OutputBitmap.Height - BorderWidth, OutputBitmap.Width, BorderWidth), InnerColor, OuterColor, Drawing2D.LinearGradientMode.Vertical)
        Dim LinearGradientBrush4 As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Rectangle(OutputBitmap.Width - BorderWidth, 0, BorderWidth, OutputBitmap.Height), InnerColor, OuterColor, Drawing2D.LinearGradientMode.Horizontal)

        Dim OutputGraphics As Graphics = Graphics.FromImage(OutputBitmap)
        OutputGraphics.DrawImage(Bitmap, BorderWidth, BorderWidth)

        ' Each strip is shorter than its side by 2*BorderWidth, which leaves a BorderWidth square
        ' at every corner for the tile.
        OutputGraphics.FillRectangle(LinearGradientBrush1, New RectangleF(BorderWidth, 0, OutputBitmap.Width - (2 * BorderWidth), BorderWidth))
        OutputGraphics.FillRectangle(LinearGradientBrush2, New Rectangle(0, BorderWidth, BorderWidth, OutputBitmap.Height - (2 * BorderWidth)))
        OutputGraphics.FillRectangle(LinearGradientBrush4, New Rectangle(OutputBitmap.Width - BorderWidth, BorderWidth, BorderWidth, OutputBitmap.Height - (2 * BorderWidth)))
        OutputGraphics.FillRectangle(LinearGradientBrush3, New Rectangle(BorderWidth, OutputBitmap.Height - BorderWidth, OutputBitmap.Width - (2 * BorderWidth), BorderWidth))

        Dim BorderBitmap As Bitmap = New Bitmap(BorderWidth, BorderWidth)
        Dim BorderGraphics As Graphics = Graphics.FromImage(BorderBitmap)

        If EdgeStyle = EdgeStyle.Mitter Then

            Dim GradientPath As New System.Drawing.Drawing2D.GraphicsPath
            ' The triangle covers the half of the tile below its diagonal. Its center point
            ' (0,BorderWidth) carries InnerColor, and pixels outside the triangle are left blank.
            GradientPath.AddPolygon(New Point() {New Point(0, 0), New Point(BorderWidth, BorderWidth), New Point(0, BorderWidth)})
            Dim GradientBrush As Drawing2D.PathGradientBrush = New Drawing2D.PathGradientBrush(GradientPath)
            GradientBrush.CenterColor = InnerColor
            GradientBrush.SurroundColors = New Color() {OuterColor}
            GradientBrush.CenterPoint = New Point(0, BorderWidth)
            BorderGraphics.FillRectangle(GradientBrush, New Rectangle(0, 0, BorderBitmap.Width, BorderBitmap.Height))
            GradientPath.Dispose() : GradientBrush.Dispose()

        ElseIf EdgeStyle = EdgeStyle.Round Then

            Dim GradientPath As New System.Drawing.Drawing2D.GraphicsPath
            ' Circle of radius BorderWidth centered at (-1,BorderWidth), so the tile shows roughly
            ' its upper-right quadrant. The color fades from InnerColor at the center to
            ' OuterColor at the rim.
            Dim Rectangle As Rectangle = New Rectangle(-1 * BorderWidth - 1, 0, BorderWidth * 2, BorderWidth * 2)
            GradientPath.AddArc(Rectangle, 0, 360)
            Dim GradientBrush As Drawing2D.PathGradientBrush = New Drawing2D.PathGradientBrush(GradientPath)
            GradientBrush.CenterColor = InnerColor
            GradientBrush.SurroundColors = New Color() {OuterColor}
            GradientBrush.CenterPoint = New Point(0, BorderWidth)
            BorderGraphics.FillRectangle(GradientBrush, New Rectangle(0, 0, BorderBitmap.Width, BorderBitmap.Height))
            GradientPath.Dispose() : GradientBrush.Dispose()

        ElseIf EdgeStyle = EdgeStyle.Square Then

            Dim GradientPath As New System.Drawing.Drawing2D.GraphicsPath
            ' The gradient fills the whole square tile, shading from the bottom-left corner
            ' outward.
            GradientPath.AddPolygon(New Point() {New Point(0, 0), New Point(BorderWidth, 0), New Point(BorderWidth, BorderWidth), New Point(0, BorderWidth)})
            Dim GradientBrush As Drawing2D.PathGradientBrush = New Drawing2D.PathGradientBrush(GradientPath)
            GradientBrush.CenterColor = InnerColor
            GradientBrush.SurroundColors = New Color() {OuterColor}
            GradientBrush.CenterPoint = New Point(0, BorderWidth)
            BorderGraphics.FillRectangle(GradientBrush, New Rectangle(0, 0, BorderBitmap.Width, BorderBitmap.Height))
            GradientPath.Dispose() : GradientBrush.Dispose()

        End If

        ' The tile's inner point starts at the bottom-left, which faces the image from the
        ' top-right corner. Each clockwise 90 degree turn moves that point to face the image at
        ' the next corner (bottom-right, bottom-left, top-left), so the draw order must match the
        ' rotations.
        OutputGraphics.DrawImage(BorderBitmap, New Point(OutputBitmap.Width - BorderWidth, 0))
        BorderBitmap.RotateFlip(RotateFlipType.Rotate90FlipNone)
        OutputGraphics.DrawImage(BorderBitmap, New Point(OutputBitmap.Width - BorderWidth, OutputBitmap.Height - BorderWidth))
        BorderBitmap.RotateFlip(RotateFlipType.Rotate90FlipNone)
        OutputGraphics.DrawImage(BorderBitmap, New Point(0, OutputBitmap.Height - BorderWidth))
        BorderBitmap.RotateFlip(RotateFlipType.Rotate90FlipNone)
        OutputGraphics.DrawImage(BorderBitmap, New Point(0, 0))
        OutputGraphics.Dispose() : BorderGraphics.Dispose() : BorderBitmap.Dispose()
        LinearGradientBrush1.Dispose() : LinearGradientBrush2.Dispose() : LinearGradientBrush3.Dispose() : LinearGradientBrush4.Dispose()

        Return OutputBitmap

    End Function

    ''' <summary>
    ''' The output starts from the source stretched to the enlarged size. It also prepares strip
    ''' bitmaps for the top border (full width, BorderWidth tall) and the right border (BorderWidth
    ''' wide, full height).
    ''' </summary>
    Function ApplyBorder(ByVal Bitmap As Bitmap, ByVal BorderWidth As Integer, ByVal LightColor As Color, ByVal DarkColor As Color, ByVal Lighting As Lighting, ByVal EdgeStyle As EdgeStyle, ByVal BorderStyle As BorderStyle) As Bitmap

        Dim OutputBitmap As Bitmap = New Bitmap(Bitmap, Bitmap.Width + (2 * BorderWidth), (Bitmap.Height + (2 * BorderWidth)))
        Dim TempTopBitmap As Bitmap = New Bitmap(OutputBitmap.Width, BorderWidth)
        Dim TempRightBitmap As Bitmap = New Bitmap(BorderWidth, OutputBitmap.Height)

        If BorderStyle = BorderStyle.Gradient Then

            ' The top brush shades vertically from LightColor at the top of the strip to DarkColor
            ' at its bottom. The right brush shades horizontally from LightColor on its left to
            ' DarkColor on its right.
            Dim TempTopLinearGradientBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, TempTopBitmap.Width, TempTopBitmap.Height), LightColor, DarkColor, Drawing2D.LinearGradientMode.Vertical)
            Dim TempRightLinearGradientBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, TempRightBitmap.Width, TempRightBitmap.Height), LightColor, DarkColor, Drawing2D.LinearGradientMode.Horizontal)

        End If

    End Function

End Class
End Namespace
