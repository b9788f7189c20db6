' Shows the five stored high-score entries one at a time in pb1, cycling on the Animation timer.
' On load it copies the five name and score settings into two lists and paints a green radial
' background. Each tick reads the entry chosen by Index straight from the settings, fades its text
' in as Alpha rises, and moves to the next entry once Alpha passes 450. The erase link resets the
' settings but keeps the dictionary and word-count ones, and the fast-forward button skips to the
' next entry at full opacity.
Namespace HangManV2
Public Class RecordsFRM

    ''' <summary>
    ''' Tick counter that drives the text opacity: ticks 0 to 255 fade in, 256 to 450 hold at full
    ''' opacity, then it wraps to 0, so each entry stays up for 451 ticks.
    ''' </summary>
    Public Alpha As Integer = 0

    Public Names As New List(Of String)
    Public Scores As New List(Of String)

    ''' <summary>
    ''' 1-based entry number that wraps from 5 back to 1; any other value draws an empty name and
    ''' score.
    ''' </summary>
    Public Index As Integer = 1


    Private Sub RecordsFRM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Names.Add(My.Settings.Name1)
        Names.Add(My.Settings.Name2)
        Names.Add(My.Settings.Name3)
        Names.Add(My.Settings.Name4)
        Names.Add(My.Settings.Name5)

        Scores.Add(My.Settings.Score1)
        Scores.Add(My.Settings.Score2)
        Scores.Add(My.Settings.Score3)
        Scores.Add(My.Settings.Score4)
        Scores.Add(My.Settings.Score5)

        Dim bmp As New Bitmap(Me.Width, Me.Height)

        Dim G As Graphics = Graphics.FromImage(bmp)

        Dim GP As New Drawing2D.GraphicsPath

        GP.AddRectangle(New Rectangle(0, 0, Me.Width, Me.Height))

        Dim PGB As New Drawing2D.PathGradientBrush(GP)

        ' With a single surround colour the brush fades from dark green at the centre to light
        ' green at the edges.
        PGB.CenterPoint = New Point(Me.Width / 2, Me.Height / 2)

        PGB.CenterColor = Color.DarkGreen

        PGB.SurroundColors = {Color.LightGreen}

        G.FillRectangle(PGB, New Rectangle(0, 0, Me.Width, Me.Height))

        Me.BackgroundImage = bmp

    End Sub


    Private Sub Animation_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Animation.Tick


        ' The entry is drawn 40 pixels narrower and shorter than pb1, and is later passed to
        ' ApplyBorder with width 20.
        Dim Tmp As New Bitmap(pb1.Width - 40, pb1.Height - 40)

        Dim G As Graphics = Graphics.FromImage(Tmp)

        Dim Name, Score
        If Index = 1 Then
            Name = My.Settings.Name1
            Score = My.Settings.Score1
        ElseIf Index = 2 Then
            Name = My.Settings.Name2
            Score = My.Settings.Score2
        ElseIf Index = 3 Then
            Name = My.Settings.Name3
            Score = My.Settings.Score3
        ElseIf Index = 4 Then
            Name = My.Settings.Name4
            Score = My.Settings.Score4
        ElseIf Index = 5 Then
            Name = My.Settings.Name5
            Score = My.Settings.Score5
        Else
            Name = ""
            Score = ""
        End If

        Name = Index & ". " & Name
        ' Scores are stored as percentages, so a stored 87.5 becomes 0.875 and FormatPercent shows
        ' it with three decimals, such as 87.500%.
        Score = Score / 100
        Score = FormatPercent(Score, 3)

        Dim FNT As New Font(FontFamily.GenericSerif, 25)

        Dim NameSize As SizeF = G.MeasureString(Name, FNT)
        Dim ScoreSize As SizeF = G.MeasureString(Score, FNT)

        Dim LB As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, pb1.Width, pb1.Height), Color.Black, Color.White, Drawing2D.LinearGradientMode.ForwardDiagonal)

        Dim CB As New Drawing2D.ColorBlend

        CB.Colors = {Color.Transparent, Color.Yellow, Color.Goldenrod, Color.Yellow, Color.Goldenrod, Color.Yellow, Color.DarkGoldenrod, Color.Transparent}

        ' There is one position for each of the eight colours, so the gold bands fade to
        ' transparent at both diagonal ends.
        CB.Positions = {0.0, 0.2, 0.3, 0.4, 0.5, 0.65, 0.8, 1.0F}

        LB.InterpolationColors = CB

        Dim A
        ' Clamps the opacity because Color.FromArgb accepts alpha only up to 255, while Alpha runs
        ' up to 450.
        If Alpha > 255 Then
            A = 255
        Else
            A = Alpha
        End If

        ' Both colours are the same, so the text is solid brown at opacity A.
        Dim LB2 As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, pb1.Width, pb1.Height), Color.FromArgb(A, Color.Brown), Color.FromArgb(A, Color.Brown), Drawing2D.LinearGradientMode.Horizontal)

        G.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
        G.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        G.FillRectangle(LB, New Rectangle(0, 0, pb1.Width - 40, pb1.Height - 40))

        Dim Y = (((Tmp.Height / 2) - ((NameSize.Height + ScoreSize.Height + 5) / 2)))
        Dim Y2 = Y + NameSize.Height + 5

        G.DrawString(Name, FNT, LB2, (Tmp.Width / 2) - (NameSize.Width / 2), Y)
        G.DrawString(Score, FNT, LB2, (Tmp.Width / 2) - (ScoreSize.Width / 2), Y2)
        G.Dispose() : FNT.Dispose() : LB.Dispose() : LB2.Dispose()

        Alpha = Alpha + 1

        If Alpha > 450 Then
            Alpha = 0
            Index = Index + 1
            If Index > 5 Then
                Index = 1
            End If
        End If

        Dim Fx As New Effects
        ' Both references are taken before ApplyBorder replaces Tmp, and they are disposed only
        ' after pb1 holds the new image.
        Dim Unframed As Bitmap = Tmp, Shown As Image = pb1.BackgroundImage

        Tmp = Fx.ApplyBorder(Tmp, 20, Color.Snow, Color.Gold, Effects.EdgeStyle.Round)

        pb1.BackgroundImage = Tmp
        ' The entry before its border and the one shown by the last tick are no longer needed.
        Unframed.Dispose()
        If Shown IsNot Nothing Then Shown.Dispose()

    End Sub


    Private Sub ExitButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton1.Click

        Form1.Show()
        Me.Close()

    End Sub

    Private Sub ExitButton1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton1.Load

    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Dim X As MsgBoxResult = MsgBox("Are you sure that you want to erase ALL high score data?", MsgBoxStyle.YesNo, "Continue?")
        If X = MsgBoxResult.Yes Then

        Else
            Exit Sub

        End If

        ' Reset returns every setting to its default, so these three are saved first and written
        ' back afterwards.
        Dim L = My.Settings.DictNum
        Dim MaxAmount = My.Settings.MaxWords
        Dim MinAmount = My.Settings.MinWords

        My.Settings.Reset()

        My.Settings.DictNum = L
        My.Settings.MaxWords = MaxAmount
        My.Settings.MinWords = MinAmount

        ' The lists are refilled from the reset values, and Index and Alpha restart, so the next
        ' tick fades in entry 1.
        Names.Clear()
        Scores.Clear()

        Index = 1
        Alpha = 0

        Names.Add(My.Settings.Name1)
        Names.Add(My.Settings.Name2)
        Names.Add(My.Settings.Name3)
        Names.Add(My.Settings.Name4)
        Names.Add(My.Settings.Name5)

        Scores.Add(My.Settings.Score1)
        Scores.Add(My.Settings.Score2)
        Scores.Add(My.Settings.Score3)
        Scores.Add(My.Settings.Score4)
        Scores.Add(My.Settings.Score5)

    End Sub

    Private Sub FastForeward1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastForeward1.Click
        ' Toggling Enabled restarts the timer interval around the jump.
        Animation.Enabled = False
        Index = Index + 1
        If Index >= 6 Then
            Index = 1
        End If
        ' Setting 255 shows the new entry at full opacity at once; it stays up until Alpha passes
        ' 450.
        Alpha = 255
        Animation.Enabled = True
    End Sub

End Class
End Namespace
