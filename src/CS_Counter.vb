''' <summary>
''' The label system's counter for the main window's "Total Counter".
''' </summary>
Module CS_Counter

    ' Opens the label read only and returns the value of its variable. Where the label or the
    ' variable can't be had, current comes back unchanged.
    Function Counter_cs(ByVal labelFile As String, ByVal variableName As String, ByVal current As String) As String
        Dim csapp As New LabelManager2.Application
        Try
            Return csapp.Documents.Open(labelFile, True).Variables(variableName).Value
        Catch
            Return current
        Finally
            csapp.Documents.CloseAll(False)
            csapp.Quit()
        End Try
    End Function

End Module
