Namespace HangMan
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tb1 = New System.Windows.Forms.TextBox
        Me.pb1 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.lstLetters = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pb2 = New System.Windows.Forms.PictureBox
        Me.Stats = New System.Windows.Forms.Panel
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Record = New System.Windows.Forms.Label
        Me.CorrectWord = New System.Windows.Forms.Label
        Me.percentWrong = New System.Windows.Forms.Label
        Me.WrongGuesses = New System.Windows.Forms.Label
        Me.PercentCorrect = New System.Windows.Forms.Label
        Me.CorrectGuesses = New System.Windows.Forms.Label
        Me.totalGuesses = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCodes = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Stats.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(833, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGameToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.ForeColor = System.Drawing.Color.DarkGray
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewGameToolStripMenuItem
        '
        Me.NewGameToolStripMenuItem.BackgroundImage = CType(resources.GetObject("NewGameToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.NewGameToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NewGameToolStripMenuItem.Image = CType(resources.GetObject("NewGameToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewGameToolStripMenuItem.Name = "NewGameToolStripMenuItem"
        Me.NewGameToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.NewGameToolStripMenuItem.Text = "New Game"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem1.Text = "Records"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem2.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripMenuItem2.Text = "Options"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.BackgroundImage = CType(resources.GetObject("ExitToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.DarkGray
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.HelpToolStripMenuItem.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.BackgroundImage = CType(resources.GetObject("AboutToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AboutToolStripMenuItem.Text = "About Hang Man"
        '
        'tb1
        '
        Me.tb1.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1.Location = New System.Drawing.Point(24, 192)
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(128, 25)
        Me.tb1.TabIndex = 1
        Me.tb1.Visible = False
        '
        'pb1
        '
        Me.pb1.BackColor = System.Drawing.Color.Transparent
        Me.pb1.Location = New System.Drawing.Point(120, 32)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(128, 72)
        Me.pb1.TabIndex = 2
        Me.pb1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(192, 184)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Select"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lstLetters
        '
        Me.lstLetters.BackColor = System.Drawing.Color.White
        Me.lstLetters.ColumnWidth = 25
        Me.lstLetters.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLetters.FormattingEnabled = True
        Me.lstLetters.ItemHeight = 24
        Me.lstLetters.Location = New System.Drawing.Point(112, 104)
        Me.lstLetters.MultiColumn = True
        Me.lstLetters.Name = "lstLetters"
        Me.lstLetters.Size = New System.Drawing.Size(248, 76)
        Me.lstLetters.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(24, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Available letters:"
        '
        'pb2
        '
        Me.pb2.BackColor = System.Drawing.Color.Transparent
        Me.pb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb2.Location = New System.Drawing.Point(512, 104)
        Me.pb2.Name = "pb2"
        Me.pb2.Size = New System.Drawing.Size(280, 256)
        Me.pb2.TabIndex = 6
        Me.pb2.TabStop = False
        '
        'Stats
        '
        Me.Stats.BackColor = System.Drawing.Color.Transparent
        Me.Stats.Controls.Add(Me.Button3)
        Me.Stats.Controls.Add(Me.Button2)
        Me.Stats.Controls.Add(Me.Record)
        Me.Stats.Controls.Add(Me.CorrectWord)
        Me.Stats.Controls.Add(Me.percentWrong)
        Me.Stats.Controls.Add(Me.WrongGuesses)
        Me.Stats.Controls.Add(Me.PercentCorrect)
        Me.Stats.Controls.Add(Me.CorrectGuesses)
        Me.Stats.Controls.Add(Me.totalGuesses)
        Me.Stats.Controls.Add(Me.Label8)
        Me.Stats.Controls.Add(Me.Label7)
        Me.Stats.Controls.Add(Me.Label6)
        Me.Stats.Controls.Add(Me.Label5)
        Me.Stats.Controls.Add(Me.Label4)
        Me.Stats.Controls.Add(Me.Label3)
        Me.Stats.Controls.Add(Me.Label2)
        Me.Stats.Location = New System.Drawing.Point(16, 224)
        Me.Stats.Name = "Stats"
        Me.Stats.Size = New System.Drawing.Size(352, 144)
        Me.Stats.TabIndex = 7
        Me.Stats.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(240, 64)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "Records"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(240, 32)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "New Game"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Record
        '
        Me.Record.AutoSize = True
        Me.Record.BackColor = System.Drawing.Color.Sienna
        Me.Record.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Record.ForeColor = System.Drawing.Color.Gold
        Me.Record.Location = New System.Drawing.Point(120, 120)
        Me.Record.Name = "Record"
        Me.Record.Size = New System.Drawing.Size(47, 15)
        Me.Record.TabIndex = 17
        Me.Record.Text = "Label14"
        '
        'CorrectWord
        '
        Me.CorrectWord.AutoSize = True
        Me.CorrectWord.BackColor = System.Drawing.Color.Transparent
        Me.CorrectWord.ForeColor = System.Drawing.Color.Blue
        Me.CorrectWord.Location = New System.Drawing.Point(120, 96)
        Me.CorrectWord.Name = "CorrectWord"
        Me.CorrectWord.Size = New System.Drawing.Size(45, 13)
        Me.CorrectWord.TabIndex = 16
        Me.CorrectWord.Text = "Label13"
        '
        'percentWrong
        '
        Me.percentWrong.AutoSize = True
        Me.percentWrong.BackColor = System.Drawing.Color.Transparent
        Me.percentWrong.ForeColor = System.Drawing.Color.Red
        Me.percentWrong.Location = New System.Drawing.Point(120, 80)
        Me.percentWrong.Name = "percentWrong"
        Me.percentWrong.Size = New System.Drawing.Size(45, 13)
        Me.percentWrong.TabIndex = 15
        Me.percentWrong.Text = "Label12"
        '
        'WrongGuesses
        '
        Me.WrongGuesses.AutoSize = True
        Me.WrongGuesses.BackColor = System.Drawing.Color.Transparent
        Me.WrongGuesses.ForeColor = System.Drawing.Color.Red
        Me.WrongGuesses.Location = New System.Drawing.Point(120, 64)
        Me.WrongGuesses.Name = "WrongGuesses"
        Me.WrongGuesses.Size = New System.Drawing.Size(45, 13)
        Me.WrongGuesses.TabIndex = 14
        Me.WrongGuesses.Text = "Label11"
        '
        'PercentCorrect
        '
        Me.PercentCorrect.AutoSize = True
        Me.PercentCorrect.BackColor = System.Drawing.Color.Transparent
        Me.PercentCorrect.ForeColor = System.Drawing.Color.DarkGreen
        Me.PercentCorrect.Location = New System.Drawing.Point(120, 40)
        Me.PercentCorrect.Name = "PercentCorrect"
        Me.PercentCorrect.Size = New System.Drawing.Size(36, 13)
        Me.PercentCorrect.TabIndex = 13
        Me.PercentCorrect.Text = "0.00%"
        '
        'CorrectGuesses
        '
        Me.CorrectGuesses.AutoSize = True
        Me.CorrectGuesses.BackColor = System.Drawing.Color.Transparent
        Me.CorrectGuesses.ForeColor = System.Drawing.Color.DarkGreen
        Me.CorrectGuesses.Location = New System.Drawing.Point(120, 24)
        Me.CorrectGuesses.Name = "CorrectGuesses"
        Me.CorrectGuesses.Size = New System.Drawing.Size(39, 13)
        Me.CorrectGuesses.TabIndex = 12
        Me.CorrectGuesses.Text = "Label9"
        '
        'totalGuesses
        '
        Me.totalGuesses.AutoSize = True
        Me.totalGuesses.BackColor = System.Drawing.Color.Transparent
        Me.totalGuesses.ForeColor = System.Drawing.Color.Blue
        Me.totalGuesses.Location = New System.Drawing.Point(120, 8)
        Me.totalGuesses.Name = "totalGuesses"
        Me.totalGuesses.Size = New System.Drawing.Size(39, 13)
        Me.totalGuesses.TabIndex = 8
        Me.totalGuesses.Text = "Label9"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Sienna
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.ForeColor = System.Drawing.Color.Gold
        Me.Label8.Location = New System.Drawing.Point(8, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 15)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Best Ever % Correct"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(48, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Correct Word"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(17, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "% of wrong guesses"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(18, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "# of wrong guesses"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label4.Location = New System.Drawing.Point(13, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "% of correct guesses"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label3.Location = New System.Drawing.Point(14, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "# of correct guesses"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(48, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "# of Guesses"
        '
        'txtCodes
        '
        Me.txtCodes.Location = New System.Drawing.Point(520, 248)
        Me.txtCodes.Name = "txtCodes"
        Me.txtCodes.Size = New System.Drawing.Size(100, 20)
        Me.txtCodes.TabIndex = 8
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(833, 380)
        Me.Controls.Add(Me.Stats)
        Me.Controls.Add(Me.pb2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstLetters)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pb1)
        Me.Controls.Add(Me.tb1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.txtCodes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Hang Man"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Stats.ResumeLayout(False)
        Me.Stats.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tb1 As System.Windows.Forms.TextBox
    Friend WithEvents pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lstLetters As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pb2 As System.Windows.Forms.PictureBox
    Friend WithEvents Stats As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Record As System.Windows.Forms.Label
    Friend WithEvents CorrectWord As System.Windows.Forms.Label
    Friend WithEvents percentWrong As System.Windows.Forms.Label
    Friend WithEvents WrongGuesses As System.Windows.Forms.Label
    Friend WithEvents PercentCorrect As System.Windows.Forms.Label
    Friend WithEvents CorrectGuesses As System.Windows.Forms.Label
    Friend WithEvents totalGuesses As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txtCodes As System.Windows.Forms.TextBox
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
End Namespace
