''' <summary>
''' Checks that the directories menu asks for a password and, given the one stored in [Zugang],
''' opens the settings window. Also checks that the settings window shows the ini values, saves
''' edits and closes, and that a new instance then shows them.
''' </summary>
Public Class SettingsTests
    Inherits ProgramFiles

    <Fact>
    Public Sub RightPasswordOpensTheSettingsWindow()
        ' Adds the password section to the seeded ini.
        File.AppendAllLines(IniFile, {"[Zugang]", "SettingsPW=geheim"})
        Dim window = ShowMainWindow()
        window.VerzeichnisseToolStripMenuItem.PerformClick()
        Dim prompt = Global.WindowsApplication1.My.Forms.LoginSettings
        Assert.True(prompt.Visible)

        prompt.PasswordTextBox.Text = "geheim"
        prompt.OK.PerformClick()

        Assert.True(prompt.IsDisposed)
        Assert.True(Global.WindowsApplication1.My.Forms.IniFileSet.Visible)
    End Sub

    <Fact>
    Public Sub SettingsWindowSavesAndShowsTheFolders()
        Dim settings = Global.WindowsApplication1.My.Forms.IniFileSet
        settings.Show()
        Assert.Equal(ProgrammFolder, settings.TextBox2.Text)
        settings.TextBox3.Text = "Job1Neu"
        settings.TextBox8.Text = "neu"
        settings.btnSpeichern.PerformClick()

        Assert.True(settings.IsDisposed)
        Assert.Equal("Job1Neu", IniValue("Identparse", "IparseJob1Master"))
        Assert.Equal("neu", IniValue("Zugang", "SettingsPW"))
        Assert.Equal(ProgrammFolder, IniValue("Identparse", "programmfolder"))
        ' The old instance is disposed, so this is a new one loading from the file.
        Dim reopened = Global.WindowsApplication1.My.Forms.IniFileSet
        reopened.Show()
        Assert.Equal({"Job1Neu", "neu"}, {reopened.TextBox3.Text, reopened.TextBox8.Text})
    End Sub

End Class
