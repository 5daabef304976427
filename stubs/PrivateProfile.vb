' Stand-in for the Win32 profile functions GetPrivateProfileString and WritePrivateProfileString
' (kernel32), which Mono lacks. Same calls on the same INI files: sections and keys match without
' case, a missing key gives the default, a read returns the count of characters copied, and a write
' creates the file, the section or the key, or replaces the value.
Imports System.IO

Module PrivateProfile

    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim value As String = lpDefault
        If File.Exists(lpFileName) Then
            Dim lines As New List(Of String)(File.ReadAllLines(lpFileName))
            Dim k As Integer = FindKey(lines, FindSection(lines, lpApplicationName), lpKeyName)
            If k >= 0 Then value = lines(k).Substring(lines(k).IndexOf("="c) + 1).Trim()
        End If
        If value.Length > nSize - 1 Then value = value.Substring(0, nSize - 1)
        lpReturnedString = value
        Return value.Length
    End Function

    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim lines As New List(Of String)
        If File.Exists(lpFileName) Then lines.AddRange(File.ReadAllLines(lpFileName))
        Dim s As Integer = FindSection(lines, lpApplicationName)
        If s < 0 Then
            lines.Add("[" & lpApplicationName & "]")
            s = lines.Count - 1
        End If
        Dim k As Integer = FindKey(lines, s, lpKeyName)
        If k >= 0 Then
            lines(k) = lpKeyName & "=" & lpString
        Else
            ' A new key goes after the section's last line.
            k = s + 1
            While k < lines.Count AndAlso Not lines(k).Trim().StartsWith("[")
                k += 1
            End While
            lines.Insert(k, lpKeyName & "=" & lpString)
        End If
        File.WriteAllLines(lpFileName, lines)
        Return 1
    End Function

    Private Function FindSection(ByVal lines As List(Of String), ByVal section As String) As Integer
        For n As Integer = 0 To lines.Count - 1
            If String.Equals(lines(n).Trim(), "[" & section & "]", StringComparison.OrdinalIgnoreCase) Then Return n
        Next
        Return -1
    End Function

    Private Function FindKey(ByVal lines As List(Of String), ByVal section As Integer, ByVal key As String) As Integer
        If section < 0 Then Return -1
        For n As Integer = section + 1 To lines.Count - 1
            Dim line As String = lines(n).Trim()
            If line.StartsWith("[") Then Exit For
            Dim eq As Integer = line.IndexOf("="c)
            If eq > 0 AndAlso String.Equals(line.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return n
        Next
        Return -1
    End Function

End Module
