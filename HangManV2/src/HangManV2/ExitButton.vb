' Paints a red close-style button face into a bitmap and installs it as the control's background
' image. There are three looks, chosen by mouse events: plain on load and mouse leave, a
' lighter-edged hover look on enter, and a dark pressed look on mouse down and click. Each drawing
' method builds its own rounded 20×20 outline, fills it with a path gradient, draws a white cross,
' and turns the leftover light-gray corners transparent.
Option Explicit On

Imports System
Imports System.Drawing.Drawing2D
Namespace HangManV2
Public Class ExitButton

    Private Sub ExitButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Redraw()
    End Sub

    ''' <summary>
    ''' Draws the plain look. All geometry is fixed at 20 by 20 pixels, so any larger area stays
    ''' light gray and later becomes transparent.
    ''' </summary>
    Sub Redraw()
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        'background
        g.FillRectangle(Brushes.LightGray, New Rectangle(0, 0, bmp.Width, bmp.Height))

        ' Rounded square with corner radius 5: each 10×10 arc sits in a corner and the lines join
        ' them. For example, the top edge runs from x=5 to x=15 between the two top arcs.
        Dim outline As New GraphicsPath
        outline.AddArc(New Rectangle(0, 0, 10, 10), 180, 90)
        outline.AddLine(5, 0, 15, 0)
        outline.AddArc(New Rectangle(9, 0, 10, 10), 270, 90)
        outline.AddLine(20, 5, 20, 15)
        outline.AddArc(New Rectangle(9, 9, 10, 10), 0, 90)
        outline.AddLine(15, 20, 5, 20)
        outline.AddArc(New Rectangle(0, 9, 10, 10), 90, 90)
        outline.AddLine(0, 15, 0, 5)

        'Start Red Button Gradient
        Dim pgb As New PathGradientBrush(outline)
        ' For a path gradient brush, position 0 is the outline and 1 is the center point. So the
        ' face stays red up to 80% of the way in and shades to salmon at (10,10).
        Dim colors As ColorBlend = New ColorBlend()
        With colors
            .Colors = New Color() {Color.Red, Color.Red, Color.Salmon}
            .Positions = New Single() {0.0F, 0.8F, 1.0F}
        End With
        pgb.InterpolationColors = colors
        pgb.CenterPoint = New Point(10, 10)
        ' End Red Button Gradient

        'apply the Gradient brush
        g.FillRectangle(pgb, New Rectangle(0, 0, Me.Width, Me.Height))

        Dim pc As New Pen(Color.Snow) : pc.Width = 3
        Dim pb As New Pen(Color.Black) : pb.Width = 3

        ' The cross is drawn twice, the second copy one pixel down and right, which thickens the
        ' 3-pixel strokes into a heavier X.
        g.DrawLine(pc, 4, 4, 14, 14)
        g.DrawLine(pc, 4, 14, 14, 4)

        g.DrawLine(pc, 5, 5, 15, 15)
        g.DrawLine(pc, 5, 15, 15, 5)

        ' The gradient paints only inside the outline, so exact LightGray survives only at the
        ' rounded corners and beyond 20×20, and only those pixels become transparent.
        bmp.MakeTransparent(Color.LightGray)
        g.Dispose() : pgb.Dispose() : outline.Dispose() : pc.Dispose() : pb.Dispose()
        ' The old image is disposed only after the new bitmap is assigned, so the control never
        ' holds a disposed image.
        Dim Shown As Image = Me.BackgroundImage
        Me.BackgroundImage = bmp
        If Shown IsNot Nothing Then Shown.Dispose()
    End Sub


    ''' <summary>
    ''' Hover look: the same outline and cross as Redraw, but the blend is reversed, with salmon at
    ''' the edge deepening to red toward the center.
    ''' </summary>
    Sub DrawHover()
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        'background
        For x As Object = 0 To Me.Width - 1
            For y As Object = 0 To Me.Height - 1
                ' Sets every pixel to LightGray one at a time, the same background Redraw gets
                ' from FillRectangle. The loop variables are late-bound Objects, which compiles
                ' because Option Strict is not on in this file.
                bmp.SetPixel(x, y, Color.LightGray)
            Next
        Next

        Dim outline As New GraphicsPath
        outline.AddArc(New Rectangle(0, 0, 10, 10), 180, 90)
        outline.AddLine(5, 0, 15, 0)
        outline.AddArc(New Rectangle(9, 0, 10, 10), 270, 90)
        outline.AddLine(20, 5, 20, 15)
        outline.AddArc(New Rectangle(9, 9, 10, 10), 0, 90)
        outline.AddLine(15, 20, 5, 20)
        outline.AddArc(New Rectangle(0, 9, 10, 10), 90, 90)
        outline.AddLine(0, 15, 0, 5)

        'Start Red Button Gradient
        Dim pgb As New PathGradientBrush(outline)
        Dim colors As ColorBlend = New ColorBlend()
        With colors
            .Colors = New Color() {Color.Salmon, Color.Red, Color.Red}
            .Positions = New Single() {0.0F, 0.8F, 1.0F}
        End With
        pgb.InterpolationColors = colors
        pgb.CenterPoint = New Point(10, 10)
        ' End Red Button Gradient

        'apply the Gradient brush
        g.FillRectangle(pgb, New Rectangle(0, 0, Me.Width, Me.Height))

        Dim pc As New Pen(Color.Snow) : pc.Width = 3
        Dim pb As New Pen(Color.Black) : pb.Width = 3

        g.DrawLine(pc, 4, 4, 14, 14)
        g.DrawLine(pc, 4, 14, 14, 4)

        g.DrawLine(pc, 5, 5, 15, 15)
        g.DrawLine(pc, 5, 15, 15, 5)

        bmp.MakeTransparent(Color.LightGray)
        g.Dispose() : pgb.Dispose() : outline.Dispose() : pc.Dispose() : pb.Dispose()
        Dim Shown As Image = Me.BackgroundImage
        Me.BackgroundImage = bmp
        If Shown IsNot Nothing Then Shown.Dispose()
    End Sub

    ''' <summary>
    ''' Pressed look: red at the outline, dark red at 80% inward, and black at the center point.
    ''' </summary>
    Sub DrawSelected()
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        'background
        For x As Object = 0 To Me.Width - 1
            For y As Object = 0 To Me.Height - 1
                bmp.SetPixel(x, y, Color.LightGray)
            Next
        Next

        Dim outline As New GraphicsPath
        outline.AddArc(New Rectangle(0, 0, 10, 10), 180, 90)
        outline.AddLine(5, 0, 15, 0)
        outline.AddArc(New Rectangle(9, 0, 10, 10), 270, 90)
        outline.AddLine(20, 5, 20, 15)
        outline.AddArc(New Rectangle(9, 9, 10, 10), 0, 90)
        outline.AddLine(15, 20, 5, 20)
        outline.AddArc(New Rectangle(0, 9, 10, 10), 90, 90)
        outline.AddLine(0, 15, 0, 5)

        'Start Red Button Gradient
        Dim pgb As New PathGradientBrush(outline)
        Dim colors As ColorBlend = New ColorBlend()
        With colors
            .Colors = New Color() {Color.Red, Color.DarkRed, Color.Black}
            .Positions = New Single() {0.0F, 0.8F, 1.0F}
        End With
        pgb.InterpolationColors = colors
        pgb.CenterPoint = New Point(10, 10)
        ' End Red Button Gradient

        'apply the Gradient brush
        g.FillRectangle(pgb, New Rectangle(0, 0, Me.Width, Me.Height))

        Dim pc As New Pen(Color.Snow) : pc.Width = 3
        Dim pb As New Pen(Color.Black) : pb.Width = 3

        g.DrawLine(pc, 4, 4, 14, 14)
        g.DrawLine(pc, 4, 14, 14, 4)

        g.DrawLine(pc, 5, 5, 15, 15)
        g.DrawLine(pc, 5, 15, 15, 5)

        bmp.MakeTransparent(Color.LightGray)
        g.Dispose() : pgb.Dispose() : outline.Dispose() : pc.Dispose() : pb.Dispose()
        Dim Shown As Image = Me.BackgroundImage
        Me.BackgroundImage = bmp
        If Shown IsNot Nothing Then Shown.Dispose()
    End Sub


    ''' <summary>
    ''' Click and mouse-down both paint the pressed look. Nothing here redraws on mouse-up, so the
    ''' face stays pressed until MouseLeave restores the plain one.
    ''' </summary>
    Private Sub ExitButton_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        DrawSelected()
    End Sub

    Private Sub ExitButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        DrawSelected()
    End Sub

    Private Sub ExitButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        DrawHover()
    End Sub

    Private Sub ExitButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        Redraw()
    End Sub
End Class
End Namespace
