''' <summary>
''' Base of the tests that show the game's forms: each test starts from the settings it found and
''' puts them back afterwards, and the forms it opened are closed.
''' </summary>
Public MustInherit Class FormsFixture
    Private ReadOnly saved As New Hashtable

    ''' <summary>
    ''' Where the tests save the settings, in place of the user's own user.config.
    ''' </summary>
    Protected Shared ReadOnly UserConfigFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "HangMan.Tests.user.config")

    <SetUp>
    Public Sub SaveSettings()
        For Each p As Configuration.SettingsProperty In Global.My.Settings.Properties
            saved(p.Name) = Global.My.Settings(p.Name)
        Next
        Dim files = ConfigFiles()
        files.ExeConfigFilename = GetType(HangManV2.Form1).Assembly.Location & ".config"
        files.LocalUserConfigFilename = UserConfigFile
    End Sub

    <TearDown>
    Public Sub CloseFormsAndRestoreSettings()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Close()
        Next
        Global.My.Forms.HangManV2_RecordsFRM = Nothing
        For Each name As String In saved.Keys
            Global.My.Settings(name) = saved(name)
        Next
        IO.File.Delete(UserConfigFile)
    End Sub

    ''' <summary>
    ''' The files that Mono's settings provider reads and writes, known once a setting has been read.
    ''' It takes the defaults from the entry assembly's .config, which a test run lacks, so
    ''' SaveSettings points it at App.exe.config, as the game's own start reads it.
    ''' </summary>
    Private Shared Function ConfigFiles() As Configuration.ExeConfigurationFileMap
        Dim hidden = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim provider = Global.My.Settings.Providers.Cast(Of Configuration.SettingsProvider)().Single()
        Dim impl = provider.GetType().GetField("impl", hidden).GetValue(provider)
        Return impl.GetType().GetField("exeMapCurrent", hidden).GetValue(impl)
    End Function

    ''' <summary>
    ''' Shows the game's main form as My.MyApplication does at start.
    ''' </summary>
    Protected Shared Function ShowGame() As HangManV2.Form1
        Dim game = Global.My.Forms.HangManV2_Form1
        game.Show()
        Return game
    End Function

    ''' <summary>
    ''' Runs a step and answers, in order, the modal dialogs it opens from a Windows Forms timer:
    ''' each answer is the button to press, after "text|" when an input box is to be typed into
    ''' first. A dialog beyond the answers is closed. Returns the titles of the dialogs seen.
    ''' </summary>
    Protected Shared Function Answering(ByVal stepToRun As Action, ByVal ParamArray answers() As String) As List(Of String)
        Dim titles As New List(Of String)
        Dim seen As New List(Of Form)
        Dim left As New Queue(Of String)(answers)
        Using clock As New Timer With {.Interval = 50}
            AddHandler clock.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        If Not f.Modal OrElse seen.Contains(f) Then Continue For
                        seen.Add(f)
                        titles.Add(f.Text)
                        If left.Count = 0 Then f.Close() : Continue For
                        Dim parts = left.Dequeue().Split("|"c)
                        If parts.Length = 2 Then f.Controls.OfType(Of TextBox).First().Text = parts(0)
                        f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = parts(parts.Length - 1)).PerformClick()
                    Next
                End Sub
            clock.Start()
            stepToRun()
        End Using
        Return titles
    End Function

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as the user's click does.
    ''' </summary>
    Protected Shared Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' The Wall of Fame's scores and names, rank 1 first.
    ''' </summary>
    Protected Shared Function Scores() As Object()
        Return Enumerable.Range(1, 5).Select(Function(i) Global.My.Settings("Score" & i)).ToArray()
    End Function

    Protected Shared Function Names() As Object()
        Return Enumerable.Range(1, 5).Select(Function(i) Global.My.Settings("Name" & i)).ToArray()
    End Function

    Protected Shared Function WordList(ByVal dictNum As Integer) As IEnumerable(Of String)
        Return IO.File.ReadLines(If(dictNum = 1, "/usr/share/dict/american-english-huge", "/usr/share/dict/american-english"))
    End Function
End Class
