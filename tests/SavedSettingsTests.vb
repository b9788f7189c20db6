''' <summary>
''' The settings as the game saves them at exit and reads them at the next start, through the
''' game's own App.config.
''' </summary>
<TestFixture>
Public Class SavedSettingsTests
    Inherits FormsFixture

    <Test>
    Public Sub ChangedSettingsComeBackAtTheNextStartAndUntouchedOnesAtTheirDefaults()
        IO.File.Delete(UserConfigFile)
        Global.My.Settings.Reload()
        Global.My.Settings.Name1 = "Grace"
        Global.My.Settings.Score1 = 93.75D
        Global.My.Settings.MaxWords = "20"

        Global.My.Settings.Save()
        Global.My.Settings.Reload()

        Assert.That(Global.My.Settings.Name1, [Is].EqualTo("Grace"))
        Assert.That(Global.My.Settings.Score1, [Is].EqualTo(93.75D))
        Assert.That(Global.My.Settings.MaxWords, [Is].EqualTo("20"))
        Assert.That(Global.My.Settings.MinWords, [Is].EqualTo("5"))
    End Sub
End Class
