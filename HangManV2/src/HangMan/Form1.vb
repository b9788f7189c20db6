' Runs a hangman round on one form: NewGame asks the dictionary for words of a random length
' between the MinLen and MaxLen settings, picks one, draws a blank slot per letter into pb1 and
' starts the timer that animates pb2's background. Each press of Button1 takes the letter chosen
' in lstLetters and marks it as used with "**". It then either reveals every matching position
' through AddLetter or adds a gallows stage through DrawHangMan. EndGame runs when every position
' is revealed or on the seventh wrong guess; it fills the Stats panel, and showing that panel
' fires the handler that ranks the percentage of correct guesses into the five stored records.
Imports System.Drawing.Drawing2D
Imports Dictionary
Namespace HangMan
Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Word length bounds, both inclusive; NewGame draws the length with Next(Small_w, Large_w + 1)
    ''' because the upper bound of Random.Next is exclusive.
    ''' </summary>
    Public Small_w As Integer = My.Settings.MinLen
    Public Large_w As Integer = My.Settings.MaxLen
    ''' <summary>
    ''' Wrong guesses so far; it also selects the gallows stage in DrawHangMan, and the seventh ends
    ''' the game as a loss.
    ''' </summary>
    Public wrong_g As Integer = 0
    ''' <summary>
    ''' Guessed letters found in the word, counted once per letter however often it occurs, for the
    ''' end statistics.
    ''' </summary>
    Public Correct_g As Integer = 0
    ''' <summary>
    ''' The hidden word; guesses are lowercased and matched against it with case-sensitive Contains
    ''' and InStr, so only its lowercase letters can be revealed.
    ''' </summary>
    Public Curword As String = ""

    Public Cntrs As List(Of System.Windows.Forms.Control)
    ''' <summary>
    ''' Revealed letter positions, raised once per position by AddLetter; the word is solved when
    ''' this equals Len(Curword). Example: guessing t in letter adds 2.
    ''' </summary>
    Public Correct As Integer = 0
    ''' <summary>
    ''' Fractional position, 0 to 1, of the red band in the pb2 background gradient, moved by 0.01
    ''' on each timer tick.
    ''' </summary>
    Public Foc As Double = 0.01
    ''' <summary>
    ''' True moves the band right and False left; Timer1_Tick flips it at the edges.
    ''' </summary>
    Public UP As Boolean = True

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NewGame()
        CreateLetters()
        Record.Text = My.Settings.Record1

    End Sub
    ''' <summary>
    ''' Resets the board for a new word; it must run before any guess, since Button1_Click and
    ''' AddLetter rely on Curword and on the pb1 bitmap it creates.
    ''' </summary>
    Public Sub NewGame()
        Dim ad As New Dictionary.CDict
        ad.DictNum = My.Settings.Dictionary
        Randomize()
        ' Randomize reseeds Rnd from the clock, and Rnd() * Integer.MaxValue rounds to a seed from 0
        ' up to Integer.MaxValue.
        Dim rn As New Random(Rnd() * Integer.MaxValue)
        Dim s As String = ""
        ' Builds a pattern of question marks, one per letter; example: with MinLen 4 and MaxLen 6,
        ' Next(4, 7) returns 4, 5 or 6, giving ???? up to ??????.
        For i = 1 To rn.Next(Small_w, Large_w + 1)
            s = s & "?"
        Next
        Dim strlist As New List(Of String)
        ' The pattern goes to the dictionary chosen by the Dictionary setting, and the candidates
        ' are then read back from its Words collection.
        ad.FindMatches(s)
        For Each st In ad.Words
            strlist.Add(st)
        Next
        ' If Words gave no candidates, Next(0, 0) returns 0 and strlist(0) throws.
        Curword = strlist(rn.Next(0, strlist.Count))
        tb1.Text = Curword
        ' Each letter gets a 29 pixel slot in a 20 pixel high strip; AddLetter uses the same 29
        ' pixel step to place revealed letters.
        Dim b As New Bitmap(29 * Len(Curword), 20)
        pb1.Image = b
        pb1.Size = b.Size
        pb1.Location = New Point(Me.Width / 2 - b.Width / 2, pb1.Location.Y)

        Dim g As Graphics = Graphics.FromImage(b)
        ' Starting at -27 makes the first slot begin at x = 2; for a three letter word the 87
        ' pixel strip gets 25 pixel underlines at x 2, 31 and 60 along its bottom edge.
        Dim x = -27
        Dim y = 20
        Dim p As New Pen(Color.Black)
        p.Width = 2
        For i = 1 To Len(Curword)
            x = x + 29


            g.DrawLine(p, x, y, x + 25, y)
        Next
        g.Dispose() : p.Dispose()
        pb1.Image = b
        CreateLetters()
        ' Hiding Stats fires Stats_VisibleChanged, which ranks scores only while the panel is
        ' visible, so nothing is recorded here.
        Stats.Visible = False
        lstLetters.Enabled = True
        ' The letters are new and none is chosen, so Select waits for a choice.
        Button1.Enabled = False
        ' Clears the gallows by giving pb2 an empty image; the animated gradient lives in
        ' BackgroundImage and is left alone.
        pb2.Image = New Bitmap(pb2.Width, pb2.Height)
        wrong_g = 0
        Correct_g = 0
        Correct = 0
        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Shared end for both outcomes: stops the animation, reports the result, paints and fills the
    ''' Stats panel and locks the letter list until NewGame.
    ''' </summary>
    Public Sub EndGame()
        Timer1.Enabled = False
        Dim bb As New Bitmap(Stats.Width, Stats.Height)
        Dim g As Graphics = Graphics.FromImage(bb)
        Dim c As Color = New Color
        Dim d As Color = New Color
        ' Seven wrong guesses is the loss; the other call in this form comes from a solved word.
        If wrong_g >= 7 Then
            MsgBox("Sorry, But you lost this game of HangMan. After " & wrong_g & " tries, you couldn't guess that the correct word was:" & vbCr & UCase(Curword), MsgBoxStyle.Information, "You Lose!")
            My.Settings.GameCount += 1
            c = Color.Red
            d = Color.Firebrick
        Else
            c = Color.Green
            d = Color.LightGreen
            MsgBox("Congradulations!, You won this game of hangman, after only " & wrong_g & " wrong guesses, and found the correct word to be:" & vbCr & UCase(Curword), MsgBoxStyle.Exclamation, "You win!!")
            My.Settings.GameCount += 1
        End If
        Dim rect As New Rectangle(0, 0, bb.Width, bb.Height)
        Dim b As New LinearGradientBrush(rect, Color.Transparent, c, LinearGradientMode.Horizontal)
        ' The bell shape puts the full outcome colour at 85 percent of the width and fades back
        ' toward transparent on both sides.
        b.SetSigmaBellShape(0.85)
        g.FillRectangle(b, 0, 0, bb.Width, bb.Height)
        g.Dispose() : b.Dispose()
        Stats.BackgroundImage = bb

        ' Example: 4 letters found and 2 wrong gives 6 total, 66.67% correct and 33.33% wrong;
        ' from this form's calls the total is not zero, since a win needs one correct guess and a
        ' loss seven wrong ones.
        totalGuesses.Text = Correct_g + wrong_g
        CorrectGuesses.Text = Correct_g
        PercentCorrect.Text = FormatPercent(Correct_g / Val(totalGuesses.Text), 2)
        WrongGuesses.Text = wrong_g
        percentWrong.Text = FormatPercent(wrong_g / Val(totalGuesses.Text), 2)
        CorrectWord.Text = UCase(Curword)
        ' Showing Stats triggers Stats_VisibleChanged, which ranks PercentCorrect against the
        ' stored records after a loss as well as a win.
        Stats.Visible = True
        lstLetters.Enabled = False
        Button1.Enabled = False

    End Sub

    Private Sub NewGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewGameToolStripMenuItem.Click
        NewGame()
        lstLetters.Enabled = True
    End Sub

    ''' <summary>
    ''' Reveals the letter at a 1-based position, as InStr returns it, drawing into the existing pb1
    ''' bitmap at x = 29 * (position - 1); example: position 3 draws at x 58, the start of the third
    ''' slot.
    ''' </summary>
    Public Sub AddLetter(ByVal NonZeroindex As Integer)
        Dim l As String = Mid(Curword, NonZeroindex, 1)
        Dim b As Bitmap = pb1.Image
        Dim g As Graphics = Graphics.FromImage(b)
        Dim p As New Point(29 * NonZeroindex - 29, 0)
        Dim br As New Rectangle(0, 0, b.Width, b.Height)
        ' A gradient with the same colour at both ends paints solid black.
        Dim bv As New LinearGradientBrush(br, Color.Black, Color.Black, LinearGradientMode.Horizontal)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        g.DrawString(l, tb1.Font, bv, p)
        g.Dispose() : bv.Dispose()
        pb1.Image = b
        ' Each position must be passed once, since the win test compares this count with the word
        ' length.
        Correct += 1
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Button1 is enabled only by lstLetters_SelectedIndexChanged for a selected, unused
        ' letter, so index is expected to be valid here.
        Dim index As Integer = lstLetters.SelectedIndex
        Dim l = lstLetters.Items(index)
        Dim a = LCase(l)
        ' Used letters are stored as **, so pressing on one is ignored without counting a guess.
        If a = "**" Then Return
        lstLetters.Items.RemoveAt(index)
        ' Replacing the item in place keeps the other letters at their indexes; the removal also
        ' changes the selection, which fires lstLetters_SelectedIndexChanged.
        lstLetters.Items.Insert(index, "**")
        Button1.Enabled = False
        If Curword.Contains(a) = False Then
            DrawHangMan()
        Else
            Correct_g += 1
            If Curword.Contains(a) = True Then
                ' Walks every occurrence, with InStr resuming one past the last match until it
                ' returns 0. Example: t in letter reveals positions 3 and 4, then InStr(5, ...)
                ' returns 0.
                Dim x = InStr(Curword, a)
                Do
                    AddLetter(x)
                    x = InStr(x + 1, Curword, a)
                Loop Until x = 0
            End If
            If Correct = Len(Curword) Then
                EndGame()
                Stats.Show()

            End If
        End If


    End Sub
    ''' <summary>
    ''' Restores all 26 letters A to Z, undoing the ** marks of the previous game; Button1_Click
    ''' lowercases them before matching.
    ''' </summary>
    Public Sub CreateLetters()
        lstLetters.Items.Clear()
        lstLetters.Items.Add("A")
        lstLetters.Items.Add("B")
        lstLetters.Items.Add("C")
        lstLetters.Items.Add("D")
        lstLetters.Items.Add("E")
        lstLetters.Items.Add("F")
        lstLetters.Items.Add("G")
        lstLetters.Items.Add("H")
        lstLetters.Items.Add("I")
        lstLetters.Items.Add("J")
        lstLetters.Items.Add("K")
        lstLetters.Items.Add("L")
        lstLetters.Items.Add("M")
        lstLetters.Items.Add("N")
        lstLetters.Items.Add("O")
        lstLetters.Items.Add("P")
        lstLetters.Items.Add("Q")
        lstLetters.Items.Add("R")
        lstLetters.Items.Add("S")
        lstLetters.Items.Add("T")
        lstLetters.Items.Add("U")
        lstLetters.Items.Add("V")
        lstLetters.Items.Add("W")
        lstLetters.Items.Add("X")
        lstLetters.Items.Add("Y")
        lstLetters.Items.Add("Z")
    End Sub

    Private Sub lstLetters_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLetters.SelectedIndexChanged
        ' Clearing or replacing items can leave SelectedIndex at -1, and Items(-1) then throws;
        ' the jump ends the handler and leaves Button1 as it was.
        On Error GoTo L0
        If lstLetters.Items(lstLetters.SelectedIndex) = "**" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
        Exit Sub
