' Stand-in for the kernel32 functions GetPrivateProfileString and GetShortPathName, which Mono
' cannot call on Linux. Same names and parameter order as the Declares they replace; the output
' buffer is ByRef, so the callers stay as they are.
Imports System.IO

Module Kernel32

    ' Liest den Wert zu lpKeyName aus dem Abschnitt lpApplicationName der ini-Datei; ohne Datei,
    ' Abschnitt oder Schlüssel gilt lpDefault. Gibt die Zahl der geschriebenen Zeichen zurück.
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim Wert As String = If(lpDefault, "")
        If File.Exists(lpFileName) Then
            Dim ImAbschnitt As Boolean = False
            For Each Zeile As String In File.ReadAllLines(lpFileName)
                Dim z As String = Zeile.Trim()
                If z.StartsWith("[") And z.EndsWith("]") Then
                    ImAbschnitt = String.Equals(z.Substring(1, z.Length - 2).Trim(), lpApplicationName, StringComparison.OrdinalIgnoreCase)
                ElseIf ImAbschnitt And z.Contains("=") Then
                    If String.Equals(z.Substring(0, z.IndexOf("=")).Trim(), lpKeyName, StringComparison.OrdinalIgnoreCase) Then
                        Wert = z.Substring(z.IndexOf("=") + 1).Trim()
                        Exit For
                    End If
                End If
            Next
        End If
        If Wert.Length > nSize - 1 Then Wert = Wert.Substring(0, Math.Max(0, nSize - 1))
        lpReturnedString = Wert & Mid(lpReturnedString, Wert.Length + 1)
        Return Wert.Length
    End Function

    ' Linux kennt keine kurzen Pfadnamen: der Pfad selbst, mit Chr(0) abgeschlossen
    Public Function GetShortPathName(ByVal lpszLongPath As String, ByRef lpszShortPath As String, ByVal cchBuffer As Integer) As Integer
        If lpszLongPath.Length + 1 > cchBuffer Then Return lpszLongPath.Length + 1
        lpszShortPath = lpszLongPath & Chr(0) & Mid(lpszShortPath, lpszLongPath.Length + 2)
        Return lpszLongPath.Length
    End Function

End Module
