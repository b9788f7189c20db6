' Shows five saved high-score names with percentages and a total game count, all read from
' My.Settings, and paints the form's whole look into one background bitmap. Records_Load and Start
' draw the same scene: a diagonal multi-color gradient, a faded and reflected snapshot of the
' records panel in place of the hidden panel, and faded green and red rectangles behind the two
' buttons. bmp3 keeps the panel snapshot for Timer1_Tick, which redraws it while raising op.
' Button2 resets the settings but keeps three preferences, then calls Start to repaint.
Imports System.Drawing.Drawing2D
Imports ReflectionLib

Namespace HangMan
Public Class Records

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Records_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Everything is drawn into this form-sized bitmap, which only becomes the background at
        ' the end of the method.
        Dim bm As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(bm)
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim grad As New Drawing2D.LinearGradientBrush(r, Color.Green, Color.Blue, Drawing2D.LinearGradientMode.BackwardDiagonal)
        Dim cb As New Drawing2D.ColorBlend
        ' A ColorBlend needs as many positions as colors, starting at 0 and ending at 1, or
        ' assigning InterpolationColors throws.
        cb.Colors = New Color() {Color.Yellow, Color.Green, Color.Navy, Color.MintCream, Color.Salmon, Color.SteelBlue}
        cb.Positions = New Single() {0.0F, 0.3F, 0.4F, 0.6F, 0.8F, 1.0F}
        grad.InterpolationColors = cb
        g.FillRectangle(grad, New Rectangle(0, 0, Me.Width, Me.Height))
        cb.Colors = New Color() {Color.Yellow, Color.Gold, Color.PaleGoldenrod, Color.Transparent}
        cb.Positions = New Single() {0.0F, 0.4F, 0.75F, 1.0F}
        grad.InterpolationColors = cb
        ' The panel is colored before the snapshot so the captured image carries this color.
        Panel1.BackColor = Color.Yellow
        ' The labels must hold current values before DrawToBitmap, or the snapshot would show
        ' stale text.
        LoadRecords()
        Dim b As New Bitmap(Panel1.Width, Panel1.Height)
        Panel1.DrawToBitmap(b, New Rectangle(0, 0, Panel1.Width, Panel1.Height))
        b = Reflection.CreateFade(b, 25)
        b = Reflection.ApplyReflection(b, 75, 0, 200, 0)
        ' The live panel is hidden and its processed image is drawn at the same location, so the
        ' records are seen only as part of the background.
        Panel1.Visible = False
        g.DrawImage(b, Panel1.Location)
        bmp3 = b
        Button1.Visible = False
        Button2.Visible = False

        ' Each bitmap is 30 pixels larger than its button and drawn 15 pixels up and left, leaving
        ' a 15-pixel border on every side; a 75x23 button at (100,200) gets a 105x53 patch at
        ' (85,185).
        Dim b1 As New Bitmap(Button1.Width + 30, Button1.Height + 30)
        Dim b2 As New Bitmap(Button2.Width + 30, Button2.Height + 30)
        Dim g1 As Graphics = Graphics.FromImage(b1)
        Dim g2 As Graphics = Graphics.FromImage(b2)
        g1.FillRectangle(Brushes.Green, New Rectangle(0, 0, b1.Width, b1.Height))
        g2.FillRectangle(Brushes.Red, New Rectangle(0, 0, b2.Width, b2.Height))
        b1 = Reflection.CreateFade(b1, 25)
        b2 = Reflection.CreateFade(b2, 25)

        g.DrawImage(b1, New Point(Button1.Location.X - 15, Button1.Location.Y - 15))
        g.DrawImage(b2, New Point(Button2.Location.X - 15, Button2.Location.Y - 15))
        ' b is not disposed because bmp3 still refers to it.
        g.Dispose() : grad.Dispose() : g1.Dispose() : g2.Dispose() : b1.Dispose() : b2.Dispose()
        Button1.Visible = True
        Button2.Visible = True
        ' bm stays alive as the form's background, so it is not disposed here.
        Me.BackgroundImage = bm
    End Sub

    Public Sub LoadRecords()

        lbl1.Text = My.Settings.Rec1
        lbl2.Text = My.Settings.Rec2
        lbl3.Text = My.Settings.Rec3
        lbl4.Text = My.Settings.Rec4
        lbl5.Text = My.Settings.Rec5
        per1.Text = My.Settings.Record1 & "%"
        per2.Text = My.Settings.Record2 & "%"
        per3.Text = My.Settings.Record3 & "%"
        per4.Text = My.Settings.Record4 & "%"
        per5.Text = My.Settings.Record5 & "%"
        lblGames.Text = "Total Games Played: " & My.Settings.GameCount
        ' Centers the label in the panel: a 300-wide panel and a 120-wide label give x = 150 - 60
        ' = 90.
        lblGames.Location = New Point(CInt((Panel1.Width / 2) - (lblGames.Width / 2)), lblGames.Location.Y)
    End Sub

    ''' <summary>
    ''' Refreshes the labels and repaints the button patches onto the existing background without
    ''' taking a new panel snapshot; BackgroundImage must already be set, as it is after
    ''' Records_Load.
    ''' </summary>
    Public Sub LoadRecs()

        LoadRecords()

        Dim g As Graphics = Graphics.FromImage(Me.BackgroundImage)
        Button1.Visible = False
        Button2.Visible = False

        Dim b1 As New Bitmap(Button1.Width + 30, Button1.Height + 30)
        Dim b2 As New Bitmap(Button2.Width + 30, Button2.Height + 30)
        Dim g1 As Graphics = Graphics.FromImage(b1)
        Dim g2 As Graphics = Graphics.FromImage(b2)
        g1.FillRectangle(Brushes.Green, New Rectangle(0, 0, b1.Width, b1.Height))
        g2.FillRectangle(Brushes.Red, New Rectangle(0, 0, b2.Width, b2.Height))
        b1 = Reflection.CreateFade(b1, 25)
        b2 = Reflection.CreateFade(b2, 25)

        g.DrawImage(b1, New Point(Button1.Location.X - 15, Button1.Location.Y - 15))
        g.DrawImage(b2, New Point(Button2.Location.X - 15, Button2.Location.Y - 15))
        g.Dispose() : g1.Dispose() : g2.Dispose() : b1.Dispose() : b2.Dispose()
        Button1.Visible = True
        Button2.Visible = True

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim val As MsgBoxResult = MsgBox("Are you sure you want to delete ALL high score records?" & vbCr & _
                                         "This action CANNOT be undone!!!", MsgBoxStyle.YesNo, "Continue?")
        If val = MsgBoxResult.Yes Then
            ' Reset returns every setting to its default, so these three are read first and
            ' written back, leaving only the records and game count cleared.
            Dim ml As Integer = My.Settings.MaxLen, ml2 As Integer = My.Settings.MinLen
            Dim dic As Integer = My.Settings.Dictionary
            My.Settings.Reset()
            My.Settings.MaxLen = ml
            My.Settings.MinLen = ml2
            My.Settings.Dictionary = dic
            LoadRecords()
            ' Start rebuilds the background so the hidden panel's snapshot shows the cleared
            ' values.
            Start()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the five rows of three labels together.
    ''' </summary>
    Public Sub EnableAll(ByVal enable As Boolean)
        Label1.Visible = enable
        lbl1.Visible = enable
        per1.Visible = enable
        Label2.Visible = enable
        lbl2.Visible = enable
        per2.Visible = enable
        Label3.Visible = enable
        lbl3.Visible = enable
        per3.Visible = enable
        Label4.Visible = enable
        lbl4.Visible = enable
        per4.Visible = enable
        Label5.Visible = enable
        lbl5.Visible = enable
        per5.Visible = enable
    End Sub

    ''' <summary>
    ''' Snapshot of the faded, reflected panel, set by Records_Load and Start and redrawn by
    ''' Timer1_Tick.
    ''' </summary>
    Public bmp3 As Bitmap
    ''' <summary>
    ''' Rises by 5 on each tick: 1, 6, 11, and so on.
    ''' </summary>
    Public op As Integer = 1
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Draws onto the current background, so Records_Load or Start must have run first.
        Dim g As Graphics = Graphics.FromImage(Me.BackgroundImage)
        IMGS.EditOpacity(bmp3, op)
        op += 5
        ' The snapshot is drawn at a fixed (50,50) rather than at Panel1.Location.
        g.DrawImage(Reflection.CreateFade(bmp3, 25), New PointF(50, 50))
        g.Dispose()
        ' Changing the background bitmap does not repaint the form by itself.
        Me.Invalidate()
        LoadRecords()
    End Sub


    ''' <summary>
    ''' Repeats the Records_Load drawing so the background can be rebuilt after the settings change.
    ''' </summary>
    Public Sub Start()
        Dim bm As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(bm)
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim grad As New Drawing2D.LinearGradientBrush(r, Color.Green, Color.Blue, Drawing2D.LinearGradientMode.BackwardDiagonal)
        Dim cb As New Drawing2D.ColorBlend
        cb.Colors = New Color() {Color.Yellow, Color.Green, Color.Navy, Color.MintCream, Color.Salmon, Color.SteelBlue}
        cb.Positions = New Single() {0.0F, 0.3F, 0.4F, 0.6F, 0.8F, 1.0F}
        grad.InterpolationColors = cb
        g.FillRectangle(grad, New Rectangle(0, 0, Me.Width, Me.Height))
        cb.Colors = New Color() {Color.Yellow, Color.Gold, Color.PaleGoldenrod, Color.Transparent}
        cb.Positions = New Single() {0.0F, 0.4F, 0.75F, 1.0F}
        grad.InterpolationColors = cb
        Panel1.BackColor = Color.Yellow
        LoadRecords()
        Dim b As New Bitmap(Panel1.Width, Panel1.Height)
        Panel1.DrawToBitmap(b, New Rectangle(0, 0, Panel1.Width, Panel1.Height))
        b = Reflection.CreateFade(b, 25)
        b = Reflection.ApplyReflection(b, 75, 0, 200, 0)
        Panel1.Visible = False
        g.DrawImage(b, Panel1.Location)
        bmp3 = b
        Button1.Visible = False
        Button2.Visible = False

        Dim b1 As New Bitmap(Button1.Width + 30, Button1.Height + 30)
        Dim b2 As New Bitmap(Button2.Width + 30, Button2.Height + 30)
        Dim g1 As Graphics = Graphics.FromImage(b1)
        Dim g2 As Graphics = Graphics.FromImage(b2)
        g1.FillRectangle(Brushes.Green, New Rectangle(0, 0, b1.Width, b1.Height))
        g2.FillRectangle(Brushes.Red, New Rectangle(0, 0, b2.Width, b2.Height))
        b1 = Reflection.CreateFade(b1, 25)
        b2 = Reflection.CreateFade(b2, 25)

        g.DrawImage(b1, New Point(Button1.Location.X - 15, Button1.Location.Y - 15))
        g.DrawImage(b2, New Point(Button2.Location.X - 15, Button2.Location.Y - 15))
        g.Dispose() : grad.Dispose() : g1.Dispose() : g2.Dispose() : b1.Dispose() : b2.Dispose()
        Button1.Visible = True
        Button2.Visible = True
        ' The old background shows the old scores and is no longer needed.
        Dim shown As Image = Me.BackgroundImage
        Me.BackgroundImage = bm
        ' The old image is disposed only after the new one is assigned, so the form never holds a
        ' disposed background.
        If shown IsNot Nothing Then shown.Dispose()
    End Sub
End Class
End Namespace
