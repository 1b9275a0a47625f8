' Runs a tray-resident form that manages two Linie trigger files using settings from an INI file.
' Load reads folders, file names, printer names, quantities and the last Charge values through
' INI_ReadValueFromFile, then builds Linie1File and Linie2File. Each progress bar animates as a
' marquee while its trigger file exists and sits empty at zero when it does not. A save button
' writes the trigger file, stores the Charge and a timestamp back to the INI and appends a start
' entry to that Linie's log; the matching neueCharge button deletes the file and logs a stop
' entry. The paths are set only in Load, so Load must run before either handler.
Imports System.IO
Imports LabelManager2
Imports System.Drawing.Printing.PrinterSettings

Public Class Garnetia
    Public m_Lppx2Manager
    Dim MyCsApp
    Private csapp As LabelManager2.Application
    Private csappdocs As Documents
    Private csappdoc As Document
    Private csvars As Variables
    ''' <summary>
    ''' Read from My.Settings once, when the form instance is created.
    ''' </summary>
    Private TxtFile As String = My.Settings.TriggerFile
    Private FNr As Integer
    Private Msg As String
    Private PrintFilePath = My.Settings.TriggerPath
    Dim Linie1File
    Dim Linie2File
    ''' <summary>
    ''' The ANSI entry point fills the caller's buffer. A VB Declare with a ByVal String lets the
    ''' function write into that string, which is how INI_ReadValueFromFile gets its text back.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" ( _
    ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpDefault As String, _
    ByVal lpReturnedString As String, _
    ByVal nSize As Integer, _
    ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Reads one key from an INI file and returns its text. If the section, the key or the file is
    ''' missing, it returns strDefault. Load passes "xxxx" as the default, so a missing key turns
    ''' into that literal text in paths and labels.
    ''' </summary>
    Function INI_ReadValueFromFile(ByVal strSection As String, ByVal strKey As String, _
    ByVal strDefault As String, ByVal strFile As String) As String

        Dim nCount As Integer
        ' The buffer is 4096 spaces. The API copies at most 4095 characters plus a terminator, so
        ' longer values are cut short.
        Dim sValue As String = Space(4096)

        '// Sektion, Schlüssel, Standardvorgabe, Zielvariable, Strinmgnlänge, Inifile
        nCount = GetPrivateProfileString(strSection, strKey, strDefault, sValue, sValue.Length, strFile)
        ' nCount is the number of characters copied, without the terminator. For example, a value
        ' of "D:\Prog" gives 7 and the substring drops the padding spaces. An empty value gives 0
        ' and returns "".
        Return sValue.Substring(0, nCount)

    End Function

    ''' <summary>
    ''' BaseDirectory ends with a directory separator, so callers append file names to it directly.
    ''' For example, "C:\App\" &amp; "chargelog1.log" gives "C:\App\chargelog1.log".
    ''' </summary>
    Public Function App_Path() As String
        Return System.AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' These fields are untyped, so they hold the strings read in Load as late-bound Objects and
    ''' stay Nothing until Load runs.
    ''' </summary>
    Dim watchDir
    Dim IparseJob1Master
    Dim IparseJob2Master

    Dim IparseMasterFile1
    Dim IparseMasterFile2
    Dim programmfolder
    Dim logfile1
    Dim logfile2
    Dim EtiketteLAB1
    Dim EtikettenFolder1
    Dim StandardMEnge1
    Dim EtiketteLAB2
    Dim EtikettenFolder2
    Dim StandardMEnge2

    Dim TriggerFolder
    Dim triggerFile
    ''' <summary>
    ''' Evaluated once when the form is constructed, so it keeps that moment and is not updated
    ''' later.
    ''' </summary>
    Private Datumsstring As String = DateTime.Now.ToString
    Private Sub csapprun()

        ' The Application object is local, so the field csapp is not set here and is released when
        ' the Sub ends.
        Dim mycsapp As New LabelManager2.Application

    End Sub
    Dim printername1
    Dim printername2

    Private Sub Garnetia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '// nur wenn CS
        mdoLng.menuelng()
        ' Both test buttons are hidden at load, so the CODESOFT session in Button2_Click is not
        ' opened from the normal form.
        Button1.Visible = False
        Button2.Visible = False

        ' Start state for each Linie: new is enabled, while save and the Charge text box stay
        ' locked until new is pressed. The two buttons then enable each other in turn.
        neueCharge1.Enabled = True
        neueCharge2.Enabled = True
        btnSpeichernLinie1.Enabled = False
        btnSpeichernLinie2.Enabled = False
        ChargeLinie1.Enabled = False
        ChargeLinie2.Enabled = False
        ' The marquee is set first and is only replaced further down when a trigger file is
        ' missing, so a running marquee at startup means a trigger file from an earlier run is
        ' still present.
        ProgressBar1.Style = ProgressBarStyle.Marquee
        ProgressBar1.Value = 100
        ProgressBar2.Style = ProgressBarStyle.Marquee
        ProgressBar2.Value = 100
        ' Every setting comes from the same INI path, App_Path() plus IniFileSet.Name plus ".ini".
        ' If the base directory is "C:\App\" and the name is "Setup", that path is
        ' "C:\App\Setup.ini".
        watchDir = INI_ReadValueFromFile("Identparse", "Watchdir", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        IparseJob1Master = INI_ReadValueFromFile("Identparse", "IparseJob1Master", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        IparseJob2Master = INI_ReadValueFromFile("Identparse", "IparseJob2Master", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        IparseMasterFile1 = INI_ReadValueFromFile("Identparse", "IparseMasterFile1", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        IparseMasterFile2 = INI_ReadValueFromFile("Identparse", "IparseMasterFile2", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        TriggerFolder = INI_ReadValueFromFile("TriggerSetting", "TriggerFolder", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        triggerFile = INI_ReadValueFromFile("TriggerSetting", "triggerFile", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        programmfolder = INI_ReadValueFromFile("Identparse", "programmfolder", "xxxx", App_Path() & IniFileSet.Name & ".ini")

        EtiketteLAB1 = INI_ReadValueFromFile("Identparse", "EtiketteLAB1", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        EtikettenFolder1 = INI_ReadValueFromFile("Identparse", "EtikettenFolder1", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        StandardMEnge1 = INI_ReadValueFromFile("Identparse", "StandardMEnge1", "xxxx", App_Path() & IniFileSet.Name & ".ini")

        EtiketteLAB2 = INI_ReadValueFromFile("Identparse", "EtiketteLAB2", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        EtikettenFolder2 = INI_ReadValueFromFile("Identparse", "EtikettenFolder2", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        StandardMEnge2 = INI_ReadValueFromFile("Identparse", "StandardMEnge2", "xxxx", App_Path() & IniFileSet.Name & ".ini")

        printername1 = INI_ReadValueFromFile("Identparse", "Printername1", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        printername2 = INI_ReadValueFromFile("Identparse", "Printername2", "xxxx", App_Path() & IniFileSet.Name & ".ini")

        ' The Charge texts and timestamps are restored from what the save buttons last wrote, so
        ' the form reopens showing the last saved values.
        ChargeLinie1.Text = INI_ReadValueFromFile("Charge", "Linie1", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        ChargeLinie2.Text = INI_ReadValueFromFile("Charge", "Linie2", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        Label7.Text = INI_ReadValueFromFile("Charge", "timestamp1", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        Label8.Text = INI_ReadValueFromFile("Charge", "timestamp2", "xxxx", App_Path() & IniFileSet.Name & ".ini")

        ' The trigger file path has three parts. For example, programmfolder "D:\P",
        ' IparseJob1Master "J1" and IparseMasterFile1 "m.txt" give "D:\P\J1\m.txt". A missing key
        ' puts "xxxx" into the path, so the file is not found and the bar below switches to empty.
        Linie1File = programmfolder & "\" & IparseJob1Master & "\" & IparseMasterFile1
        Linie2File = programmfolder & "\" & IparseJob2Master & "\" & IparseMasterFile2

        logfile1 = App_Path() & "chargelog1.log"
        logfile2 = App_Path() & "chargelog2.log"
        ' The quantity boxes only display the INI values; the save handlers write StandardMEnge1
        ' and StandardMEnge2, not the box text.
        AnzahlLabelsLinie1.Text = StandardMEnge1
        AnzahlLabelsLinie2.Text = StandardMEnge2


        If Not My.Computer.FileSystem.FileExists(Linie1File) Then
            ProgressBar1.Style = ProgressBarStyle.Blocks

            ProgressBar1.Value = 0
        End If
        If Not My.Computer.FileSystem.FileExists(Linie2File) Then

            ProgressBar2.Style = ProgressBarStyle.Blocks
            ProgressBar2.Value = 0
        End If

        Dim labelFile1 = programmfolder & "\" & EtikettenFolder1 & "\" & EtiketteLAB1

        ' Label9 receives whatever CS_Counter.Counter_cs returns for the Linie1 label file, the
        ' key "serial" and the label's current text.
        Label9.Text = CS_Counter.Counter_cs(labelFile1, "serial", Label9.Text)

        ' The tray icon gets the form's own context menu, so a right click on the icon offers the
        ' same menu.
        Me.NotifyIcon1.ContextMenu = Me.ContextMenu
        Me.Visible = True
    End Sub

    Private Sub btnSpeichernLinie1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichernLinie1.Click
        '// Charge1 Speichern
        FNr = FreeFile()
        ' FileMode.Create replaces any existing trigger file. Its layout is four CRLF-terminated
        ' lines: label file path, printer name, quantity, Charge text. An empty Charge text still
        ' writes an empty fourth line.
        Dim trigger1 As New FileStream(Linie1File, FileMode.Create)
        Dim wr1 As New StreamWriter(trigger1)
        wr1.Write(programmfolder & "\" & EtikettenFolder1 & "\" & EtiketteLAB1 & vbCrLf)
        wr1.Write(printername1 & vbCrLf)
        ' The quantity comes from the INI value, not from AnzahlLabelsLinie1. That text box is
        ' disabled in the designer and only shows this value.
        wr1.Write(StandardMEnge1 & vbCrLf)
        wr1.Write(ChargeLinie1.Text & vbCrLf)

        ' The flush pushes the writer's buffer into the stream before Close. Without it, the last
        ' lines could be lost because only the stream is closed.
        wr1.Flush()
        trigger1.Close()
        ' Editing locks again and new becomes available, which completes the new/save cycle for
        ' Linie1.
        neueCharge1.Enabled = True
        btnSpeichernLinie1.Enabled = False
        ChargeLinie1.Enabled = False
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100

        ProgressBar1.Value = 100
        ' Marquee ignores Value; the animation itself signals that the trigger file now exists,
        ' matching the startup check.
        ProgressBar1.Style = ProgressBarStyle.Marquee
        ProgressBar1.Value = 100
        ' Both values are stored so the next start restores them. Label7 is then read back from
        ' the INI, so it shows exactly the stored timestamp string.
        IniFileSet.INI_WriteValueToFile("Charge", "Linie1", ChargeLinie1.Text, App_Path() & IniFileSet.Name & ".ini")
        IniFileSet.INI_WriteValueToFile("Charge", "timestamp1", DateTime.Now.ToString, App_Path() & IniFileSet.Name & ".ini")
        Label7.Text = INI_ReadValueFromFile("Charge", "timestamp1", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        ' FileMode.Append creates the log if it is absent and otherwise adds to its end, so each
        ' start and stop entry is kept in order.
        Dim logstream1 As New FileStream(logfile1, FileMode.Append)
        Dim logWriter1 As New StreamWriter(logstream1)
        logWriter1.Write("Start Charge 1 " + ChargeLinie1.Text + "  " + DateTime.Now.ToString + vbCrLf)
        logWriter1.Flush()
        logstream1.Close()

    End Sub

    Private Sub btnSpeichernLinie2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichernLinie2.Click
        '// Charge2 speichern
        FNr = FreeFile()
        ' Same four-line layout as Linie1, written to Linie2File with the Linie2 label, printer
        ' and quantity.
        Dim trigger2 As New FileStream(Linie2File, FileMode.Create)
        Dim wr2 As New StreamWriter(trigger2)
        wr2.Write(programmfolder & "\" & EtikettenFolder2 & "\" & EtiketteLAB2 & vbCrLf)
        wr2.Write(printername2 & vbCrLf)
        wr2.Write(StandardMEnge2 & vbCrLf)
        wr2.Write(ChargeLinie2.Text & vbCrLf)

        wr2.Flush()
        trigger2.Close()
        neueCharge2.Enabled = True
        btnSpeichernLinie2.Enabled = False
        ChargeLinie2.Enabled = False

        ProgressBar2.Style = ProgressBarStyle.Marquee
        ProgressBar2.Value = 100
        ' Same persistence as Linie1, under the keys Linie2 and timestamp2.
        IniFileSet.INI_WriteValueToFile("Charge", "Linie2", ChargeLinie2.Text, App_Path() & IniFileSet.Name & ".ini")
        IniFileSet.INI_WriteValueToFile("Charge", "timestamp2", DateTime.Now.ToString, App_Path() & IniFileSet.Name & ".ini")
        Label8.Text = INI_ReadValueFromFile("Charge", "timestamp2", "xxxx", App_Path() & IniFileSet.Name & ".ini")
        Dim logstream2 As New FileStream(logfile2, FileMode.Append)
        Dim logWriter2 As New StreamWriter(logstream2)
        logWriter2.Write("Start Charge 2 " + ChargeLinie2.Text + "  " + DateTime.Now.ToString + vbCrLf)
        logWriter2.Flush()
        logstream2.Close()
    End Sub

    Private Sub VerzeichnisseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerzeichnisseToolStripMenuItem.Click

        ' Only shows the LoginSettings form; this handler does nothing else.
        LoginSettings.Visible = True

    End Sub


    Private Sub neueCharge1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles neueCharge1.Click
        '''Aktuelle Charge Löschen
        neueCharge1.Enabled = False
        btnSpeichernLinie1.Enabled = True
        ChargeLinie1.Enabled = True


        For i As Int32 = 100 To CInt(ProgressBar1.Maximum = 1)
            ProgressBar1.Value = i
        Next


        ProgressBar1.Style = ProgressBarStyle.Blocks
        ProgressBar1.Value = 0
        ' File.Delete does not throw when the file is already gone. The empty bar then matches the
        ' startup state for a missing trigger file.
        File.Delete(Linie1File)
        Dim logstream1 As New FileStream(logfile1, FileMode.Append)
        Dim logWriter1 As New StreamWriter(logstream1)
        ' The text box still holds the last saved Charge at this point, so the stop entry names
        ' the Charge being ended, not the next one.
        logWriter1.Write("Stop Charge 1 " + ChargeLinie1.Text + "  " + DateTime.Now.ToString + vbCrLf)
        logWriter1.Flush()
        logstream1.Close()

    End Sub

    Private Sub ChargeLinie1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChargeLinie1.TextChanged

    End Sub

    Private Sub neueCharge2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles neueCharge2.Click
        '''Aktuelle Charge Löschen
        neueCharge2.Enabled = False
        btnSpeichernLinie2.Enabled = True
        ChargeLinie2.Enabled = True

        ' Same stop sequence as Linie1: empty bar, trigger file removed, stop entry naming the
        ' current Charge2 text.
        ProgressBar2.Style = ProgressBarStyle.Blocks
        ProgressBar2.Value = 0
        File.Delete(Linie2File)
        Dim logstream2 As New FileStream(logfile2, FileMode.Append)
        Dim logWriter2 As New StreamWriter(logstream2)
        logWriter2.Write("Stop Charge 2 " + ChargeLinie2.Text + "  " + DateTime.Now.ToString + vbCrLf)
        logWriter2.Flush()
        logstream2.Close()
    End Sub

    Private Sub SplitContainer1_Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub AnzahlLabelsLinie1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnzahlLabelsLinie1.TextChanged
    End Sub

    Private Sub createcsapp()

        ' The manager is typed as Object, so GetApplication is a late-bound call. The result is
        ' stored in a local that hides the field csapp, so the field stays unchanged.
        Dim lppxManager As Object = New Lppx2Manager()

        Dim csapp As LabelManager2.Application = lppxManager.GetApplication


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Public Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' This is the only place the csapp field is assigned; FormClosing relies on it to close
        ' documents and quit.
        csapp = New LabelManager2.Application()
        csapp.Visible = True
        csappdocs = csapp.Documents
        ' Opens identity.lab from the Linie1 label folder. The message box below shows the
        ' EtiketteLAB1 path instead, which is not the file that was opened.
        csappdoc = csapp.Documents.Open(programmfolder & "\" & EtikettenFolder1 & "\" & "identity.lab", True)
        MsgBox(programmfolder & "\" & EtikettenFolder1 & "\" & EtiketteLAB1)

        ' Searches the active document's database and shows the result, then lists each variable
        ' of that document, one message box at a time.
        MsgBox(csapp.ActiveDocument.Database.Find("0", "firstname", "jordan").ToString)
        For Each variable As Object In csapp.ActiveDocument.Variables
            MsgBox(variable.ToString)

        Next


    End Sub

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar1.Click, ProgressBar2.Click

        ' Both progress bars share this handler, and the sender cast picks the bar that was
        ' clicked.
        Dim bar As ProgressBar = CType(sender, ProgressBar)
        bar.Minimum = 0
        bar.Maximum = 100
        bar.Value = 0
        bar.ForeColor = Color.Bisque ' ausgrauen
        ' The loop runs on the UI thread without yielding, so the bar ends at 100 almost at once.
        For i As Int32 = 1 To bar.Maximum

            bar.Value = 0
            bar.Value = i
        Next
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub DateiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateiToolStripMenuItem.Click

    End Sub


    Private Sub EinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem.Click

    End Sub


    Private Sub ChargeLinie2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChargeLinie2.TextChanged

    End Sub

    Private Sub ProgressBar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub DirektPrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    Private Sub ToolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Garnetia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Mono's NotifyIcon does not join the components container, so the form's Dispose
        ' misses it and its finalizer fails at exit while the tray icon is shown.
        NotifyIcon1.Dispose()
        ' csapp is assigned only in Button2_Click, so it is usually Nothing here. Resume Next
        ' lets the form close when these calls fail.
        On Error Resume Next
        csapp.Documents.CloseAll(False)
        csapp.Quit()

    End Sub


    ''' <summary>
    ''' A left click or double click on the tray icon toggles the window between shown and hidden.
    ''' Only the first press counts, as a double click also raises a click; the right button is left
    ''' to the menu.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDown
        If e.Button <> MouseButtons.Left OrElse e.Clicks <> 1 Then Exit Sub
        ' The menu is assigned again on every left click, so the icon keeps the form's current
        ' context menu.
        Me.NotifyIcon1.ContextMenu = Me.ContextMenu
        ' Visible is a Boolean, so one of the two branches always runs and each counted click
        ' flips the window's visibility.
        If Me.Visible = True Then
            Me.Visible = False
        ElseIf Me.Visible = False Then

            Me.Visible = True
        End If
    End Sub

End Class
