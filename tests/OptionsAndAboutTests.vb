''' <summary>
''' Opens the Options dialog and the About box from the game's menus, and checks what they store in
''' or show from My.Settings and the game assembly's attributes. Options tests set the dialog's
''' controls, press Button1 to store or Button2 to cancel, then read the settings back. A second
''' ShowOptions shows that the dialog reopens with the stored choice, and another test follows the
''' limits the two length spinners put on each other.
''' </summary>
<TestFixture>
Public Class OptionsAndAboutTests
    Inherits FormsFixture

    Private Shared Function ShowOptions() As HangManV2.OptionsFRM
        ' The dialog is taken from My.Forms after the menu click, which is the default instance
        ' the menu is expected to have opened.
        ShowGame().OptionsToolStripMenuItem.PerformClick()
        Return Global.My.Forms.OptionsFRM
    End Function

    <Test>
    Public Sub OkStoresTheWordListAndLengths()
        Dim options = ShowOptions()
        options.UseMore.Checked = True
        ' The maximum is raised before the minimum is set, since each spinner's limit follows the
        ' other's value.
        options.Maxletters.Value = 25
        options.minletters.Value = 8

        options.Button1.PerformClick()

        ' A checked UseMore stores list 1 and an unchecked one list 2; both lengths are stored as
        ' strings.
        Assert.That(Global.My.Settings.DictNum, [Is].EqualTo(1))
        Assert.That(Global.My.Settings.MinWords, [Is].EqualTo("8"))
        Assert.That(Global.My.Settings.MaxWords, [Is].EqualTo("25"))

        options = ShowOptions()
        Assert.That(options.UseMore.Checked, [Is].True)
        options.UseMore.Checked = False
        options.Maxletters.Value = 12
        options.Button1.PerformClick()
        Assert.That(Global.My.Settings.DictNum, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub CancelStoresNothing()
        Global.My.Settings.DictNum = 2
        Global.My.Settings.MinWords = "5"
        Global.My.Settings.MaxWords = "15"
        Dim options = ShowOptions()
        options.UseMore.Checked = True
        options.Maxletters.Value = 20
        options.minletters.Value = 9

        options.Button2.PerformClick()

        Assert.That(Global.My.Settings.DictNum, [Is].EqualTo(2))
        Assert.That(Global.My.Settings.MinWords, [Is].EqualTo("5"))
        Assert.That(Global.My.Settings.MaxWords, [Is].EqualTo("15"))
    End Sub

    <Test>
    Public Sub TheMaximumStaysAboveTheMinimumWithinTheListsLongestWord()
        Global.My.Settings.DictNum = 2
        Global.My.Settings.MinWords = "5"
        Global.My.Settings.MaxWords = "15"
        Dim options = ShowOptions()
        ' With list 2 the maximum length may not exceed 21, and with UseMore it may reach 30.
        Assert.That(options.Maxletters.Maximum, [Is].EqualTo(21))

        ' The spinners are kept one apart: a minimum of 14 raises the maximum's floor to 15, and a
        ' maximum of 18 caps the minimum at 17.
        options.minletters.Value = 14
        Assert.That(options.Maxletters.Minimum, [Is].EqualTo(15))
        options.Maxletters.Value = 18
        Assert.That(options.minletters.Maximum, [Is].EqualTo(17))

        options.UseMore.Checked = True
        Assert.That(options.Maxletters.Maximum, [Is].EqualTo(30))
        options.UseMore.Checked = False
        Assert.That(options.Maxletters.Maximum, [Is].EqualTo(21))
    End Sub

    <Test>
    Public Sub AboutShowsTheVersionCompanyAndDescription()
        Dim game = GetType(HangManV2.Form1).Assembly
        Dim about = Global.My.Forms.HangManV2_FRmAbout

        ShowGame().AboutHangManToolStripMenuItem.PerformClick()

        Assert.That(about.Visible, [Is].True)
        ' The version is joined to "Version:" with no space, as is the company to "Company:".
        Assert.That(about.lblversion.Text, [Is].EqualTo("Version:" & game.GetName().Version.ToString()))
        Assert.That(about.lblcompany.Text, [Is].EqualTo("Company:" & game.GetCustomAttributes(GetType(Reflection.AssemblyCompanyAttribute), False).Cast(Of Reflection.AssemblyCompanyAttribute)().Single().Company))
        Assert.That(about.txtdescription.Text, Does.EndWith(game.GetCustomAttributes(GetType(Reflection.AssemblyDescriptionAttribute), False).Cast(Of Reflection.AssemblyDescriptionAttribute)().Single().Description))
    End Sub
End Class
