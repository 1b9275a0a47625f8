Imports System
Imports System.Runtime.InteropServices

''' <summary>
''' Helpers for the application folder and for reading INI values through the ANSI Windows API.
''' </summary>
Module readINI

#Region "INI-affine Routinen"
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''' Der Pfad der Applikation
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''' Get Private Profile String ''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Declare Ansi Function GetPrivateProfileString Lib "kernel32.dll" Alias _
                       "GetPrivateProfileStringA" _
                       (ByVal lpApplicationName As String, _
                        ByVal lpKeyName As String, _
                        ByVal lpDefault As String, _
                        ByVal lpReturnedString As String, _
                        ByVal nSize As Integer, _
                        ByVal lpFileName As String) As Integer


    '######################################################################
    '# Name:Function INI_ReadValueFromFile
    '# Input:
    '#       1. String: Section Name
    '#       2. String: Key Name
    '#       3. String: Default value if none of Section/Key is found
    '#       4. String: Full path and filename of INI file
    '# Output:
    '#       A string with the value
    '# Description: Reads a value from a INI file
    '######################################################################
    Function INI_ReadValueFromFile(ByVal strSection As String, _
                                   ByVal strKey As String, _
                                   ByVal strDefault As String, _
                                   ByVal strFile As String) As String

        Dim nStringSize As Integer
        Dim strValue As String
        ' The API writes into this fixed buffer of 4096 characters. Values longer than 4095
        ' characters come back cut short, because one place is kept for the closing null.
        strValue = Space(4096)
        nStringSize = GetPrivateProfileString(strSection, strKey, strDefault, strValue, strValue.Length, strFile)
        ' The return value counts the characters copied, without the null. Cutting there drops the
        ' space padding, and a missing key or file yields strDefault.
        Return strValue.Substring(0, nStringSize)
    End Function

    ' Das eigentliche Lesen aus der INI
    Function readingall(ByVal varname As String, ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String, ByVal strFile As String) As String

        Return INI_ReadValueFromFile(strSection, strKey, strDefault, strFile)
    End Function

#End Region

End Module
