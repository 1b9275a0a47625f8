''' <summary>
''' Compares the typed password with SettingsPW from the Zugang section of the app's INI file; a
''' match reveals the IniFileSet form, a mismatch shows an error, and the dialog closes either way.
''' </summary>
Public Class LoginSettings

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If PasswordTextBox.Text = IniFileSet.INI_ReadValueFromFile("Zugang", "SettingsPW", IniFileSet.TextBox8.Text, IniFileSet.App_Path & IniFileSet.Name & ".ini") Then
            IniFileSet.Visible = True
            Close()
        ElseIf PasswordTextBox.Text <> IniFileSet.INI_ReadValueFromFile("Zugang", "SettingsPW", IniFileSet.TextBox8.Text, IniFileSet.App_Path & IniFileSet.Name & ".ini") Then
            MsgBox("Passwort falsch")
            Close()
        End If

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Close()

    End Sub
End Class
