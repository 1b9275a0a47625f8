' Plain stand-in for the label design and printing system's automation library (a host program
' that is not rebuilt here). It holds only the members that the program calls. A label file is
' read in this stand-in's own format: one variable a line, written Name=Value.
Imports System.IO

Public Class Lppx2Manager
    Public Function GetApplication() As Application
        Return New Application()
    End Function
End Class

Public Class Application
    Public Property Visible As Boolean
    Public ReadOnly Property Documents As New Documents()

    Public ReadOnly Property ActiveDocument As Document
        Get
            Return Documents.Active
        End Get
    End Property

    Public Sub Quit()
        Documents.CloseAll(False)
    End Sub
End Class

Public Class Documents
    Friend Active As Document

    Public Function Open(ByVal fileName As String, ByVal openReadOnly As Boolean) As Document
        Active = New Document(File.ReadAllLines(fileName))
        Return Active
    End Function

    Public Sub CloseAll(ByVal save As Boolean)
        Active = Nothing
    End Sub
End Class

Public Class Document
    Public ReadOnly Property Variables As New Variables()
    Public ReadOnly Property Database As New Database()

    Friend Sub New(ByVal lines As String())
        For Each line As String In lines
            Dim equals As Integer = line.IndexOf("="c)
            If equals > 0 Then Variables.Add(New Variable(line.Substring(0, equals).Trim(), line.Substring(equals + 1).Trim()))
        Next
    End Sub
End Class

Public Class Variables
    Inherits System.Collections.ObjectModel.KeyedCollection(Of String, Variable)

    Public Sub New()
        MyBase.New(StringComparer.OrdinalIgnoreCase)
    End Sub

    Protected Overrides Function GetKeyForItem(ByVal item As Variable) As String
        Return item.Name
    End Function
End Class

Public Class Variable
    Public ReadOnly Property Name As String
    Public ReadOnly Property Value As String

    Friend Sub New(ByVal name As String, ByVal value As String)
        Me.Name = name
        Me.Value = value
    End Sub
End Class

' A label file in this format holds no database, so a search finds nothing.
Public Class Database
    Public Function Find(ByVal field As String, ByVal column As String, ByVal value As String) As Boolean
        Return False
    End Function
End Class