L0:
    End Sub

    ''' <summary>
    ''' Counts one wrong guess and redraws the whole figure on a new bitmap, so the picture depends
    ''' only on wrong_g. Each case repeats the previous parts and adds one: post, beam, rope, head,
    ''' body, legs, arms, with the red alpha rising from 100 to 255.
    ''' </summary>
    Public Sub DrawHangMan()
        Dim b As New Bitmap(pb2.Width, pb2.Height)
        Dim g As Graphics = Graphics.FromImage(b)
        wrong_g += 1
        Dim c As Color = Color.Red
        Dim p As New Pen(c, 2)
        Dim x1, y1, x2, y2 As Integer
        ' Example with a 200 by 300 pb2: the post runs at x 50 from y 300 up to 15, the beam to x
        ' 150, the rope down to y 90, and the head is the 50 pixel circle in the square at (125,
        ' 90).
        Select Case wrong_g
            Case 1
                c = Color.Red
                c = Color.FromArgb(100, c)
                p.Color = c
                x1 = b.Width / 4
                y1 = b.Height
                x2 = b.Width / 4
                g.DrawLine(p, x1, y1, x2, 15)
            Case 2
                c = Color.Red
                c = Color.FromArgb(115, c)
                p.Color = c
                x1 = b.Width / 4
                y1 = b.Height
                x2 = b.Width / 4
                g.DrawLine(p, x1, y1, x2, 15)
                x1 = b.Width / 4
                y1 = 15
                x2 = b.Width * 0.75
                y2 = 15
                g.DrawLine(p, x1, y1, x2, y2)
            Case 3
                c = Color.Red
                c = Color.FromArgb(130, c)
                p.Color = c
                x1 = b.Width / 4
                y1 = b.Height
                x2 = b.Width / 4
                g.DrawLine(p, x1, y1, x2, 15)
                x1 = b.Width / 4
                y1 = 15
                x2 = b.Width * 0.75
                y2 = 15
                g.DrawLine(p, x1, y1, x2, y2)
                x1 = b.Width * 0.75
                y1 = 15
                x2 = b.Width * 0.75
                y2 = b.Height * 0.25 + 15
                g.DrawLine(p, x1, y1, x2, y2) 'V vert line to head
            Case 4
                c = Color.Red
                c = Color.FromArgb(170, c)
                p.Color = c
                x1 = b.Width / 4
                y1 = b.Height
                x2 = b.Width / 4
                g.DrawLine(p, x1, y1, x2, 15)
                x1 = b.Width / 4
                y1 = 15
                x2 = b.Width * 0.75
                y2 = 15
                g.DrawLine(p, x1, y1, x2, y2)
                x1 = b.Width * 0.75
                y1 = 15
                x2 = b.Width * 0.75
                y2 = b.Height * 0.25 + 15
                g.DrawLine(p, x1, y1, x2, y2) 'V vert line to head
                ' The head square is centred on the rope and starts at its lower end.
                x1 = x2 - 25
                y1 = y2
                Dim rect As New Rectangle(x1, y1, 50, 50)
                g.DrawArc(p, rect, 0, 360)
            Case 5
                c = Color.Red
                c = Color.FromArgb(190, c)
                p.Color = c
                x1 = b.Width / 4
                y1 = b.Height
                x2 = b.Width / 4
                g.DrawLine(p, x1, y1, x2, 15)
                x1 = b.Width / 4
                y1 = 15
                x2 = b.Width * 0.75
                y2 = 15
                g.DrawLine(p, x1, y1, x2, y2)
                x1 = b.Width * 0.75
                y1 = 15
                x2 = b.Width * 0.75
                y2 = b.Height * 0.25 + 15
                g.DrawLine(p, x1, y1, x2, y2) 'V vert line to head
                x1 = x2 - 25
                y1 = y2
                Dim rect As New Rectangle(x1, y1, 50, 50)
                g.DrawArc(p, rect, 0, 360)
                x1 = x2
                ' The body starts under the 50 pixel head and is 60 pixels long; in the example
                ' above it spans y 140 to 200.
                y1 = y2 + 50
                x2 = x1
                y2 = y1 + 60
                g.DrawLine(p, x1, y1, x2, y2) 'Vert line from chest to feet center line
            Case 6
                c = Color.Red
                c = Color.FromArgb(230, c)
                p.Color = c
                x1 = b.Width / 4
                y1 = b.Height
                x2 = b.Width / 4
                g.DrawLine(p, x1, y1, x2, 15)
                x1 = b.Width / 4
                y1 = 15
                x2 = b.Width * 0.75
                y2 = 15
                g.DrawLine(p, x1, y1, x2, y2)
                x1 = b.Width * 0.75
                y1 = 15
                x2 = b.Width * 0.75
                y2 = b.Height * 0.25 + 15
                g.DrawLine(p, x1, y1, x2, y2) 'V vert line to head
                x1 = x2 - 25
                y1 = y2
                Dim rect As New Rectangle(x1, y1, 50, 50)
                g.DrawArc(p, rect, 0, 360)
                x1 = x2
                y1 = y2 + 50
                x2 = x1
                y2 = y1 + 60
                g.DrawLine(p, x1, y1, x2, y2) 'Vert line from chest to feet center line
                x1 = x2
                y1 = y2
                x2 = x1 - 15
                y2 = y1 + 15
                g.DrawLine(p, x1, y1, x2, y2) ' \ line to left leg from body
                x2 = x1 + 15
                y2 = y1 + 15
                g.DrawLine(p, x1, y1, x2, y2) ' / line to right leg from body
            Case 7
                c = Color.Red
                c = Color.FromArgb(255, c)
                p.Color = c
                x1 = b.Width / 4
                y1 = b.Height
                x2 = b.Width / 4
                g.DrawLine(p, x1, y1, x2, 15)
                x1 = b.Width / 4
                y1 = 15
                x2 = b.Width * 0.75
                y2 = 15
                g.DrawLine(p, x1, y1, x2, y2)
                x1 = b.Width * 0.75
                y1 = 15
                x2 = b.Width * 0.75
                y2 = b.Height * 0.25 + 15
                g.DrawLine(p, x1, y1, x2, y2) 'V vert line to head
                x1 = x2 - 25
                y1 = y2
                Dim rect As New Rectangle(x1, y1, 50, 50)
                g.DrawArc(p, rect, 0, 360)
                x1 = x2
                y1 = y2 + 50
                x2 = x1
                y2 = y1 + 60
                g.DrawLine(p, x1, y1, x2, y2) 'Vert line from chest to feet center line
                x1 = x2
                y1 = y2
                x2 = x1 - 15
                y2 = y1 + 15
                g.DrawLine(p, x1, y1, x2, y2) ' \ line to left leg from body
                x2 = x1 + 15
                y2 = y1 + 15
                g.DrawLine(p, x1, y1, x2, y2) ' / line to right leg from body
                x1 = x1
                ' Both arms start on the body line at a height set by pb2 alone, three quarters of
                ' its height less 15, and rise 15 pixels to each side.
                y1 = b.Height * 0.75 - 15
                x2 = x1 + 15
                y2 = y1 - 15
                g.DrawLine(p, x1, y1, x2, y2)
                x1 = x1
                y1 = b.Height * 0.75 - 15
                x2 = x1 - 15
                y2 = y1 - 15
                g.DrawLine(p, x1, y1, x2, y2)
                ' The finished figure is shown and the guess controls disabled before EndGame,
                ' because EndGame opens a message box that waits for the player.
                pb2.Image = b
                Button1.Enabled = False
                lstLetters.Enabled = False
                EndGame()
        End Select

        g.Dispose() : p.Dispose()
        ' A wrong_g above 7 matches no case and leaves pb2 with an empty bitmap.
        pb2.Image = b
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        NewGame()
    End Sub

    ''' <summary>
    ''' Runs on every show and hide of Stats, including the hide in NewGame; records change only
    ''' when it becomes visible.
    ''' </summary>
    Private Sub Stats_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Stats.VisibleChanged
        If PercentCorrect.Text = "" Then PercentCorrect.Text = "0.00%"
        ' Takes the number before %; example: 66.67% gives 66.67 for Val. An empty label is first
        ' set to 0.00% so InStr finds a % and Mid gets a valid length.
        Dim a = Mid(PercentCorrect.Text, 1, InStr(PercentCorrect.Text, "%") - 1)

        If Stats.Visible = True Then
            ' Record1 to Record5 hold the best percentages in descending order and Rec1 to Rec5
            ' the matching names; the first tier the result reaches takes it, lower entries shift
            ' down one place and the fifth drops out. Example: records 90, 80, 70, 60, 50 and a
            ' result of 75 move 70 and 60 to places 4 and 5 and store 75 as third, with a name
            ' asked for.
            If Val(a) >= My.Settings.Record1 Then
                My.Settings.Rec5 = My.Settings.Rec4
                My.Settings.Rec4 = My.Settings.Rec3
                My.Settings.Rec3 = My.Settings.Rec2
                My.Settings.Rec2 = My.Settings.Rec1
                My.Settings.Rec1 = InputBox("Congratulations!! You have the high score for HangMan! Please enter your name below:", "High Score", "Default")
                My.Settings.Record5 = My.Settings.Record4
                My.Settings.Record4 = My.Settings.Record3
                My.Settings.Record3 = My.Settings.Record2
                My.Settings.Record2 = My.Settings.Record1
                My.Settings.Record1 = CDec(Val(a))

            ElseIf Val(a) >= My.Settings.Record2 And Val(a) < My.Settings.Record1 Then
                My.Settings.Rec5 = My.Settings.Rec4
                My.Settings.Rec4 = My.Settings.Rec3
                My.Settings.Rec3 = My.Settings.Rec2
                My.Settings.Rec2 = InputBox("Congratulations!! You have the Second high score for HangMan! Please enter your name below:", "High Score", "Default")
                My.Settings.Record5 = My.Settings.Record4
                My.Settings.Record4 = My.Settings.Record3
                My.Settings.Record3 = My.Settings.Record2
                My.Settings.Record2 = CDec(Val(a))
            ElseIf Val(a) >= My.Settings.Record3 And Val(a) < My.Settings.Record2 Then
                My.Settings.Rec5 = My.Settings.Rec4
                My.Settings.Rec4 = My.Settings.Rec3
                My.Settings.Rec3 = InputBox("Congratulations!! You have the Third high score for HangMan! Please enter your name below:", "High Score", "Default")
                My.Settings.Record5 = My.Settings.Record4
                My.Settings.Record4 = My.Settings.Record3
                My.Settings.Record3 = CDec(Val(a))
            ElseIf Val(a) >= My.Settings.Record4 And Val(a) < My.Settings.Record3 Then
                My.Settings.Rec5 = My.Settings.Rec4
                My.Settings.Rec4 = InputBox("Congratulations!! You have the Fourth high score for HangMan! Please enter your name below:", "High Score", "Default")
                My.Settings.Record5 = My.Settings.Record4
                My.Settings.Record4 = CDec(Val(a))
            ElseIf Val(a) >= My.Settings.Record5 And Val(a) < My.Settings.Record4 Then
                My.Settings.Rec5 = InputBox("Congratulations!! You have the Fifth high score for HangMan! Please enter your name below:", "High Score", "Default")
                My.Settings.Record5 = CDec(Val(a))
            End If
            ' Refreshes the best score label and reloads the list on the records form, which opens
            ' only when the result made the table.
            Record.Text = My.Settings.Record1 & "%"
            Records.LoadRecords()
            If Val(a) >= My.Settings.Record5 Then Records.Show()
        End If
    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Records.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        HangManV2.OptionsFRM.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Records.Show()
    End Sub
    ''' <summary>
    ''' Closing the records form and showing it again reopens the window rather than only bringing
    ''' it forward.
    ''' </summary>
    Public Sub ShowRecords()
        Records.Close()
        Records.Show()
    End Sub

    ''' <summary>
    ''' Clicking the word strip moves focus to txtCodes and clears it so a phrase can be typed
    ''' there.
    ''' </summary>
    Private Sub pb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb1.Click
        txtCodes.Focus()
        txtCodes.Text = ""
    End Sub

    Private Sub txtCodes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodes.TextChanged
        ' The exact lowercase phrase shows tb1, which NewGame fills with the hidden word, then
        ' clears the box.
        If txtCodes.Text = "show the current word" Then
            tb1.Visible = True
            txtCodes.Text = ""

        ElseIf txtCodes.Text = "show all the words" Then

        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        FRMAbout.Show()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Animates the pb2 background as a horizontal blend from transparent to semi-transparent red
    ''' at Foc and back to transparent, moving the red band one step per tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim bb As New Rectangle(0, 0, pb2.Width, pb2.Height)
        Dim lgb As New LinearGradientBrush(bb, Color.Black, Color.White, LinearGradientMode.Horizontal)
        Dim cbblend As New ColorBlend()
        cbblend.Colors = {Color.Transparent, Color.FromArgb(150, Color.Red), Color.Transparent}
        ' The first blend position must be 0 and the last 1; the red peak sits at Foc, which the
        ' checks below keep inside that range.
        cbblend.Positions = New Single() {0.0F, CSng(Foc), 1.0F}
        lgb.InterpolationColors = cbblend
        Dim bitmap As New Bitmap(pb2.Width, pb2.Height)
        Dim graph As Graphics = Graphics.FromImage(bitmap)
        graph.FillRectangle(lgb, New Rectangle(0, 0, pb2.Width, pb2.Height))
        graph.SmoothingMode = SmoothingMode.HighQuality
        If UP Then Foc += 0.01 Else Foc -= 0.01
        ' Case order matters: the band steps every 10 ms in the middle, 15 ms above 0.7 and below
        ' 0.1, and 30 ms above 0.9 and from 0.1 up to 0.3.
        Select Case Foc
            Case Is > 0.9
                Timer1.Interval = 30
            Case Is > 0.7
                Timer1.Interval = 15
            Case Is < 0.1
                Timer1.Interval = 15
            Case Is < 0.3
                Timer1.Interval = 30
            Case Else
                Timer1.Interval = 10
        End Select

        ' Once a step carries Foc to an edge, the direction flips and Foc jumps back to 0.9 or
        ' 0.1, so the next tick draws the band there heading the other way.
        If Foc >= 1 Then UP = False : Foc = 0.9
        If Foc <= 0 Then UP = True : Foc = 0.1
        graph.Dispose() : lgb.Dispose()
        ' The new bitmap is assigned before the old one is disposed, so the control never holds a
        ' disposed image and each tick frees the previous frame.
        Dim shown As Image = pb2.BackgroundImage
        pb2.BackgroundImage = bitmap
        If shown IsNot Nothing Then shown.Dispose()
    End Sub
End Class
End Namespace
