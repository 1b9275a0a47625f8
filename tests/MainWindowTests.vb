''' <summary>
''' Drives the main window, through its default instance, over the files ProgramFiles writes:
''' start-up captions, batches and counter; the counter read on its own; starting and ending a batch
''' on each line; and the tray icon. A job file in a line's job folder marks a running batch, and
''' the ini's [Charge] section holds each line's batch and start time.
''' </summary>
Public Class MainWindowTests
    Inherits ProgramFiles

    <Fact>
    Public Sub LoadShowsCaptionsBatchesAndCounter()
        File.WriteAllText(JobFile(1), "laufende Charge")
        ' Label file in the stub's Name=Value format; Label9 shows its serial variable.
        File.WriteAllText(Path.Combine(ProgrammFolder, "Etiketten", "Linie1.lab"), "serial = 4711")

        Dim window = ShowMainWindow()

        Assert.Equal("GarneTia SOLLAVO - G01872 V1.0.3", window.Text)
        ' Captions join the [CZ] and [ENG] texts of lngs.ini with a line break.
        Assert.Equal("Zařízení linka 1" & vbCrLf & "Plant line 1", window.Label3.Text)
        Assert.Equal("Nová šarže" & vbCrLf & "New batch", window.neueCharge2.Text)
        Assert.Equal({"Soubor", "Nastavení", "Adresáře"},
                     {window.DateiToolStripMenuItem.Text, window.EinstellungenToolStripMenuItem.Text, window.VerzeichnisseToolStripMenuItem.Text})
        ' Batch and start time come from [Charge], and the quantity comes from StandardMEnge1.
        Assert.Equal({"A100", "15.12.2026 06:00:00", "250"}, {window.ChargeLinie1.Text, window.Label7.Text, window.AnzahlLabelsLinie1.Text})
        Assert.Equal({"B200", "15.12.2026 07:00:00", "500"}, {window.ChargeLinie2.Text, window.Label8.Text, window.AnzahlLabelsLinie2.Text})
        Assert.Equal(ProgressBarStyle.Marquee, window.ProgressBar1.Style)
        Assert.Equal(ProgressBarStyle.Blocks, window.ProgressBar2.Style)
        Assert.Equal("4711", window.Label9.Text)
    End Sub

    <Fact>
    Public Sub CounterKeepsTheCurrentTextWithoutLabelOrVariable()
        Dim label = Path.Combine(ProgrammFolder, "Etiketten", "Linie1.lab")
        ' No label file exists yet, so opening fails; after the write, the file lacks serial, so
        ' the lookup fails. Both times the current text comes back.
        Assert.Equal("Label9", CS_Counter.Counter_cs(label, "serial", "Label9"))
        File.WriteAllText(label, "datum=15.12.2026")
        Assert.Equal("Label9", CS_Counter.Counter_cs(label, "serial", "Label9"))
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub SpeichernStartsABatch(ByVal line As Integer)
        Dim window = ShowMainWindow()
        CType(window.Controls("neueCharge" & line), Button).PerformClick()
        window.Controls("ChargeLinie" & line).Text = "C" & line & "01"
        CType(window.Controls("btnSpeichernLinie" & line), Button).PerformClick()

        ' The job file holds the label path, the printer, the standard quantity (line times 250,
        ' so 250 or 500) and the new batch.
        Assert.Equal({ProgrammFolder & "\Etiketten\Linie" & line & ".lab", "Drucker" & line, CStr(line * 250), "C" & line & "01"},
                     File.ReadAllLines(JobFile(line)))
        Assert.Equal("C" & line & "01", IniValue("Charge", "Linie" & line))
        Dim started = IniValue("Charge", "timestamp" & line)
        ' The start time must differ from the seeded one, which shows a new time was stored.
        Assert.NotEqual("15.12.2026 0" & (5 + line) & ":00:00", started)
        Assert.Equal(started, window.Controls("Label" & (6 + line)).Text)
        Assert.StartsWith("Start Charge " & line & " C" & line & "01  ", File.ReadAllLines(LogFile(line)).Last())
        Assert.False(window.Controls("ChargeLinie" & line).Enabled)
        Assert.Equal(ProgressBarStyle.Marquee, CType(window.Controls("ProgressBar" & line), ProgressBar).Style)
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub NeueChargeEndsTheBatch(ByVal line As Integer)
        File.WriteAllText(JobFile(line), "laufende Charge")
        Dim window = ShowMainWindow()
        CType(window.Controls("neueCharge" & line), Button).PerformClick()

        Assert.False(File.Exists(JobFile(line)))
        ' Exactly one Stop entry, naming the batch seeded in [Charge].
        Assert.Equal(1, File.ReadAllLines(LogFile(line)).Count(Function(entry) entry.StartsWith("Stop Charge " & line & If(line = 1, " A100  ", " B200  "))))
        Assert.True(window.Controls("ChargeLinie" & line).Enabled)
        Assert.False(window.Controls("neueCharge" & line).Enabled)
        Assert.Equal(ProgressBarStyle.Blocks, CType(window.Controls("ProgressBar" & line), ProgressBar).Style)
        Assert.Equal(0, CType(window.Controls("ProgressBar" & line), ProgressBar).Value)
    End Sub

    <Fact>
    Public Sub TrayIconClickTogglesTheWindow()
        Dim window = ShowMainWindow()
        ' The handler is private, so it is fetched by reflection; each left click flips the
        ' window's visibility.
        Dim click = GetType(Garnetia).GetMethod("NotifyIcon1_MouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        click.Invoke(window, {window.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Assert.False(window.Visible)
        click.Invoke(window, {window.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Assert.True(window.Visible)
    End Sub

End Class
