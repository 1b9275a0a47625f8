''' <summary>
''' The files that the program reads next to itself, written anew for each test, and the
''' forms that a test opened, closed after it.
''' </summary>
Public MustInherit Class ProgramFiles
    Implements IDisposable

    ''' <summary>
    ''' Fixed temp folder that each test's constructor wipes and rebuilds.
    ''' </summary>
    Public Shared ReadOnly ProgrammFolder As String = Path.Combine(Path.GetTempPath(), "garnetia-tests")
    ''' <summary>
    ''' Same path the settings window writes: its form name plus .ini, beside the program.
    ''' </summary>
    Public Shared ReadOnly IniFile As String = readINI.App_Path & "IniFileSet.ini"

    Protected Sub New()
        If Directory.Exists(ProgrammFolder) Then Directory.Delete(ProgrammFolder, True)
        For Each folder In {"IparseJob1Master", "IparseJob2Master", "Etiketten"}
            Directory.CreateDirectory(Path.Combine(ProgrammFolder, folder))
        Next
        ' File.Delete does not fail on a missing file, and clearing the logs lets a test read only
        ' its own entries.
        File.Delete(LogFile(1))
        File.Delete(LogFile(2))
        File.WriteAllLines(readINI.App_Path & "lngs.ini", {
            "[CZ]", "mnuDatei=Soubor", "mnuSetting=Nastavení", "mnuFolder=Adresáře",
            "txtTitel1=Zařízení linka 1", "txtbtnneueCharge2=Nová šarže",
            "[ENG]", "txtTitel1=Plant line 1", "txtbtnneueCharge2=New batch"})
        ' Points the program folder at the temp folder and seeds running batches A100 and B200
        ' with start times.
        File.WriteAllLines(IniFile, {
            "[Identparse]", "programmfolder=" & ProgrammFolder,
            "IparseJob1Master=IparseJob1Master", "IparseJob2Master=IparseJob2Master",
            "IparseMasterFile1=job1.txt", "IparseMasterFile2=job2.txt",
            "EtikettenFolder1=Etiketten", "EtiketteLAB1=Linie1.lab", "StandardMEnge1=250",
            "EtikettenFolder2=Etiketten", "EtiketteLAB2=Linie2.lab", "StandardMEnge2=500",
            "Printername1=Drucker1", "Printername2=Drucker2",
            "[Charge]", "Linie1=A100", "timestamp1=15.12.2026 06:00:00", "Linie2=B200", "timestamp2=15.12.2026 07:00:00"})
    End Sub

    Public Shared Function JobFile(ByVal line As Integer) As String
        ' Mirrors programmfolder, IparseJobNMaster and IparseMasterFileN from the ini above.
        Return Path.Combine(ProgrammFolder, "IparseJob" & line & "Master", "job" & line & ".txt")
    End Function

    Public Shared Function LogFile(ByVal line As Integer) As String
        Return readINI.App_Path & "chargelog" & line & ".log"
    End Function

    Public Shared Function IniValue(ByVal section As String, ByVal key As String) As String
        ' xxxx is the default, so a missing key reads as xxxx.
        Return readINI.INI_ReadValueFromFile(section, key, "xxxx", IniFile)
    End Function

    ' The main window as the program starts it: the default instance, shown.
    Public Shared Function ShowMainWindow() As Garnetia
        ' Same default instance the program uses; once it is closed and disposed, the next access
        ' creates a fresh one.
        Dim window = Global.WindowsApplication1.My.Forms.Garnetia
        window.Show()
        Return window
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Copied first because closing a form removes it from OpenForms during the loop.
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
        Next
    End Sub

End Class
