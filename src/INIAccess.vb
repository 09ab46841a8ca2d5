''' <summary>
''' The settings store: plain key=value lines under [section] headers in an INI file, read and
''' written with managed file access only. Section and key names match whatever their case.
''' </summary>
Public Module INIAccess

    ''' <summary>
    ''' Returns the value of key in [section] of file, or defaultValue when the file, the section or
    ''' the key is missing.
    ''' </summary>
    Public Function INIRead(ByVal file As String, ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        If Not IO.File.Exists(file) Then Return defaultValue
        Dim current As String = Nothing
        For Each line As String In IO.File.ReadAllLines(file)
            Dim text As String = line.Trim()
            If text.StartsWith("[") AndAlso text.EndsWith("]") Then
                current = text.Substring(1, text.Length - 2).Trim()
            ElseIf String.Equals(current, section, StringComparison.OrdinalIgnoreCase) AndAlso IsKeyLine(text, key) Then
                Return text.Substring(text.IndexOf("=") + 1).Trim()
            End If
        Next
        Return defaultValue
    End Function

    ''' <summary>
    ''' Replaces key's value in [section], or adds the key at the end of that section, or adds the
    ''' section at the end of the file, creating the file if need be. Every other line stays.
    ''' </summary>
    Public Sub INIWrite(ByVal file As String, ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As New List(Of String)
        If IO.File.Exists(file) Then lines.AddRange(IO.File.ReadAllLines(file))
        Dim current As String = Nothing
        Dim sectionEnd As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim text As String = lines(i).Trim()
            If text.StartsWith("[") AndAlso text.EndsWith("]") Then current = text.Substring(1, text.Length - 2).Trim()
            If Not String.Equals(current, section, StringComparison.OrdinalIgnoreCase) OrElse text = "" Then Continue For
            If IsKeyLine(text, key) Then
                lines(i) = key & "=" & value
                IO.File.WriteAllLines(file, lines)
                Return
            End If
            sectionEnd = i
        Next
        If sectionEnd < 0 Then
            lines.Add("[" & section & "]")
            sectionEnd = lines.Count - 1
        End If
        lines.Insert(sectionEnd + 1, key & "=" & value)
        IO.File.WriteAllLines(file, lines)
    End Sub

    ''' <summary>
    ''' Whether a trimmed line is a key=value line for key, so that INIRead and INIWrite agree on
    ''' which line holds a key.
    ''' </summary>
    Private Function IsKeyLine(ByVal text As String, ByVal key As String) As Boolean
        Return text.Contains("=") AndAlso String.Equals(text.Substring(0, text.IndexOf("=")).Trim(), key, StringComparison.OrdinalIgnoreCase)
    End Function

End Module
