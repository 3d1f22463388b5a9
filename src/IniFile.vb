''' <summary>
''' Reads and writes a plain INI file: [section] lines followed by key=value lines. The file is
''' read again at each call, so it may be created or replaced after this object is made.
''' </summary>
Public Class IniFile
    Private ReadOnly path As String

    Public Sub New(ByVal path As String)
        Me.path = path
    End Sub

    ''' <summary>
    ''' Gives the key's value, or the default when the file, the section or the key is missing.
    ''' </summary>
    Public Function GetString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        Dim lines As List(Of String) = Read()
        Dim at As Integer = Find(lines, section, key, Nothing)
        If at < 0 Then Return defaultValue
        Return lines(at).Substring(lines(at).IndexOf("="c) + 1).Trim()
    End Function

    ''' <summary>
    ''' Sets the key's value, adding the key, the section or the file where they are missing, and
    ''' keeps every other line of the file.
    ''' </summary>
    Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As List(Of String) = Read()
        Dim sectionEnd As Integer
        Dim at As Integer = Find(lines, section, key, sectionEnd)
        If at >= 0 Then
            lines(at) = key & "=" & value
        ElseIf sectionEnd >= 0 Then
            lines.Insert(sectionEnd + 1, key & "=" & value)
        Else
            lines.Add("[" & section & "]")
            lines.Add(key & "=" & value)
        End If
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        IO.File.WriteAllLines(path, lines)
    End Sub

    Private Function Read() As List(Of String)
        If Not IO.File.Exists(path) Then Return New List(Of String)
        Return New List(Of String)(IO.File.ReadAllLines(path))
    End Function

    ''' <summary>
    ''' The index of the key's line in the section, or -1; sectionEnd is the section's last
    ''' non-empty line, or -1 where there is no such section.
    ''' </summary>
    Private Function Find(ByVal lines As List(Of String), ByVal section As String, ByVal key As String, ByRef sectionEnd As Integer) As Integer
        Dim inSection As Boolean = False
        sectionEnd = -1
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                inSection = String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso t.IndexOf("="c) > 0 AndAlso String.Equals(t.Substring(0, t.IndexOf("="c)).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
            If inSection AndAlso t <> "" Then sectionEnd = i
        Next
        Return -1
    End Function
End Class
