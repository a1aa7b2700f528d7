' Stand-in for mciSendString of winmm.dll, which Mono cannot call on Linux. The sound device is
' not rebuilt: the commands that miraTra sends are understood and written to standard error, so a
' run shows which sound was opened, played, paused, stopped and at what volume.
Imports System.IO

Module Winmm

    Private Class MciGeraet
        Public Datei As String
        Public Start As DateTime
        Public Position As Double
        Public Spielt As Boolean
        Public Lautstaerke As Integer = 1000
    End Class

    Private Geraete As New Dictionary(Of String, MciGeraet)(StringComparer.OrdinalIgnoreCase)

    ' Gibt 0 zurück, wenn der Befehl ausgeführt wurde, sonst einen MCI-Fehlercode
    Public Function mciSendString(ByVal lpszCommand As String, ByRef lpszReturnString As String, ByVal cchReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
        Const MCIERR_FILE_NOT_FOUND As Integer = 275, MCIERR_INVALID_DEVICE_NAME As Integer = 263, MCIERR_UNRECOGNIZED_COMMAND As Integer = 261
        Dim Teile() As String = lpszCommand.Trim().Split(" "c)
        Dim Befehl As String = Teile(0).ToLowerInvariant()
        Dim Geraet As MciGeraet = Nothing
        If Befehl = "open" Then
            Dim AliasPos As Integer = lpszCommand.ToLowerInvariant().LastIndexOf(" alias ")
            Dim TypPos As Integer = lpszCommand.ToLowerInvariant().LastIndexOf(" type ")
            Dim Ende As Integer = If(TypPos > 0, TypPos, If(AliasPos > 0, AliasPos, lpszCommand.Length))
            Dim Datei As String = lpszCommand.Substring(5, Ende - 5).Trim().Trim(""""c)
            If Not File.Exists(Datei) Then Return MCIERR_FILE_NOT_FOUND
            Dim Name As String = If(AliasPos > 0, lpszCommand.Substring(AliasPos + 7).Trim(), Datei)
            Geraete(Name) = New MciGeraet With {.Datei = Datei}
            Melden(lpszCommand)
            Return 0
        End If
        If Teile.Length < 2 Then Return MCIERR_UNRECOGNIZED_COMMAND
        ' Ein Gerät wird über seinen Alias oder über die Datei angesprochen, aus der es geöffnet wurde
        Dim Name2 As String = lpszCommand.Trim().Substring(Teile(0).Length).Trim()
        For Each Paar In Geraete
            If String.Equals(Paar.Key, Teile(1), StringComparison.OrdinalIgnoreCase) Or String.Equals(Paar.Value.Datei, Name2, StringComparison.OrdinalIgnoreCase) Then Geraet = Paar.Value
        Next
        If Geraet Is Nothing Then Return MCIERR_INVALID_DEVICE_NAME
        Select Case Befehl
            Case "play"
                If lpszCommand.ToLowerInvariant().Contains(" from 0") Then Geraet.Position = 0
                Geraet.Start = DateTime.Now
                Geraet.Spielt = True
            Case "pause", "stop"
                If Geraet.Spielt Then Geraet.Position += (DateTime.Now - Geraet.Start).TotalMilliseconds
                Geraet.Spielt = False
            Case "close"
                Geraete.Remove(Teile(1))
            Case "setaudio"
                Geraet.Lautstaerke = CInt(Val(Teile(Teile.Length - 1)))
            Case "status"
                Dim Antwort As String = "0"
                If Teile.Length > 2 AndAlso Teile(2).ToLowerInvariant() = "position" Then
                    Antwort = CStr(CLng(Geraet.Position + If(Geraet.Spielt, (DateTime.Now - Geraet.Start).TotalMilliseconds, 0)))
                End If
                lpszReturnString = Antwort & Chr(0)
                Return 0
            Case Else
                Return MCIERR_UNRECOGNIZED_COMMAND
        End Select
        Melden(lpszCommand)
        Return 0
    End Function

    Private Sub Melden(ByVal Befehl As String)
        Console.Error.WriteLine("mciSendString: " & Befehl)
    End Sub

End Module
