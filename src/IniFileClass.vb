' Reads and writes key/value settings in an INI file kept in the application's base directory,
' through the Windows private-profile API, and appends timestamped lines to per-index log files.
' The file name defaults to the value below and is replaced only by a non-empty constructor
' argument. Both read methods turn a missing or empty key into 0, and SetINI writes "0" for an
' empty value. Every write is followed by a flush of the same path.
Imports System.Runtime.InteropServices
Imports System.Text

Public Class IniFileClass
    Private strFilename As String = "New_HelioX.ini"

    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer

    Public Sub New(ByVal INI_NAME As String)
        If INI_NAME = "" Then
        Else
            strFilename = INI_NAME
        End If
    End Sub

    Public Sub GetINI(ByVal Section As String, ByVal Key As String, ByRef Value As Object)
        Dim RtnLength As Integer
        Dim RtnStr As New StringBuilder(256)

        ' The 256-character buffer caps the value read. The API returns the number of characters
        ' copied, and Left trims to it; for example, Port=5000 gives 4 and "5000".
        RtnLength = GetPrivateProfileString(Section, Key, "", RtnStr, RtnStr.Capacity, AppDomain.CurrentDomain.BaseDirectory + strFilename)

        If RtnLength > 0 Then
            Value = Left(RtnStr.ToString, RtnLength)
        Else
            ' A missing key yields the default "" and length 0, so the caller receives an Integer
            ' 0 rather than a string.
            Value = 0
        End If
    End Sub

    Public Function toGetINI(ByVal Section As String, ByVal Key As String) As String
        Dim RtnLength As Integer
        Dim RtnStr As New StringBuilder(256)

        RtnLength = GetPrivateProfileString(Section, Key, "", RtnStr, RtnStr.Capacity, AppDomain.CurrentDomain.BaseDirectory + strFilename)

        If RtnLength > 0 Then
            Return Left(RtnStr.ToString, RtnLength)
        Else
            ' The 0 is converted to the String "0" by the function's return type.
            Return 0
        End If
    End Function

    Public Sub SetINI(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        If Value = "" Then
            Value = 0
        End If

        WritePrivateProfileString(Section, Key, Value, AppDomain.CurrentDomain.BaseDirectory + strFilename)
        Flush()
    End Sub

    Private Sub Flush()
        FlushPrivateProfileString(0, 0, 0, AppDomain.CurrentDomain.BaseDirectory + strFilename)
    End Sub

    Public Sub WRITE_LOG(ByVal EventName As String, ByVal Message As String, ByVal Index As Integer, Optional ByVal Protocol As String = "=============================================================")
        ' Any failure, such as no write access, silently ends logging for this call.
        On Error Resume Next
        If LOG_ENABLE = False Then Exit Sub
        Dim LogWriter As New IO.StreamWriter("C:\MISATOR_LOG" & CStr(Index) & ".TXT", True)
        ' Milliseconds are padded to three digits, so 7 ms is written as "007".
        LogWriter.WriteLine(Now & "." & Format(Now.Millisecond, "000") & ", " & EventName & ", " & CStr(Index) & ", " & Message & ", " & Protocol)
        LogWriter.Close()

        ' 10485760 is 10 × 1024 × 1024 bytes. Past that size the file is renamed with a timestamp,
        ' and the next call starts a new file.
        If FileLen("C:\MISATOR_LOG" & CStr(Index) & ".TXT") > 10485760 Then
            Rename("C:\MISATOR_LOG" & CStr(Index) & ".TXT", "C:\MISATOR_LOG_" & Format(Now, "yyyyMMddHHmmss_") & CStr(Index) & ".TXT")
        End If
    End Sub
End Class
