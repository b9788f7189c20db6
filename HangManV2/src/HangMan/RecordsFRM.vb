' Shows the five saved records one at a time inside a faded yellow box on a multicolour gradient
' background. Load paints the gradient and the box into the form's background image and keeps the
' box bitmap in bit. Each MoveTMR tick redraws that box with the current record's text at a rising
' opacity, then paints it back onto the background. Num, Alpha and count carry the cycle state
' between ticks.
Imports System.Drawing.Drawing2D
Namespace HangMan
Public Class RecordsFRM
    Public HasSet As Boolean = False
    ''' <summary>
    ''' Which record, 1 to 5, is on show; it wraps from 5 back to 1.
    ''' </summary>
    Public Num As Integer = 1
    ''' <summary>
    ''' Opacity of the record text, raised by one each tick and capped at 255 before use.
    ''' </summary>
    Public Alpha As Integer = 0
    ''' <summary>
    ''' Ticks spent at full opacity; at 100 the next record starts.
    ''' </summary>
    Public count As Integer = 0
    Public bit As Bitmap
    Private Sub RecordsFRM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim gradRect As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        Dim linGrBrush As LinearGradientBrush = New LinearGradientBrush(gradRect, Color.Black, Color.White, LinearGradientMode.BackwardDiagonal)

        Dim colorBlend1 As ColorBlend = New ColorBlend()

        ' The box starts as solid yellow at pb1's size, taken before pb1 shrinks.
        Dim bit3 As New Bitmap(pb1.Width, pb1.Height)
        Dim i, j
        For i = 0 To bit3.Width - 1
            For j = 0 To bit3.Height - 1
                bit3.SetPixel(i, j, Color.Yellow)
            Next
        Next
        bit3 = ReflectionLib.Reflection.CreateFade(bit3, 25)
        bit3 = ReflectionLib.Reflection.ApplyReflection(bit3, 200, 5, 200, 25)
        ' Shrinking by 50 and moving 25 right and down keeps pb1 centred in the painted box, so
        ' later drawing subtracts 25 to reach the box's corner.
        pb1.Width -= 50
        pb1.Height -= 50
        pb1.Location = New Point(pb1.Location.X + 25, pb1.Location.Y + 25)
        Dim i1 As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(i1)
        colorBlend1.Colors = New Color() {Color.ForestGreen, Color.LightSteelBlue, Color.Yellow, Color.Aqua, Color.Red, Color.Orange}
        colorBlend1.Positions = New Single() {0.0F, 0.2F, 0.5F, 0.7F, 0.85F, 1.0F}


        linGrBrush.InterpolationColors = colorBlend1
        g.FillRectangle(linGrBrush, gradRect)
        g.DrawImage(bit3, New Point(pb1.Location.X - 25, pb1.Location.Y - 25))
        bit = bit3
        Me.BackgroundImage = i1
        pb1.BackColor = Color.Yellow
    End Sub

    Private Sub MoveTMR_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveTMR.Tick
        pb1.Visible = False
        ' Starting from 0, the text fades in over 255 ticks and stays at full opacity for 99 more.
        ' On the 100th it goes back to 0 with the next record.
        If Alpha >= 255 Then
            Alpha = 255
            count += 1
            If count = 100 Then
                Alpha = 0
                count = 0
                Num += 1
                If Num = 6 Then Num = 1
            End If
        End If
        Dim print As String = ""
        If Num = 1 Then
            print = Num & ". " & My.Settings.Rec1 & " - " & My.Settings.Record1 & "%"
        ElseIf Num = 2 Then
            print = Num & ". " & My.Settings.Rec2 & " - " & My.Settings.Record2 & "%"
        ElseIf Num = 3 Then
            print = Num & ". " & My.Settings.Rec3 & " - " & My.Settings.Record3 & "%"
        ElseIf Num = 4 Then
            print = Num & ". " & My.Settings.Rec4 & " - " & My.Settings.Record4 & "%"
        Else
            print = Num & ". " & My.Settings.Rec5 & " - " & My.Settings.Record5 & "%"
        End If
        lbl1.Visible = False
        lbl1.ForeColor = Color.FromArgb(Alpha, lbl1.ForeColor.R, lbl1.ForeColor.G, lbl1.ForeColor.B)
        lbl1.Text = print
        ' Each tick writes on a fresh copy of the box, so the entry before leaves nothing behind.
        Dim shown As New Bitmap(bit)
        Dim g As Graphics = Graphics.FromImage(shown)
        Dim b As New SolidBrush(Color.FromArgb(Alpha, Color.DarkGoldenrod))
        ' The hidden label only supplies the font and size used to centre the text on the form.
        ' The box is drawn at pb1's first location, 25 up and left of its current one, so that
        ' offset is taken off.
        g.DrawString(print, lbl1.Font, b, CSng((Me.Width / 2) - (lbl1.Width / 2) - (pb1.Location.X - 25)), CSng(((Me.Height / 2)) - (lbl1.Height / 2) - (pb1.Location.Y - 25)))
        Dim g1 As Graphics = Graphics.FromImage(Me.BackgroundImage)
        g1.DrawImage(shown, New Point(pb1.Location.X - 25, pb1.Location.Y - 25))
        g.Dispose() : g1.Dispose() : b.Dispose() : shown.Dispose()
        Me.Invalidate()
        pb1.BackColor = Color.Transparent
        Alpha += 1

    End Sub
End Class
End Namespace
