' Sets every pixel of the given bitmap to the supplied alpha in place, keeping its RGB, and
' returns that same bitmap.
Namespace HangMan

Module IMGS
    Function EditOpacity(ByVal bmp As Bitmap, ByVal Alpha As Integer) As Bitmap
        Dim c As New Color()
        For i = 0 To bmp.Width - 1
            For j = 0 To bmp.Height - 1
                c = bmp.GetPixel(i, j)
                bmp.SetPixel(i, j, Color.FromArgb(Alpha, c.R, c.G, c.B))
            Next j
        Next i
        Return bmp
    End Function
End Module

End Namespace
