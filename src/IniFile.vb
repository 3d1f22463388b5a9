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
        If Not IO.File.Exists(path) Then Return defaultValue
        Dim current As String = Nothing
        For Each line As String In IO.File.ReadAllLines(path)
            Dim t As String = line.Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                current = t.Substring(1, t.Length - 2).Trim()
            ElseIf current IsNot Nothing AndAlso String.Equals(current, section, StringComparison.OrdinalIgnoreCase) Then
                Dim eq As Integer = t.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(t.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    Return t.Substring(eq + 1).Trim()
                End If
            End If
        Next
        Return defaultValue
    End Function

    ''' <summary>
    ''' Sets the key's value, adding the key, the section or the file where they are missing, and
    ''' keeps every other line of the file.
    ''' </summary>
    Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As New List(Of String)
        If IO.File.Exists(path) Then lines.AddRange(IO.File.ReadAllLines(path))
        Dim current As String = Nothing
        Dim sectionEnd As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                current = t.Substring(1, t.Length - 2).Trim()
            ElseIf current IsNot Nothing AndAlso String.Equals(current, section, StringComparison.OrdinalIgnoreCase) Then
                Dim eq As Integer = t.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(t.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    lines(i) = key & "=" & value
                    IO.File.WriteAllLines(path, lines)
                    Return
                End If
            End If
            If current IsNot Nothing AndAlso String.Equals(current, section, StringComparison.OrdinalIgnoreCase) AndAlso t <> "" Then
                sectionEnd = i
            End If
        Next
        If sectionEnd >= 0 Then
            lines.Insert(sectionEnd + 1, key & "=" & value)
        Else
            lines.Add("[" & section & "]")
            lines.Add(key & "=" & value)
        End If
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        IO.File.WriteAllLines(path, lines)
    End Sub
End Class
