Imports System.Drawing
Imports System.Drawing.Drawing2D
Public Module Reflection
    ''' <summary>
    ''' Creates a reflection on an image supplied in Bmp object.
    ''' </summary>
    ''' <param name="Bmp">A Bitmap object to create reflection on.</param>
    ''' <param name="Depth">Length of the reflection, in pixels</param>
    ''' <param name="Distance">Distance between the image and the reflection</param>
    ''' <param name="StartOpacity">Start opacity of the reflection. 360 yields in solid color</param>
    ''' <param name="EndOpacity">End opacity of the reflection. 360 yields in solid color</param>
    ''' <returns>Bitmap of a reflected image</returns>
    ''' <remarks>The created object has a Height equal to original height + depth + distance</remarks>
    Public Function ApplyReflection(ByVal Bmp As Drawing.Bitmap, ByVal Depth As Integer, ByVal Distance As Integer, ByVal StartOpacity As Integer, ByVal EndOpacity As Integer) As Drawing.Bitmap
        ' Values outside each range are clamped instead of rejected, so any integers are accepted.
        If Depth > Bmp.Height Then Depth = Bmp.Height Else If Depth < 0 Then Depth = 0
        ' The lower bound keeps the output height at least Depth; a negative Distance lays the
        ' reflection over the bottom of the image.
        If Distance < (-1 * Bmp.Height) Then Distance = (-1 * Bmp.Height) Else If Distance > 1000 Then Distance = 1000
        If StartOpacity > 360 Then StartOpacity = 360 Else If StartOpacity < 0 Then StartOpacity = 0
        If EndOpacity > 360 Then EndOpacity = 360 Else If EndOpacity < 0 Then EndOpacity = 0
        ' With no reflection the same Bitmap object is returned, not a new one.
        If Depth = 0 Then Return Bmp
        Dim i, b, x, y As Object
        Dim de As Object
        ' Opacity step per reflected row, e.g. StartOpacity 255, EndOpacity 0, Depth 51 gives 5
        ' less per row.
        Dim difopacity As Decimal = (StartOpacity - EndOpacity) / Depth
        Dim thispixelopacity As Decimal = StartOpacity
        Dim yAddition As Object
        Dim clr As New Color
        Dim Bmp2 As New Bitmap(Bmp.Width, Bmp.Height + Distance + Depth)
        ' Every pixel starts transparent, so the gap between image and reflection stays
        ' see-through.
        For i = 0 To Bmp2.Width - 1
            For b = 0 To Bmp2.Height - 1
                Bmp2.SetPixel(i, b, Drawing.Color.Transparent)
            Next b
        Next i
        ' The image is copied before the reflection is drawn, so with a negative Distance the
        ' reflection rows win where they overlap.
        For x = 0 To Bmp.Width - 1
            For y = 0 To Bmp.Height - 1
                Bmp2.SetPixel(x, y, Bmp.GetPixel(x, y))
            Next y
        Next x
        For b = 1 To Depth
            For i = 0 To Bmp.Width - 1
                ' Row b = 1 reads the bottom source row and writes it to row Height + Distance,
                ' mirroring downward.
                de = b + Bmp.Height + Distance - 1
                clr = Bmp.GetPixel(i, Bmp.Height - b)
                ' Opacity 255 keeps the source alpha and lower values subtract from it, e.g. alpha
                ' 255 at opacity 200 gives 200; opacity above 255 raises partly transparent pixels
                ' toward solid.
                yAddition = clr.A - (255 - thispixelopacity)
                If yAddition < 0 Then yAddition = 0
                If yAddition > 255 Then yAddition = 255
                Bmp2.SetPixel(i, de, Drawing.Color.FromArgb(yAddition, clr.R, clr.G, clr.B))
            Next i
            thispixelopacity -= difopacity
            ' When StartOpacity is below EndOpacity the step is negative and opacity rises; the
            ' alpha clamp above keeps it within 0 to 255.
            If thispixelopacity < 0 Then thispixelopacity = 0
        Next b
        Return Bmp2
    End Function
    ''' <summary>
    ''' Creates a fade on the bitmap in 4 directions
    ''' </summary>
    ''' <param name="bmp2">Bitmap object to process</param>
    ''' <param name="length">Length of the fade, in pixels</param>
    ''' <returns>Bitmap of an image with a fade</returns>
    Public Function CreateFade(ByVal bmp2 As Drawing.Bitmap, ByVal length As Decimal) As Drawing.Bitmap
        Dim i, b As Object
        If length > bmp2.Height / 2 Then
            length = bmp2.Height / 2
        End If
        If length > bmp2.Width / 2 Then
            length = bmp2.Width / 2
        End If
        ' A fade of no length leaves the picture as it is.
        If length = 0 Then Return bmp2
        ' Alpha step per column or row, e.g. length 51 gives 5.
        Dim opaq As Decimal = 255 / length
        Dim defaultopacity As Decimal = 0
        Dim clr As New Color
        For i = 0 To length
            For b = 0 To bmp2.Height - 1
                clr = bmp2.GetPixel(i, b)
                ' The b range narrows with i, so corners are split diagonally between the two
                ' edges they touch.
                If b >= i And b <= bmp2.Height - i Then bmp2.SetPixel(i, b, Drawing.Color.FromArgb(defaultopacity, clr))
            Next
            defaultopacity += opaq
        Next i
        defaultopacity = 0
        For b = 0 To length
            For i = 0 To bmp2.Width - 1
                clr = bmp2.GetPixel(i, b)
                If i >= b And i <= bmp2.Width - b Then bmp2.SetPixel(i, b, Drawing.Color.FromArgb(defaultopacity, clr.R, clr.G, clr.B))
            Next
            defaultopacity += opaq
        Next
        defaultopacity = 255
        For i = bmp2.Width - length - 1 To bmp2.Width - 1
            For b = 0 To bmp2.Height - 1
                clr = bmp2.GetPixel(i, b)
                If b >= bmp2.Width - i And b <= bmp2.Height - (bmp2.Width - i) Then bmp2.SetPixel(i, b, Drawing.Color.FromArgb(defaultopacity, clr))
            Next
            defaultopacity -= opaq
        Next
        defaultopacity = 255
        For b = bmp2.Height - length - 1 To bmp2.Height - 1
            For i = 0 To bmp2.Width - 1
                If i >= bmp2.Height - b And i <= bmp2.Width - (bmp2.Height - b) Then
                    clr = bmp2.GetPixel(i, b)
                    bmp2.SetPixel(i, b, Drawing.Color.FromArgb(defaultopacity, clr))
                End If
            Next
            defaultopacity -= opaq
        Next
        Return bmp2
    End Function


    ''' <summary>
    ''' Sets image's opacity to value specified in Opacity parameter
    ''' </summary>
    ''' <param name="Bmp">Bitmap to process</param>
    ''' <param name="Opacity">Opacity value</param>
    ''' <returns>Processed Bitmap</returns>
    Public Function SetOpacity(ByVal Bmp As Drawing.Bitmap, ByVal Opacity As Integer) As Drawing.Bitmap
        Dim i, y As Object
        Dim clr As New Color
        For i = 0 To Bmp.Width - 1
            For y = 0 To Bmp.Height - 1
                clr = Bmp.GetPixel(i, y)
                ' Opacity must be 0 to 255 or FromArgb throws.
                Bmp.SetPixel(i, y, Drawing.Color.FromArgb(Opacity, clr.R, clr.G, clr.B))
            Next
        Next
        Return Bmp
    End Function


    ''' <summary>
    ''' Applies color thresholding to image
    ''' </summary>
    ''' <param name="bmp">Bitmap object to process</param>
    ''' <param name="clr">Color to set transparent</param>
    ''' <param name="range">Specifies color range, in percentage to the color specified in "clr" parameter, 255 = 100%</param>
    ''' <returns>Processed image</returns>
    Public Function SetTransparent(ByVal bmp As Drawing.Bitmap, ByVal clr As Drawing.Color, ByVal range As Integer) As Drawing.Bitmap
        Dim rr, gg, bb As Integer
        Dim clrb As New Color
        Dim i, b As Object
        For i = 0 To bmp.Width - 1
            For b = 0 To bmp.Height - 1
                clrb = bmp.GetPixel(i, b)
                If clrb.R > clr.R Then rr = clrb.R - clr.R Else rr = clr.R - clrb.R
                If clrb.B > clr.B Then bb = clrb.B - clr.B Else bb = clr.B - clrb.B
                If clrb.G > clr.G Then gg = clrb.G - clr.G Else gg = clr.G - clrb.G
                If rr < 0 Then rr = -1 * rr
                If bb < 0 Then bb = -1 * bb
                If gg < 0 Then gg = gg * -1
                ' Each channel is tested separately and alpha is ignored, e.g. clr (200,100,50)
                ' with range 10 clears (205,95,60).
                If rr <= range And bb <= range And gg <= range Then
                    bmp.SetPixel(i, b, Color.Transparent)
                Else
                    bmp.SetPixel(i, b, clrb)
                End If
            Next
        Next
        Return bmp
    End Function

End Module
