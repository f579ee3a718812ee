' Stand-in for Windows' private-profile (INI) functions in kernel32, which Mono cannot call: the same
' calls, reading and writing the INI file directly.

Public Module PrivateProfile

    Private Function ReadLines(ByVal fileName As String) As List(Of String)
        If File.Exists(fileName) Then Return New List(Of String)(File.ReadAllLines(fileName))
        Return New List(Of String)
    End Function

    Private Function SectionName(ByVal line As String) As String
        line = line.Trim()
        If line.StartsWith("[") AndAlso line.EndsWith("]") Then Return line.Substring(1, line.Length - 2).Trim()
        Return Nothing
    End Function

    Private Function KeyName(ByVal line As String) As String
        Dim pos As Integer = line.IndexOf("="c)
        If pos < 0 OrElse line.TrimStart().StartsWith(";") Then Return Nothing
        Return line.Substring(0, pos).Trim()
    End Function

    Private Function SameName(ByVal a As String, ByVal b As String) As Boolean
        Return String.Equals(a, b, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>Gives the first and past-the-end line of the section's body, or -1 when it is absent.</summary>
    Private Function FindSection(ByVal lines As List(Of String), ByVal section As String, ByRef bodyEnd As Integer) As Integer
        For index As Integer = 0 To lines.Count - 1
            If SameName(SectionName(lines(index)), section) Then
                bodyEnd = index + 1
                While bodyEnd < lines.Count AndAlso SectionName(lines(bodyEnd)) Is Nothing
                    bodyEnd += 1
                End While
                Return index + 1
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' With the section Nothing, every section name, each ended by a NUL; with the key Nothing, every key
    ''' of the section the same way; else the value, or the default when absent. Returns the count of
    ''' characters given back, never more than the size.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = ReadLines(lpFileName)
        Dim result As New System.Text.StringBuilder
        Dim isList As Boolean = lpApplicationName Is Nothing OrElse lpKeyName Is Nothing
        If lpApplicationName Is Nothing Then
            For Each line As String In lines
                If SectionName(line) IsNot Nothing Then result.Append(SectionName(line)).Append(ChrW(0))
            Next
        Else
            Dim bodyEnd As Integer
            Dim first As Integer = FindSection(lines, lpApplicationName, bodyEnd)
            Dim found As String = Nothing
            For index As Integer = Math.Max(first, 0) To If(first < 0, -1, bodyEnd - 1)
                Dim key As String = KeyName(lines(index))
                If key Is Nothing Then Continue For
                If lpKeyName Is Nothing Then
                    result.Append(key).Append(ChrW(0))
                ElseIf SameName(key, lpKeyName) Then
                    found = lines(index).Substring(lines(index).IndexOf("="c) + 1).Trim()
                    Exit For
                End If
            Next
            If Not isList Then result.Append(If(found, If(lpDefault, "")))
        End If
        Dim text As String = result.ToString()
        Dim limit As Integer = If(isList, nSize - 2, nSize - 1)
        If text.Length > limit Then text = text.Substring(0, Math.Max(limit, 0))
        lpReturnedString = text
        Return text.Length
    End Function

    ''' <summary>
    ''' Sets or appends the value; a Nothing value deletes the key and a Nothing key the section. A new
    ''' section goes to the end of the file, which is made when missing. Returns 0, writing nothing, when
    ''' the file cannot be written.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        If lpApplicationName Is Nothing Then Return 1
        Dim lines As List(Of String) = ReadLines(lpFileName)
        Dim bodyEnd As Integer
        Dim first As Integer = FindSection(lines, lpApplicationName, bodyEnd)
        If lpKeyName Is Nothing Then
            If first >= 0 Then lines.RemoveRange(first - 1, bodyEnd - first + 1)
        ElseIf first < 0 Then
            If lpString Is Nothing Then Return 1
            lines.Add("[" & lpApplicationName & "]")
            lines.Add(lpKeyName & "=" & lpString)
        Else
            Dim index As Integer = first
            While index < bodyEnd AndAlso Not SameName(KeyName(lines(index)), lpKeyName)
                index += 1
            End While
            If index < bodyEnd Then
                If lpString Is Nothing Then lines.RemoveAt(index) Else lines(index) = lpKeyName & "=" & lpString
            ElseIf lpString IsNot Nothing Then
                While bodyEnd > first AndAlso lines(bodyEnd - 1).Trim() = ""
                    bodyEnd -= 1
                End While
                lines.Insert(bodyEnd, lpKeyName & "=" & lpString)
            End If
        End If
        Try
            File.WriteAllLines(lpFileName, lines.ToArray())
        Catch ex As IOException
            Return 0
        Catch ex As UnauthorizedAccessException
            Return 0
        End Try
        Return 1
    End Function

End Module
