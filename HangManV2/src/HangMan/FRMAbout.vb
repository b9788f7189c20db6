' An About window that fills three labels from the assembly info, centers them, then builds its
' background image. CreateBackground paints a five-color diagonal gradient and then draws a tile
' behind each control; GetRect sizes each tile and SetColor fills it before ReflectionLib's
' CreateFade processes it. The tiles follow the controls' current positions, so the background is
' built after the labels move.
Namespace HangMan
Public Class FRMAbout

    Private Sub FRMAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl3.Text = My.Application.Info.Copyright
        lbl2.Text = "Company: " + My.Application.Info.CompanyName
        lbl4.Text = "Product: " + My.Application.Info.ProductName
        ' Floating division is converted to Integer: a 300-wide form and 101-wide label give 99.5,
        ' which rounds to 100.
        lbl2.Location = New Point(Me.Width / 2 - lbl2.Width / 2, lbl2.Location.Y)
        lbl3.Location = New Point(Me.Width / 2 - lbl3.Width / 2, lbl3.Location.Y)
        lbl4.Location = New Point(Me.Width / 2 - lbl4.Width / 2, lbl4.Location.Y)
        ' Called last so that GetRect reads the centered label positions.
        Me.CreateBackground()
    End Sub
    Sub CreateBackground()
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim R1 As Rectangle = GetRect(pb1, 50)
        Dim R2 As Rectangle = GetRect(lbl1, 60)
        Dim R3 As Rectangle = GetRect(lbl2, 40)
        Dim R4 As Rectangle = GetRect(lbl3, 40)
        Dim R5 As Rectangle = GetRect(lbl4, 40)
        Dim R6 As Rectangle = GetRect(lbl5, 40)
        Dim R7 As Rectangle = GetRect(Button1, 20)
        Dim rRi As New Bitmap(R1.Width, R1.Height)
        Dim rRii As New Bitmap(R2.Width, R2.Height)
        Dim rRiii As New Bitmap(R3.Width, R3.Height)
        Dim rRiv As New Bitmap(R4.Width, R4.Height)
        Dim rRv As New Bitmap(R5.Width, R5.Height)
        Dim rRvi As New Bitmap(R6.Width, R6.Height)
        Dim RRvii As New Bitmap(R7.Width, R7.Height)

        rRi = ReflectionLib.Reflection.CreateFade(SetColor(rRi, pb1.BackColor), 25)
        rRii = ReflectionLib.Reflection.CreateFade(SetColor(rRii, lbl1.BackColor), 30)
        rRiii = ReflectionLib.Reflection.CreateFade(SetColor(rRiii, lbl2.BackColor), 20)
        rRiv = ReflectionLib.Reflection.CreateFade(SetColor(rRiv, lbl3.BackColor), 20)
        rRv = ReflectionLib.Reflection.CreateFade(SetColor(rRv, lbl4.BackColor), 20)
        rRvi = ReflectionLib.Reflection.CreateFade(SetColor(rRvi, lbl5.BackColor), 20)
        ' Unlike the other tiles, the button tile uses fixed green instead of the control's
        ' BackColor.
        RRvii = ReflectionLib.Reflection.CreateFade(SetColor(RRvii, Color.Green), 10)

        Dim gR As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim blend As New Drawing2D.ColorBlend

        blend.Colors = New Color() {Color.Blue, Color.Yellow, Color.Crimson, Color.Cyan, Color.BurlyWood}
        blend.Positions() = New Single() {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}

        ' InterpolationColors replaces the Black/White endpoints, placing the five blend colors at
        ' quarter steps along a 66-degree axis.
        Dim grLG As New Drawing2D.LinearGradientBrush(gR, Color.Black, Color.White, 66.0F)
        grLG.InterpolationColors = blend

        ' The gradient is painted first so the tiles drawn next sit on top of it.
        g.FillRectangle(grLG, New Rectangle(0, 0, Me.Width, Me.Height))
        g.DrawImage(rRi, R1.Location)
        g.DrawImage(rRii, R2.Location)
        g.DrawImage(rRiii, R3.Location)
        g.DrawImage(rRiv, R4.Location)
        g.DrawImage(rRv, R5.Location)
        g.DrawImage(rRvi, R6.Location)
        g.DrawImage(RRvii, R7.Location)
        g.Dispose() : grLG.Dispose()
        ' bmp is not disposed because the form keeps it as its BackgroundImage.
        rRi.Dispose() : rRii.Dispose() : rRiii.Dispose() : rRiv.Dispose() : rRv.Dispose() : rRvi.Dispose() : RRvii.Dispose()
        Me.BackgroundImage = bmp
    End Sub
    Public Function GetRect(ByVal c As Control, ByVal extra As Integer) As Rectangle
        Dim r As Rectangle
        ' Example: extra 50 on a control at (100, 30) sized 80x20 gives (75, 5, 130, 70).
        Dim I As Double = extra / 2
        r = New Rectangle(c.Location.X - I, c.Location.Y - I, c.Width + extra, c.Height + extra)
        Return r
    End Function
    ''' <summary>
    ''' Fills the bitmap in place and returns the same instance, so the call can be nested in
    ''' CreateFade.
    ''' </summary>
    Public Function SetColor(ByVal bmp As Bitmap, ByVal clr As Color) As Bitmap
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim sbr As SolidBrush = New SolidBrush(Color.Black)
        sbr.Color = clr
        g.FillRectangle(sbr, New Rectangle(0, 0, bmp.Width, bmp.Height))
        g.Dispose() : sbr.Dispose()
        Return bmp
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
End Namespace
