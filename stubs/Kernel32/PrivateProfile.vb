' Stand-in for the Windows kernel32 INI calls IniFileClass makes (GetPrivateProfileStringA and
' WritePrivateProfileStringA, also in its flush form): Windows DLLs are not to be had under Mono.
' Sections and keys match case-insensitively; the file is read and written on every call.
Public Module PrivateProfile

    ' Copies the key's value (or lpDefault when the key is missing) into lpReturnedString, cut to
    ' nSize - 1 characters, and returns the number of characters copied.
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = ReadProfile(lpFileName)
        Dim sectionEnd As Integer
        Dim index As Integer = FindKey(lines, lpApplicationName, lpKeyName, sectionEnd)
        Dim value As String = lpDefault
        If index >= 0 Then value = lines(index).Substring(lines(index).IndexOf("="c) + 1).Trim()
        If value.Length > nSize - 1 Then value = value.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString.Length = 0
        lpReturnedString.Append(value)
        Return value.Length
    End Function

    ' Replaces the key's line in place, or adds it at the end of its section, or adds the section
    ' at the end of the file; the file is created when missing.
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = ReadProfile(lpFileName)
        Dim sectionEnd As Integer
        Dim index As Integer = FindKey(lines, lpApplicationName, lpKeyName, sectionEnd)
        If index >= 0 Then
            lines(index) = lines(index).Substring(0, lines(index).IndexOf("="c) + 1) & lpString
        ElseIf sectionEnd >= 0 Then
            lines.Insert(sectionEnd, lpKeyName & "=" & lpString)
        Else
            lines.Add("[" & lpApplicationName & "]")
            lines.Add(lpKeyName & "=" & lpString)
        End If
        File.WriteAllLines(lpFileName, lines)
        Return 1
    End Function

    ' The flush form (zeros for section, key and value): nothing is cached here, so it just
    ' returns, with the 0 Windows gives after a flush.
    Public Function FlushPrivateProfileString(ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
        Return 0
    End Function

    Private Function ReadProfile(ByVal fileName As String) As List(Of String)
        If Not File.Exists(fileName) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(fileName))
    End Function

    ' Returns the line index of the key in the section, or -1. sectionEnd is set to the index just
    ' after the section's header or last entry, or -1 when the section is missing.
    Private Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String, ByRef sectionEnd As Integer) As Integer
        Dim inSection As Boolean = False
        sectionEnd = -1
        For i As Integer = 0 To lines.Count - 1
            Dim line As String = lines(i).Trim()
            If line.StartsWith("[") Then
                inSection = String.Equals(line.TrimStart("["c).Split("]"c)(0).Trim(), section.Trim(), StringComparison.OrdinalIgnoreCase)
                If inSection Then sectionEnd = i + 1
            ElseIf inSection AndAlso line.Contains("=") Then
                If String.Equals(line.Substring(0, line.IndexOf("="c)).Trim(), key.Trim(), StringComparison.OrdinalIgnoreCase) Then Return i
                sectionEnd = i + 1
            End If
        Next
        Return -1
    End Function
End Module
