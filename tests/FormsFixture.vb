''' <summary>
''' Base of the tests that show the game's forms: each test starts from the settings it found and
''' puts them back afterwards, and the forms it opened are closed.
''' </summary>
Public MustInherit Class FormsFixture
    Private ReadOnly saved As New Hashtable

    <SetUp>
    Public Sub SaveSettings()
        For Each p As Configuration.SettingsProperty In Global.My.Settings.Properties
            saved(p.Name) = Global.My.Settings(p.Name)
        Next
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
    End Sub

    ''' <summary>
    ''' Shows the game's main form as My.MyApplication does at start.
    ''' </summary>
    Protected Shared Function ShowGame() As HangManV2.Form1
        Dim game = Global.My.Forms.HangManV2_Form1
        game.Show()
        Return game
    End Function

    Protected Shared Function WordList(ByVal dictNum As Integer) As IEnumerable(Of String)
        Return IO.File.ReadLines(If(dictNum = 1, "/usr/share/dict/american-english-large", "/usr/share/dict/american-english"))
    End Function
End Class
