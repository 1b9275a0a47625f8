''' <summary>
''' Checks the ini reader and writer against Windows rules. Sections and keys match regardless of
''' case, spaces around '=' are dropped, and a non-ASCII value comes back as written. A missing key,
''' section or file gives the default. Writes create the file, add new sections and keys in order,
''' and replace an existing value.
''' </summary>
Public Class IniTests

    Private ReadOnly file As String = Path.Combine(Path.GetTempPath(), "garnetia-ini-test.ini")

    <Fact>
    Public Sub ReadsValuesWithWindowsRules()
        System.IO.File.WriteAllLines(file, {"[Identparse]", "StandardMEnge1 = 250", "[CZ]", "txtCharge1=Šarže:"})
        Assert.Equal("250", readINI.INI_ReadValueFromFile("Identparse", "StandardMEnge1", "xxxx", file))
        Assert.Equal("250", readINI.INI_ReadValueFromFile("IDENTPARSE", "standardmenge1", "xxxx", file))
        Assert.Equal("Šarže:", readINI.INI_ReadValueFromFile("CZ", "txtCharge1", "xxxx", file))
        Assert.Equal("xxxx", readINI.INI_ReadValueFromFile("Identparse", "StandardMEnge2", "xxxx", file))
        Assert.Equal("xxxx", readINI.INI_ReadValueFromFile("Charge", "StandardMEnge1", "xxxx", file))
        Assert.Equal("xxxx", readINI.INI_ReadValueFromFile("Identparse", "StandardMEnge1", "xxxx", file & ".fehlt"))
    End Sub

    <Fact>
    Public Sub WritesAddTheFileSectionAndKeyAndReplaceTheValue()
        System.IO.File.Delete(file)
        Dim settings As New IniFileSet()
        settings.INI_WriteValueToFile("Charge", "Linie1", "A100", file)
        settings.INI_WriteValueToFile("Zugang", "SettingsPW", "geheim", file)
        settings.INI_WriteValueToFile("Charge", "timestamp1", "06:00", file)
        ' Differs from the first Charge write only in case, so it replaces A100 and the stored key
        ' keeps its spelling Linie1.
        settings.INI_WriteValueToFile("charge", "LINIE1", "A200", file)
        Assert.Equal({"[Charge]", "Linie1=A200", "timestamp1=06:00", "[Zugang]", "SettingsPW=geheim"},
                     System.IO.File.ReadAllLines(file))
    End Sub

End Class
