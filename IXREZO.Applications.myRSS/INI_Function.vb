Imports System.Runtime.InteropServices

Module INI_Function
    Function INIRead( _
            ByVal INIPath As String, _
            ByVal SectionName As String, _
            ByVal KeyName As String, _
            ByVal DefaultValue As String) As String
        ' The buffer is 1024 spaces, so longer results are cut off at the buffer size.
        Dim sb As String = Space(1024)
        ' GetPrivateProfileString returns the number of characters copied, not counting the final
        ' null; for a missing key it copies DefaultValue.
        Dim length As Integer = GetPrivateProfileString(SectionName, KeyName, DefaultValue, sb, sb.Length, INIPath)
        ' A count of zero, from an empty value with an empty default, gives an empty string.
        If length > 0 Then
            Return sb.Substring(0, length)
        Else
            Return ""
        End If
    End Function
    Function INIRead( _
           ByVal INIPath As String, _
           ByVal SectionName As String, _
           ByVal KeyName As String) As String
        Return INIRead(INIPath, SectionName, KeyName, "")
    End Function
    Function INIRead( _
            ByVal INIPath As String, _
            ByVal SectionName As String) As String
        ' The key names are separated by Chr(0) characters, which callers must split on.
        Return INIRead(INIPath, SectionName, Nothing, "")
        'Returns all the varnames for the given section
    End Function
    Function INIRead( _
          ByVal INIPath As String) As String
        Return INIRead(INIPath, Nothing, Nothing, "")
        'If no section is passed, returns all the sections
    End Function
    Sub INIWrite( _
            ByVal INIPath As String, _
            ByVal SectionName As String, _
            ByVal KeyName As String, _
            ByVal TheValue As String)
        WritePrivateProfileString(SectionName, KeyName, TheValue, INIPath)
    End Sub
    Sub INIDelete( _
            ByVal INIPath As String, _
            ByVal SectionName As String, _
            ByVal KeyName As String)
        ' Passing Nothing as the value makes WritePrivateProfileString remove the key.
        WritePrivateProfileString(SectionName, KeyName, Nothing, INIPath)
    End Sub
    Sub INIDelete( _
            ByVal INIPath As String, _
            ByVal SectionName As String)
        ' Passing Nothing as the key removes the whole section with all its keys.
        WritePrivateProfileString(SectionName, Nothing, Nothing, INIPath)
    End Sub
End Module
