Imports System.Drawing.Drawing2D
Namespace HangManV2
Public Class Form1

    Public CurWord As String = "" 'this holds the current word that the user is guessing
    Public CorrectGuesses As Integer = 0 'this holds how many times the user inputed a correct letter
    Public BadGuesses As Integer = 0 'this holds how many times the user inputed a incorrect letter

    Public LstLetters As New List(Of String) 'this holds all 26 letters in the alphabet
    Public Alpha As Integer = 0 'this holds the alpha channel for the message below

    ''' <summary>
    ''' Redraws the gallows stage for the current BadGuesses on every tick (20 ms per the designer),
    ''' so one fade cycle of 255 ticks takes about 5.1 seconds.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'since this messsage picture box is going to have a gradient or hormony backround, (as are all the other
        'pb's on this form, if the pic box is not initalized (cleanpic) then make a new bitmap
        Dim pic As Bitmap
        If pb2.Image Is Nothing Then
            pic = New Bitmap(pb2.Width, pb2.Height)
        Else
            ' Reuses the existing image so strokes from earlier ticks build up; a new bitmap is
            ' only made when NewWord has cleared pb2.Image.
            pic = pb2.Image
        End If
        'create graphics and a pen with PICBOX alpha propertie
        Dim g As Graphics = Graphics.FromImage(pic)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' The pen's opacity rises by one step per tick, and each pass draws over the last, so the
        ' lines darken gradually.
        Dim p As New Pen(Color.FromArgb(Alpha, Color.Red), 2)
        'replaces all of the text to give it a look of smooth disapearence
        'select case guesses then draw the apropriate coresspinding lines as the user answers wrong
        Select Case BadGuesses
            Case Is = 1
                'base of gallow
                g.DrawLine(p, 5, pic.Height - 3, pic.Width - 5, pic.Height - 3)
            Case Is = 2
                'base of gallow & vertical Bar
                g.DrawLine(p, 5, pic.Height - 3, pic.Width - 5, pic.Height - 3)
                g.DrawLine(p, 25, pic.Height - 3, 25, 15)
            Case Is = 3
                'base of gallow & vertical Bar & Top of gallow
                g.DrawLine(p, 5, pic.Height - 3, pic.Width - 5, pic.Height - 3)
                g.DrawLine(p, 25, pic.Height - 3, 25, 15)
                g.DrawLine(p, 25, 15, pic.Width - 50, 15)
            Case Is = 4
                'base of gallow & vertical Bar & Top of gallow & Knot on Rope in gallow
                g.DrawLine(p, 5, pic.Height - 3, pic.Width - 5, pic.Height - 3)
                g.DrawLine(p, 25, pic.Height - 3, 25, 15)
                g.DrawLine(p, 25, 15, pic.Width - 50, 15)
                g.DrawLine(p, pic.Width - 50, 15, pic.Width - 50, 30)
            Case Is = 5
                'base of gallow & vertical Bar & Top of gallow & Knot on Rope in gallow & head on person
                g.DrawLine(p, 5, pic.Height - 3, pic.Width - 5, pic.Height - 3)
                g.DrawLine(p, 25, pic.Height - 3, 25, 15)
                g.DrawLine(p, 25, 15, pic.Width - 50, 15)
                g.DrawLine(p, pic.Width - 50, 15, pic.Width - 50, 30)
                ' The head is a 50 px circle centred at (Width - 50, 55), so its top meets the
                ' rope end at y = 30 and its bottom sits at y = 80.
                g.DrawArc(p, pic.Width - 75, 30, 50, 50, 0, 360)
            Case Is = 6
                'base of gallow & vertical Bar & Top of gallow & Knot on Rope in gallow & head on person
                'torso of body
                g.DrawLine(p, 5, pic.Height - 3, pic.Width - 5, pic.Height - 3)
                g.DrawLine(p, 25, pic.Height - 3, 25, 15)
                g.DrawLine(p, 25, 15, pic.Width - 50, 15)
                g.DrawLine(p, pic.Width - 50, 15, pic.Width - 50, 30)
                g.DrawArc(p, pic.Width - 75, 30, 50, 50, 0, 360)
                ' The torso starts at y = 80, the bottom of the head, and ends at Height - 35;
                ' with pb2 at 173 x 162 that is x = 123 from 80 to 127.
                g.DrawLine(p, pic.Width - 50, 80, pic.Width - 50, pic.Height - 35)
            Case Is = 7
                'base of gallow & vertical Bar & Top of gallow & Knot on Rope in gallow & head on person
                'torso of body & arms
                g.DrawLine(p, 5, pic.Height - 3, pic.Width - 5, pic.Height - 3)
                g.DrawLine(p, 25, pic.Height - 3, 25, 15)
                g.DrawLine(p, 25, 15, pic.Width - 50, 15)
                g.DrawLine(p, pic.Width - 50, 15, pic.Width - 50, 30)
                g.DrawArc(p, pic.Width - 75, 30, 50, 50, 0, 360)
                g.DrawLine(p, pic.Width - 50, 80, pic.Width - 50, pic.Height - 35)
                g.DrawLine(p, pic.Width - 50, 100, pic.Width - 70, 80)
                g.DrawLine(p, pic.Width - 50, 100, pic.Width - 30, 80)
            Case Is = 8
                ' Replaces the faded colour with opaque red, so the final stage is drawn at full
                ' strength; Alpha restarts from 0 here and becomes 1 below.
                p.Color = Color.Red
                Alpha = 0
                'base of gallow & vertical Bar & Top of gallow & Knot on Rope in gallow & head on person
                'torso of body & arms & legs
                g.DrawLine(p, 5, pic.Height - 3, pic.Width - 5, pic.Height - 3)
                g.DrawLine(p, 25, pic.Height - 3, 25, 15)
                g.DrawLine(p, 25, 15, pic.Width - 50, 15)
                g.DrawLine(p, pic.Width - 50, 15, pic.Width - 50, 30)
                g.DrawArc(p, pic.Width - 75, 30, 50, 50, 0, 360)
                g.DrawLine(p, pic.Width - 50, 80, pic.Width - 50, pic.Height - 35)
                g.DrawLine(p, pic.Width - 50, 100, pic.Width - 70, 80)
                g.DrawLine(p, pic.Width - 50, 100, pic.Width - 30, 80)
                ' The legs hang from the torso's lower end at Height - 35 down to Height - 15.
                g.DrawLine(p, pic.Width - 50, pic.Height - 35, pic.Width - 70, pic.Height - 15)
                g.DrawLine(p, pic.Width - 50, pic.Height - 35, pic.Width - 30, pic.Height - 15)
        End Select
        Alpha += 1
        ' Keeps Alpha in 0 to 254, so Color.FromArgb on the next tick always gets a legal alpha
        ' value.
        If Alpha = 255 Then Alpha = 0
        g.Dispose() : p.Dispose()
        pb2.Image = pic
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'since all of themessages have a red theme then make sence when people lose.
        'it also lands in a pool (black) thus the darkt look of the background.
        'fill the letters list with alphabet
        For Each i As String In ListBox1.Items
            ' This must run before DrawBack, because DrawBack calls NewWord, which clears ListBox1
            ' and refills it from LstLetters.
            LstLetters.Add(i)
        Next
        'this routine has alot of snippits to it all have to do with the gradient or white-white backround
        'found throught the form. so instered into one routine
        DrawBack()
    End Sub
    ''' <summary>
    ''' Builds the form, menu strip and pb2 backgrounds, and starts the first word through NewWord
    ''' part way through.
    ''' </summary>
    Public Sub DrawBack()
        'make a blank image using form's height and width
        'make a graphics canvas
        Dim pic As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(pic)
        'make a inital gradient brush for the backround
        Dim bgrad As New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), Color.Black, Color.White, LinearGradientMode.ForwardDiagonal)
        Dim myBlend As New ColorBlend
        'make an array for positions and list for colors
        myBlend.Colors = { _
            Color.DarkGreen, _
            Color.SkyBlue, _
            Color.Blue, _
            Color.MidnightBlue}
        myBlend.Positions = {0, 0.3, 0.6, 1.0}
        bgrad.InterpolationColors = myBlend
        'draw a blank gradient brush over a pic bix so that resizing does not get wierd.
        g.FillRectangle(bgrad, New Rectangle(0, 0, Me.Width, Me.Height))
        'apply the newword sub here to since it easly lands in the backround drawing routine
        NewWord()
        'make a new backround for the menustrip similar to the rest of the backround but adds a more liquid look to it
        Dim meg As New Bitmap(MenuStrip1.Width, MenuStrip1.Height)
        Dim mg As Graphics = Graphics.FromImage(meg)
        Dim titleBlend As New ColorBlend
        'make an array for positions and list for colors
        titleBlend.Colors = { _
            Color.Transparent, _
            Color.FromArgb(150, Color.Green), _
            Color.Transparent, _
            Color.Transparent}
        titleBlend.Positions = {0.0, 0.25, 0.8, 1.0}
        Dim titleGrad As New LinearGradientBrush(New Rectangle(0, 0, MenuStrip1.Width, MenuStrip1.Height), Color.Black, Color.White, LinearGradientMode.ForwardDiagonal)
        titleGrad.InterpolationColors = titleBlend
        'draw a green gradient over a pic bix so that resizing does not get wierd.
        mg.FillRectangle(titleGrad, New Rectangle(0, 0, MenuStrip1.Width, MenuStrip1.Height))
        MenuStrip1.BackgroundImage = meg
        'draws the gradient backround for the entire form
        Me.BackgroundImage = pic
        'makes a background that is black with a glow
        Dim messagebg As New Bitmap(pb2.Width, pb2.Height)
        Dim gg As Graphics = Graphics.FromImage(messagebg)
        'rountine for drawing and filling circle/elipse. thus path with circlegrip rectangle and then make a new brush where you can
        'change the brushes center point and color
        Dim cpath As New GraphicsPath
        cpath.AddRectangle(New Rectangle(0, 0, messagebg.Width, messagebg.Height))
        Dim cbrush As New PathGradientBrush(cpath)
        ' Puts the gradient centre at the top-right corner, so the yellow glow fades to black
        ' toward the other edges.
        cbrush.CenterPoint = New Point(messagebg.Width, 0)
        cbrush.CenterColor = Color.Yellow
        cbrush.SurroundColors = {Color.Black}
        'fill the pb with the graphics
        gg.FillRectangle(cbrush, New Rectangle(0, 0, messagebg.Width, messagebg.Height))
        pb2.BackgroundImage = messagebg
    End Sub
    ''' <summary>
    ''' Resets all per-word state and picks a new word; it is called at load, from the New menu item
    ''' and from Button2.
    ''' </summary>
    Public Sub NewWord()
        'set everything to 0
        CurWord = ""
        CorrectGuesses = 0
        BadGuesses = 0
        'reset the images
        pb2.Image = Nothing
        txtWord.Visible = False
        ' If the panel was showing, hiding it runs Panel1_VisibleChanged after both counters have
        ' been set to 0 above.
        Panel1.Visible = False
        'redo listbox
        ListBox1.Items.Clear()
        'reset the listbox with all 26 letters
        For Each item As String In LstLetters
            ListBox1.Items.Add(item)
        Next
        'set the buttons and listbox
        Button1.Enabled = False
        ListBox1.Enabled = True
        'get a new dictionary
        Dim DICT As New Dictionary.CDict
        'set the dictNum to the last one chosen in the options form
        DICT.DictNum = My.Settings.DictNum
        Dim ranNum
        Randomize()
        Dim r As New Random
        ' Random.Next excludes its upper bound, so the + 1 makes MaxWords reachable; for example
        ' Min 4 and Max 7 give 4 to 7. MinWords must not be greater than MaxWords.
        ranNum = r.Next(My.Settings.MinWords, My.Settings.MaxWords + 1)
        Dim wordlength = ""
        ' Builds one "?" per letter as the match pattern, for example "?????" for 5 letters.
        For i As Integer = 1 To ranNum
            wordlength &= "?"
        Next
        If CBool(wordlength.length) Then
            ' Caps the pattern at 28 characters; an empty pattern skips this step.
            wordlength = Mid(wordlength, 1, 28)
        End If
        'instered match into the word length
        DICT.FindMatches(wordlength)
        'get the words into a word list
        Dim wordlist As New List(Of String)
        For Each i As String In DICT.Words
            wordlist.Add(i)
        Next
        'get a ramdon number, according to the word list and make that the curword
        r = New Random
        ' At least one word must match; with an empty list Next(0, 0) returns 0 and wordlist(0)
        ' throws ArgumentOutOfRangeException.
        Dim mapnum = r.Next(0, wordlist.Count)
        CurWord = wordlist(mapnum)
        wordlist.Clear()
        'make a blank on the form
        DrawBlank()
        txtWord.Text = CurWord
        lbltotalletters.Text = CurWord.Length
    End Sub
    Public Sub DrawBlank()
        'get the string length time 25 minus 5 for space
        Dim img As New Bitmap(CurWord.Length * 25 - 5, pb1.Height)
        ' Resizing pb1 fires pb1_SizeChanged, which rebuilds its background at the new width.
        pb1.Size = img.Size
        ' Centres pb1 on the form's outer width.
        pb1.Location = New Point((Me.Width / 2) - (pb1.Width / 2), pb1.Location.Y)
        Dim g As Graphics = Graphics.FromImage(img)
        'create pen
        Dim p As New Pen(Color.Black, 3)
        'draw for word length a small line
        For i = 1 To CurWord.Length
            ' Slot i runs from 25 * (i - 1) to 25 * (i - 1) + 20, so slot 3 runs from 50 to 70.
            g.DrawLine(p, 25 * (i - 1), pb1.Height - 5, (25 * (i - 1)) + 20, pb1.Height - 5)
        Next
        pb1.Image = img
    End Sub
    ''' <summary>
    ''' A wrong letter only counts a bad guess and starts the timer; a correct one draws every
    ''' matching position in place on pb1.Image.
    ''' </summary>
    Public Sub DrawLetter(ByVal letter As Char)
        'make sure it contains the letter if so draw it
        Dim m
        ' The test is case-sensitive, so callers pass the letter lowercased.
        If CurWord.Contains(letter) Then
        Else
            BadGuesses = BadGuesses + 1
            'let the timer Do all the work
            Timer1.Enabled = True
            Exit Sub
        End If
        'make a canvas that draws accr to the curword letters if the letter exists in the word then draw it
        Dim pic As Bitmap = pb1.Image
        Dim g As Graphics = Graphics.FromImage(pic)
        Dim f As New Font(FontFamily.GenericSerif, 25, FontStyle.Bold, GraphicsUnit.Pixel)
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
        For x = 1 To CurWord.Length
            'cycle through the curword checking if the letter is correct
            m = Mid(CurWord, x, 1)
            If m = letter Then
                ' Counts every occurrence, so picking "t" in "letter" adds 2; that makes
                ' CorrectGuesses equal CurWord.Length exactly when every slot is filled.
                CorrectGuesses = CorrectGuesses + 1
                ' The text starts at the slot's left edge and 35 px above the bottom, so the 25 px
                ' glyph sits above the line drawn at Height - 5.
                g.DrawString(letter, f, Brushes.Black, 25 * (x - 1), pb1.Height - 35)
            End If
        Next
        pb1.Image = pic
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'gets the correct letter and lowercases it to compare with curent word
        Dim x = ListBox1.SelectedIndex
        Dim m = ListBox1.Items(x)
        ' The list holds uppercase letters, and DrawLetter compares case-sensitively, so the
        ' letter is lowercased first.
        m = LCase(m)
        ' Replacing the item in place keeps the other letters at the same grid positions, and "__"
        ' marks the letter as used.
        ListBox1.Items.RemoveAt(x)
        ListBox1.Items.Insert(x, "__")
        DrawLetter(m)
        ' The word is won when CorrectGuesses reaches its length, and lost at 8 wrong picks, the
        ' stage where Timer1_Tick draws the full figure.
        Button1.Enabled = False
        'checks who won or lost
        If CorrectGuesses = CurWord.Length Then
            'CALL SUCCESS ROUTINE
            Panel1.Visible = True
            Button1.Enabled = False
            ListBox1.Enabled = False
            FinishMessages.Win(CorrectGuesses, BadGuesses, CurWord)
            RecordsFRM.Show()
        ElseIf BadGuesses >= 8 Then
            'CALL LOSE ROUTINE
            Panel1.Visible = True
            Button1.Enabled = False
            ListBox1.Enabled = False
            FinishMessages.lose(CorrectGuesses, BadGuesses, CurWord)
            RecordsFRM.Show()
        End If
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        'performs the same routine as in Button1_Click
        Dim x = ListBox1.SelectedIndex
        ' A double-click does not go through the Button1 enabling, so both the no-selection case
        ' and used letters are rejected here.
        If x = -1 Then Exit Sub
        Dim m = ListBox1.Items(x)
        If m = "__" Then Exit Sub
        m = LCase(m)
        ListBox1.Items.RemoveAt(x)
        ListBox1.Items.Insert(x, "__")
        DrawLetter(m)
        Button1.Enabled = False
        'checks who won or lost
        If CorrectGuesses = CurWord.Length Then
            'CALL SUCCESS ROUTINE
            Panel1.Visible = True
            Button1.Enabled = False
            ListBox1.Enabled = False
            FinishMessages.Win(CorrectGuesses, BadGuesses, CurWord)
            RecordsFRM.Show()
        ElseIf BadGuesses >= 8 Then
            'CALL LOSE ROUTINE
            Panel1.Visible = True
            Button1.Enabled = False
            ListBox1.Enabled = False
            FinishMessages.lose(CorrectGuesses, BadGuesses, CurWord)
            RecordsFRM.Show()
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        'enables the button (until __ or nothing has been selected
        If ListBox1.SelectedItem = "__" Or ListBox1.SelectedIndex = -1 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        'calls the newword sub
        NewWord()
    End Sub

    Private Sub AboutHangManToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutHangManToolStripMenuItem.Click
        'open up the about form
        FRmAbout.Show()
    End Sub

    ''' <summary>
    ''' This runs on every change of Visible, whether the panel is shown or hidden.
    ''' </summary>
    Private Sub Panel1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.VisibleChanged
        'this is here becuase the panel is not always visible and makes it guess at first
        'so just makes it wait to finish the game
        'makes a gradient backround for the panel that is you win or lose
        Dim pic As New Bitmap(Panel1.Width, Panel1.Height)
        Dim g As Graphics = Graphics.FromImage(pic)
        'make a inital gradient brush for the backround
        Dim bgrad As New LinearGradientBrush(New Rectangle(0, 0, Panel1.Width, Panel1.Height), Color.Black, Color.White, LinearGradientMode.BackwardDiagonal)
        Dim myBlend As New ColorBlend
        'make an array for positions and list for colors
        myBlend.Colors = { _
            Color.LightBlue, _
            Color.Cyan, _
            Color.Transparent, _
            Color.Peru}
        myBlend.Positions = {0, 0.3, 0.65, 1.0}
        bgrad.InterpolationColors = myBlend
        'draw a blank gradient brush over a pic bix so that resizing does not get wierd.
        g.FillRectangle(bgrad, New Rectangle(0, 0, Panel1.Width, Panel1.Height))
        ' add a border that is like an outdented window
        Dim DarkGoldenrodPen As New Pen(Color.DarkGoldenrod, 1)
        Dim GoldenrodPen As New Pen(Color.Goldenrod, 1)
        Dim GoldPen As New Pen(Color.Gold, 1)
        g.DrawRectangle(GoldPen, New Rectangle(0, 0, Panel1.Width - 1, Panel1.Height - 1))
        g.DrawRectangle(GoldenrodPen, New Rectangle(1, 1, Panel1.Width - 3, Panel1.Height - 3))
        g.DrawRectangle(DarkGoldenrodPen, New Rectangle(2, 2, Panel1.Width - 5, Panel1.Height - 5))
        'draws the gradient backround for the panel
        Panel1.BackgroundImage = pic

        lblCorrect.Text = CorrectGuesses
        lblwrong.Text = BadGuesses
        ' For example, 6 correct and 2 wrong give 0.75 here and x = 75 below. When NewWord hides
        ' the panel, both counters are already 0, so the ratio is NaN and no Case matches.
        lblpercent.Text = FormatPercent(CorrectGuesses / (CorrectGuesses + BadGuesses), 3)
        Dim x
        x = CorrectGuesses / (BadGuesses + CorrectGuesses)
        x = x * 100
        RecordsFRM.Hide()
        Select Case x
            ' Select Case takes the first match, so a score lands in the highest slot it beats. A
            ' tie is not enough, because each test is strictly greater than.
            Case Is > My.Settings.Score1
                ' Entries shift bottom-up so that each value is copied down before it is
                ' overwritten; names move together with their scores.
                My.Settings.Score5 = My.Settings.Score4
                My.Settings.Score4 = My.Settings.Score3
                My.Settings.Score3 = My.Settings.Score2
                My.Settings.Score2 = My.Settings.Score1
                My.Settings.Name5 = My.Settings.Name4
                My.Settings.Name4 = My.Settings.Name3
                My.Settings.Name3 = My.Settings.Name2
                My.Settings.Name2 = My.Settings.Name1
                My.Settings.Score1 = x
                My.Settings.Name1 = InputBox("Congratulations! You got the HIGH SCORE for Hang Man!!" & vbCr & _
                    "Please enter your name below.", "High Score")
                RecordsFRM.Index = 1
            Case Is > My.Settings.Score2
                My.Settings.Score5 = My.Settings.Score4
                My.Settings.Score4 = My.Settings.Score3
                My.Settings.Score3 = My.Settings.Score2
                My.Settings.Name5 = My.Settings.Name4
                My.Settings.Name4 = My.Settings.Name3
                My.Settings.Name3 = My.Settings.Name2
                My.Settings.Score2 = x
                My.Settings.Name2 = InputBox("Congratulations! You got the SECOND high score for Hang Man!!" & vbCr & _
                    "Please enter your name below.", "High Score")
                RecordsFRM.Index = 2
            Case Is > My.Settings.Score3
                My.Settings.Score5 = My.Settings.Score4
                My.Settings.Score4 = My.Settings.Score3
                My.Settings.Name5 = My.Settings.Name4
                My.Settings.Name4 = My.Settings.Name3
                My.Settings.Score3 = x
                My.Settings.Name3 = InputBox("Congratulations! You got the THIRD high score for Hang Man!!" & vbCr & _
                    "Please enter your name below.", "High Score")
                RecordsFRM.Index = 3
            Case Is > My.Settings.Score4
                My.Settings.Score5 = My.Settings.Score4
                My.Settings.Name5 = My.Settings.Name4
                My.Settings.Score4 = x
                My.Settings.Name4 = InputBox("Congratulations! You got the Fourth high score for Hang Man!!" & vbCr & _
                    "Please enter your name below.", "High Score")
                RecordsFRM.Index = 4
            Case Is > My.Settings.Score5
                My.Settings.Score5 = x
                My.Settings.Name5 = InputBox("Congratulations! You got the fifth high score for Hang Man!!" & vbCr & _
                    "Please enter your name below.", "High Score")
                RecordsFRM.Index = 5
            Case Else
                'no new score
        End Select
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'a new button on the finialround bar that calls a new word
        NewWord()
    End Sub

    ''' <summary>
    ''' Clicking the word area puts focus in tbCheat, so typed text goes there.
    ''' </summary>
    Private Sub pb1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb1.Click
        'this textbox is hidden on the form just so that if you focus it anymore
        'you can place the cursor in it (thus on the form) and make
        'keydown events. I think it looks better on the pb with the text box than the form
        'it is a bit cleaner that way imho.
        tbCheat.Focus()
    End Sub

    Private Sub pb1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb1.SizeChanged
        'since the boxes will change sizes, then they
        'they must have a gradient background so that they pop out from the background
        Dim pic As New Bitmap(pb1.Width, pb1.Height)
        Dim g As Graphics = Graphics.FromImage(pic)
        'rountine for drawing and filling circle/elipse. thus path with circlegrip rectangle and then make a new brush where you can
        'change the brushes center point and color
        Dim cpath As New GraphicsPath
        cpath.AddRectangle(New Rectangle(0, 0, pic.Width, pic.Height))
        Dim cbrush As New PathGradientBrush(cpath)
        ' Centres a Tomato glow that fades to transparent toward the box edges.
        cbrush.CenterPoint = New Point(pb1.Width / 2, pb1.Height / 2)
        cbrush.CenterColor = Color.Tomato
        cbrush.SurroundColors = {Color.Transparent}
        'fill the pb with the graphics
        g.FillRectangle(cbrush, New Rectangle(0, 0, pic.Width, pic.Height))
        pb1.BackgroundImage = pic
    End Sub

    Private Sub RecordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordsToolStripMenuItem.Click
        'Button3 is the same as this routine
        'simplies opens up the recordfrom
        RecordsFRM.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'opens up the recordsfrm
        RecordsFRM.Show()
    End Sub

    Private Sub tbCheat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCheat.TextChanged
        ' Only this exact, case-sensitive text reveals the word; any other text hides it again.
        If tbCheat.Text = "show the current word" Then
            txtWord.Visible = True
        Else
            txtWord.Visible = False
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        'open a form that allows the user to: change the current word
        'toggle on/off difficulty level
        'set a custom level of difficulty (if difficulty is off
        'increase/decrease number of minimum and maximum letters in word (only when random is off)
        OptionsFRM.Show()
    End Sub
End Class
End Namespace
