' Draws a green rounded button with a white right-pointing triangle and sets it as the control's
' background image. The look follows the mouse: plain on load and leave, hover on enter and after
' mouse-up, and clicked on mouse-down. The hover look shifts the gradient center and the arrow one
' pixel up-right, and the clicked look shifts them down-left, so the face seems to move. Each call
' replaces the previous BackgroundImage and then disposes the old one.
Option Explicit On
Option Strict On

Imports System.Drawing.Drawing2D

Namespace HangManV2
Public Class FastForeward

    ''' <summary>
    ''' Backing field for property a, starting at 0.
    ''' </summary>
    Private bbb As Int32 = 0
    Public Property a() As Int32
        Get
            Return bbb
        End Get
        Set(ByVal value As Int32)
            bbb = value
            ' Every assignment to a repaints the plain look, replacing any hover or clicked face
            ' currently shown.
            Call DrawPlain()
        End Set
    End Property

    Private Sub FastForeward_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call DrawPlain()
    End Sub

    ''' <summary>
    ''' No background fill is needed: a new Bitmap starts fully transparent and the path gradient
    ''' paints only inside the outline, so the rounded corners stay clear. The geometry is fixed at
    ''' 20×20 whatever the control's size.
    ''' </summary>
    Sub DrawPlain()
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim outline As New GraphicsPath
        outline.AddArc(New Rectangle(0, 0, 10, 10), 180, 90)
        outline.AddLine(5, 0, 15, 0)
        outline.AddArc(New Rectangle(9, 0, 10, 10), 270, 90)
        outline.AddLine(20, 5, 20, 15)
        outline.AddArc(New Rectangle(9, 9, 10, 10), 0, 90)
        outline.AddLine(15, 20, 5, 20)
        outline.AddArc(New Rectangle(0, 9, 10, 10), 90, 90)
        outline.AddLine(0, 15, 0, 5)

        'Start Gradient
        Dim pgb As New PathGradientBrush(outline)
        ' A single surround color makes the whole outline light green, blending to green at the
        ' center (10,10).
        pgb.CenterColor = Color.Green
        pgb.CenterPoint = New PointF(10.0F, 10.0F)
        pgb.SurroundColors = New Color() {Color.LightGreen}
        ' End Gradient

        'fill the button with the gradient
        g.FillRectangle(pgb, New Rectangle(0, 0, 20, 20))

        'triangle for the arrow
        g.FillPolygon(Brushes.Snow, New PointF() {New PointF(5.0F, 5.0F), New PointF(5.0F, 15.0F), New PointF(15.0F, 10.0F)})

        g.Dispose() : pgb.Dispose() : outline.Dispose()
        Dim Shown As Image = Me.BackgroundImage
        Me.BackgroundImage = bmp
        If Shown IsNot Nothing Then Shown.Dispose()
    End Sub

    Sub DrawHover()
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim outline As New GraphicsPath
        outline.AddArc(New Rectangle(0, 0, 10, 10), 180, 90)
        outline.AddLine(5, 0, 15, 0)
        outline.AddArc(New Rectangle(9, 0, 10, 10), 270, 90)
        outline.AddLine(20, 5, 20, 15)
        outline.AddArc(New Rectangle(9, 9, 10, 10), 0, 90)
        outline.AddLine(15, 20, 5, 20)
        outline.AddArc(New Rectangle(0, 9, 10, 10), 90, 90)
        outline.AddLine(0, 15, 0, 5)

        'Start Gradient
        Dim pgb As New PathGradientBrush(outline)
        pgb.CenterColor = Color.LightGreen
        ' The center moves to (11,9), one pixel right and up. This matches the arrow below,
        ' shifted the same way from the plain (5,5)-(5,15)-(15,10).
        pgb.CenterPoint = New PointF(11.0F, 9.0F)
        pgb.SurroundColors = New Color() {Color.DarkGreen}
        ' End Gradient

        'hightlight fill
        g.FillRectangle(pgb, New Rectangle(0, 0, 20, 20))

        'make components and fill
        'triangle for the arrow
        g.FillPolygon(Brushes.Snow, New PointF() {New PointF(6.0F, 4.0F), New PointF(6.0F, 14.0F), New PointF(16.0F, 9.0F)})

        g.Dispose() : pgb.Dispose() : outline.Dispose()
        Dim Shown As Image = Me.BackgroundImage
        Me.BackgroundImage = bmp
        If Shown IsNot Nothing Then Shown.Dispose()
    End Sub

    Sub DrawClicked()
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim outline As New GraphicsPath
        outline.AddArc(New Rectangle(0, 0, 10, 10), 180, 90)
        outline.AddLine(5, 0, 15, 0)
        outline.AddArc(New Rectangle(9, 0, 10, 10), 270, 90)
        outline.AddLine(20, 5, 20, 15)
        outline.AddArc(New Rectangle(9, 9, 10, 10), 0, 90)
        outline.AddLine(15, 20, 5, 20)
        outline.AddArc(New Rectangle(0, 9, 10, 10), 90, 90)
        outline.AddLine(0, 15, 0, 5)

        Dim pgb As New PathGradientBrush(outline)
        pgb.CenterColor = Color.DarkGreen
        ' The center moves to (8,13) and the arrow to (4,6)-(4,16)-(14,11), one pixel left and
        ' down of the plain look. Dark green at the center fades to medium spring green at the
        ' edge.
        pgb.CenterPoint = New PointF(8.0F, 13.0F)
        pgb.SurroundColors = New Color() {Color.MediumSpringGreen}

        g.FillRectangle(pgb, New Rectangle(0, 0, 20, 20))

        'make components and fill
        'triangle for the arrow
        g.FillPolygon(Brushes.Snow, New PointF() {New PointF(4.0F, 6.0F), New PointF(4.0F, 16.0F), New PointF(14.0F, 11.0F)})

        g.Dispose() : pgb.Dispose() : outline.Dispose()
        Dim Shown As Image = Me.BackgroundImage
        Me.BackgroundImage = bmp
        If Shown IsNot Nothing Then Shown.Dispose()
    End Sub


    Private Sub FastForeward_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        Call DrawClicked()
    End Sub

    Private Sub FastForeward_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        Call DrawHover()
    End Sub

    Private Sub FastForeward_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        Call DrawPlain()
    End Sub

    ''' <summary>
    ''' Releasing the button returns to the hover look, not the plain one; MouseLeave later restores
    ''' the plain face.
    ''' </summary>
    Private Sub FastForeward_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        Call DrawHover()
    End Sub
End Class
End Namespace
