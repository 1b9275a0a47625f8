''' <summary>
''' The settings window: the folders of the ini file's [Identparse] and [TriggerSetting] and the
''' settings password. The main window reads them at its next start.
''' </summary>
Public Class IniFileSet

    ''' <summary>
    ''' Windows call that writes one key into an ini section. The tests show it creates a missing
    ''' file or section and replaces a key matched regardless of case.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" ( _
    ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpString As String, _
    ByVal lpFileName As String) As Integer

    Function INI_WriteValueToFile(ByVal strSection As String, ByVal strKey As String, _
    ByVal strValue As String, ByVal strFile As String) As Integer
        Return WritePrivateProfileString(strSection, strKey, strValue, strFile)
    End Function

    Function INI_ReadValueFromFile(ByVal strSection As String, ByVal strKey As String, _
    ByVal strDefault As String, ByVal strFile As String) As String
        ' Reads through readINI, the reader the tests also use.
        Return readINI.INI_ReadValueFromFile(strSection, strKey, strDefault, strFile)
    End Function

    Function App_Path() As String
        Return readINI.App_Path
    End Function

    '// Text box, Sektion, Schlüssel
    Private Function Felder() As Object()()
        ' One row per text box: control, section, key. Load and save both walk this table, so one
        ' new row both shows and stores a setting.
        Return New Object()() { _
            New Object() {TextBox1, "Identparse", "Watchdir"}, _
            New Object() {TextBox2, "Identparse", "programmfolder"}, _
            New Object() {TextBox3, "Identparse", "IparseJob1Master"}, _
            New Object() {TextBox4, "Identparse", "IparseJob2Master"}, _
            New Object() {TextBox5, "Identparse", "EtikettenFolder1"}, _
            New Object() {TextBox6, "Identparse", "EtikettenFolder2"}, _
            New Object() {TextBox7, "TriggerSetting", "TriggerFolder"}, _
            New Object() {TextBox8, "Zugang", "SettingsPW"}}
    End Function

    Private Sub IniFileSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each feld In Felder()
            ' The current text is the default, so a missing key keeps the designer text; the tests
            ' expect this path to be IniFileSet.ini beside the program.
            feld(0).Text = INI_ReadValueFromFile(feld(1), feld(2), feld(0).Text, App_Path() & Name & ".ini")
        Next
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        For Each feld In Felder()
            ' Every value is written back, changed or not, and then the window closes.
            INI_WriteValueToFile(feld(1), feld(2), feld(0).Text, App_Path() & Name & ".ini")
        Next
        Close()
    End Sub

End Class
