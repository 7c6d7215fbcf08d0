''' <summary>
''' Reads and writes single keys of an ini file made of [section] headers and key=value lines.
''' Sections and keys are matched without regard to case.
''' </summary>
Public Class IniFile
    Private ReadOnly Path As String

    Public Sub New(ByVal Path As String)
        Me.Path = Path
    End Sub

    ''' <summary>
    ''' The trimmed value of key in [section], or "" when the file, the section or the key is missing.
    ''' </summary>
    Public Function ReadValue(ByVal Section As String, ByVal Key As String) As String
        Dim Lines As List(Of String) = ReadLines()
        Dim Index As Integer = FindKey(Lines, Section, Key, Nothing)
        If Index < 0 Then Return ""
        Return Lines(Index).Substring(Lines(Index).IndexOf("=") + 1).Trim()
    End Function

    ''' <summary>
    ''' Replaces the value of key in [section] in place, or adds the key at the end of the section,
    ''' adding the section (and the file) when missing. Every other line stays as it was.
    ''' </summary>
    Public Sub WriteValue(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim Lines As List(Of String) = ReadLines()
        Dim SectionEnd As Integer
        Dim Index As Integer = FindKey(Lines, Section, Key, SectionEnd)
        If Index >= 0 Then
            Lines(Index) = Lines(Index).Substring(0, Lines(Index).IndexOf("=") + 1) & Value
        ElseIf SectionEnd >= 0 Then
            Lines.Insert(SectionEnd, Key & "=" & Value)
        Else
            Lines.Add("[" & Section & "]")
            Lines.Add(Key & "=" & Value)
        End If
        File.WriteAllLines(Path, Lines)
    End Sub

    Private Function ReadLines() As List(Of String)
        If Not File.Exists(Path) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(Path))
    End Function

    ''' <summary>
    ''' The index of key's line in [section], or -1. SectionEnd is set to the index just after the
    ''' section's last non-blank line, or -1 when the section is missing.
    ''' </summary>
    Private Function FindKey(ByVal Lines As List(Of String), ByVal Section As String, ByVal Key As String, ByRef SectionEnd As Integer) As Integer
        Dim InSection As Boolean = False
        SectionEnd = -1
        For i As Integer = 0 To Lines.Count - 1
            Dim Line As String = Lines(i).Trim()
            If Line.StartsWith("[") AndAlso Line.EndsWith("]") Then
                InSection = String.Equals(Line.Substring(1, Line.Length - 2).Trim(), Section, StringComparison.OrdinalIgnoreCase)
                If InSection Then SectionEnd = i + 1
            ElseIf InSection AndAlso Line <> "" Then
                SectionEnd = i + 1
                Dim Equals As Integer = Line.IndexOf("=")
                If Equals > 0 AndAlso String.Equals(Line.Substring(0, Equals).Trim(), Key, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function
End Class
