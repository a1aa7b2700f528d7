Imports System.IO
Imports System.Net

''' <summary>
''' Checks the update search and the setup download against a local HTTP server. Each test points
''' the program's update address at the server, drives the Options and update windows through timers
''' that act once a dialog is visible, and checks what was shown or saved.
''' </summary>
Public Class UpdateTests

    ' Ein kleiner HTTP-Server auf 127.0.0.1, der die Dateien eines Ordners ausliefert
    Private Shared Function ServerStarten(ByVal Ordner As String) As HttpListener
        ' A TcpListener on port 0 lets the operating system choose a free port, which is read and
        ' released again so HttpListener can use it.
        Dim Port As Integer
        Dim Sucher As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Sucher.Start()
        Port = CType(Sucher.LocalEndpoint, IPEndPoint).Port
        Sucher.Stop()
        Dim Server As New HttpListener()
        Server.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        Server.Start()
        ' Bedienen is declared before it is assigned so the callback can call it again. Each
        ' accepted request re-arms BeginGetContext before answering, so the next request can be
        ' accepted meanwhile.
        Dim Bedienen As Action = Nothing
        Bedienen = Sub()
                       Server.BeginGetContext(Sub(Ergebnis)
                                                  Dim Kontext As HttpListenerContext
                                                  ' EndGetContext throws once the listener has been
                                                  ' closed. Returning without re-arming ends the
                                                  ' serving chain.
                                                  Try
                                                      Kontext = Server.EndGetContext(Ergebnis)
                                                  Catch
                                                      Return
                                                  End Try
                                                  Bedienen()
                                                  ' The URL path maps straight onto the folder:
                                                  ' /miraTra/miraTraUpdate.info becomes
                                                  ' Ordner/miraTra/miraTraUpdate.info. Files that
                                                  ' don't exist get status 404 with no body.
                                                  Dim Datei As String = Path.Combine(Ordner, Kontext.Request.Url.AbsolutePath.TrimStart("/"c))
                                                  If File.Exists(Datei) Then
                                                      Dim Inhalt() As Byte = File.ReadAllBytes(Datei)
                                                      ' ContentLength64 is set before the first write, so
                                                      ' the response goes out with that length instead of
                                                      ' being chunked.
                                                      Kontext.Response.ContentLength64 = Inhalt.Length
                                                      Kontext.Response.OutputStream.Write(Inhalt, 0, Inhalt.Length)
                                                  Else
                                                      Kontext.Response.StatusCode = 404
                                                  End If
                                                  Kontext.Response.Close()
                                              End Sub, Nothing)
                   End Sub
        Bedienen()
        ' Every update and setup address the tests use is derived from this string, so it must be
        ' set before the editor starts checking.
        www_UpDate_info = "http://127.0.0.1:" & Port & "/miraTra/miraTraUpdate.info"
        Return Server
    End Function

    ''' <summary>
    ''' Walks up from the executable's folder until a folder that contains stubs/UpdateServer is
    ''' found. If none exists, GetDirectoryName eventually returns Nothing and Path.Combine throws.
    ''' </summary>
    Private Shared Function StubOrdner() As String
        Dim Ordner As String = Application.StartupPath
        Do Until Directory.Exists(Path.Combine(Ordner, "stubs", "UpdateServer"))
            Ordner = Path.GetDirectoryName(Ordner)
        Loop
        Return Path.Combine(Ordner, "stubs", "UpdateServer")
    End Function

    ' Haken "nicht mehr automatisch nach Updates suchen" bei jedem Öffnen des Update-Fensters (danach gesetzt)
    Private Shared Haken As New List(Of Boolean)

    ' Startet den Server (läuft er nicht, ist der Port gleich wieder zu) und den Editor, klickt Mal-mal "Updates
    ' suchen" in Optionen und gibt den Text des Fensters zurück, das sich zuletzt darauf öffnet
    Private Shared Function UpdatesSuchen(ByVal ServerOrdner As String, ByVal ServerLaeuft As Boolean, Optional ByVal Mal As Integer = 1) As String
        ' Each handled window overwrites Gesehen, so only the last window of the last pass is
        ' returned.
        Dim Gesehen As String = Nothing
        Dim Server As HttpListener = ServerStarten(ServerOrdner)
        If Not ServerLaeuft Then Server.Close()
        Try
            AufUi(Sub()
                      NeuerDatenordner()
                      EditorStarten()
                      ' Haken is shared across tests, so it is cleared at the start of each run.
                      Haken.Clear()
                      Dim Optionen As OptionenFenster = Global.miraTra.My.MyProject.Forms.OptionenFenster
                      Optionen.Show()
                      For i As Integer = 1 To Mal
                          ' Both watchers are armed before the click, because the window may open
                          ' modally and keep PerformClick from returning until it closes. Only the
                          ' window that actually appears is handled.
                          Dim Fenster = BeiDialog(Of UpdateFenster)(Sub(f)
                                                                        Gesehen = "Update: " & f.rtb_NeueFeatures.Text
                                                                        Haken.Add(f.chk_keineUpdatePrf.Checked)
                                                                        ' The checkbox state is recorded before it is
                                                                        ' ticked. A second pass therefore shows whether the
                                                                        ' ticked state was kept.
                                                                        f.chk_keineUpdatePrf.Checked = True
                                                                        f.btn_Nein.PerformClick()
                                                                    End Sub)
                          Dim Meldung = BeiDialog(Of sw_MsgBoxForm)(Sub(f)
                                                                        Gesehen = "Meldung: " & f.lbl_InfoText.Text
                                                                        f.btn_2.PerformClick()
                                                                    End Sub)
                          Optionen.btn_Updates.PerformClick()
                          ' Stopping both timers after each click keeps a watcher left from one
                          ' pass from acting on a window of the next pass.
                          Fenster.Stop()
                          Meldung.Stop()
                      Next
                      Optionen.Hide()
                  End Sub)
        Finally
            ' Finally closes the server even when AufUi throws. The pending callback then ends
            ' through the EndGetContext exception.
            Server.Close()
        End Try
        Return Gesehen
    End Function

    <Fact>
    Public Sub Updates_suchen_zeigt_die_neuen_Funktionen_von_Release_8()
        ' Two passes through the update window; the text asserts below read only what the second
        ' pass showed.
        Dim Gesehen As String = UpdatesSuchen(StubOrdner(), True, 2)
        Assert.StartsWith("Update: ", Gesehen)
        Assert.Contains("01." & vbTab & "Der Countdown zählt auf Wunsch auch aufwärts.", Gesehen)
        Assert.Contains("02." & vbTab & "Uhr-Voreinstellungen", Gesehen)
        ' Beim zweiten Öffnen steht jede Neuerung noch einmal, nicht zweimal
        Assert.Single(Split(Gesehen, "Der Countdown zählt").Skip(1))
        ' Der Haken heißt "nicht mehr suchen": erst leer, gesetzt schaltet er die Prüfung ab
        Assert.Equal({False, True}, Haken)
        Assert.False(UpDatesPruefen)
    End Sub

    ' Gibt im Dateidialog (bei Mono ein eigenes Formular), sobald er eine Weile offen ist, Datei ein und klickt Speichern
    Private Shared Function BeiDateiDialog(ByVal Dialog As FileDialog, ByVal Datei As String) As System.Windows.Forms.Timer
        ' Ticks count only ticks on which the dialog's private form exists and is visible, so it
        ' acts on the third such tick, about 300 ms in. If a private field name differs, GetValue
        ' or the cast fails inside the tick.
        Dim Art As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 100}
        Dim Ticks As Integer
        AddHandler Uhr.Tick, Sub()
                                 Dim Formular As Form = CType(GetType(CommonDialog).GetField("form", Art).GetValue(Dialog), Form)
                                 If Formular Is Nothing OrElse Not Formular.Visible Then Return
                                 Ticks += 1
                                 If Ticks < 3 Then Return
                                 Uhr.Stop()
                                 ' The typed path goes into the file name box before Save is
                                 ' clicked, so the dialog returns that path.
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", Art).GetValue(Dialog), ComboBox).Text = Datei
                                 CType(GetType(FileDialog).GetField("openSaveButton", Art).GetValue(Dialog), Button).PerformClick()
                             End Sub
        Uhr.Start()
        Return Uhr
    End Function

    <Fact>
    Public Sub Setup_herunterladen_gelingt_auch_nach_einem_Fehlschlag()
        ' Both lists are filled by the dialog handlers, one entry per pass, and checked after the
        ' UI work has finished.
        Dim Ziele As New List(Of String)
        Dim Meldungen As New List(Of String)
        Dim Server As HttpListener = ServerStarten(StubOrdner())
        Try
            AufUi(Sub()
                      NeuerDatenordner()
                      EditorStarten()
                      HerunterLaden(www_UpDate_info, loc_UpDate_info)
                      Dim Fenster As UpdateFenster = Global.miraTra.My.MyProject.Forms.UpdateFenster
                      Fenster.Show()
                      ' Erst ein Ordner, den der Server nicht hat, dann der richtige
                      For Each Ordner In {"fehlt/", "miraTra/"}
                          ' The setup folder is derived by replacing the info file part of the
                          ' address: "fehlt/" is not served and gives 404s, while "miraTra/" is
                          ' the served folder.
                          www_Setup_Ordner = www_UpDate_info.Replace("miraTra/miraTraUpdate.info", Ordner)
                          ' Each pass saves to a new temp .exe path, so the second pass can't find
                          ' the first pass's file.
                          Ziele.Add(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".exe"))
                          Dim Datei = BeiDateiDialog(Fenster.sfd_SetupSpeichern, Ziele.Last())
                          Dim Meldung = BeiDialog(Of sw_MsgBoxForm)(Sub(f)
                                                                        Meldungen.Add(f.lbl_InfoText.Text)
                                                                        ' btn_3 is pressed when visible, otherwise btn_2, so
                                                                        ' either message layout is closed.
                                                                        If f.btn_3.Visible Then f.btn_3.PerformClick() Else f.btn_2.PerformClick()
                                                                    End Sub)
                          Fenster.btn_SetupDownload.PerformClick()
                          Datei.Stop()
                          Meldung.Stop()
                      Next
                      Fenster.Close()
                  End Sub)
        Finally
            Server.Close()
        End Try
        ' The pass with the missing folder must report a save error and the second one success.
        ' The saved file must match the served setup byte for byte.
        Assert.Contains("Fehler beim Speichern", Meldungen(0))
        Assert.Contains("am folgenden Ort gespeichert", Meldungen(1))
        Assert.Equal(File.ReadAllBytes(Path.Combine(StubOrdner(), "miraTra", "miraTra_Setup_8.exe")), File.ReadAllBytes(Ziele(1)))
    End Sub

    <Fact>
    Public Sub Updates_suchen_mit_Release_7_meldet_aktuelle_Version()
        ' A fresh temp folder with a minimal info file announcing release 7, laid out under
        ' miraTra/ like the served folder, so the expected result is the up-to-date message.
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Ordner, "miraTra"))
        File.WriteAllText(Path.Combine(Ordner, "miraTra", "miraTraUpdate.info"), "[miraTraUpDate]" & vbLf & "Release=7" & vbLf)
        Dim Gesehen As String = UpdatesSuchen(Ordner, True)
        Assert.StartsWith("Meldung: ", Gesehen)
        Assert.Contains("auf dem neuesten Stand", Gesehen)
    End Sub

    <Fact>
    Public Sub Updates_suchen_ohne_Server_meldet_den_Fehler()
        ' With nothing listening on the port, the check cannot reach the server, and a message is
        ' expected instead of the update window.
        Dim Gesehen As String = UpdatesSuchen(StubOrdner(), False)
        Assert.StartsWith("Meldung: ", Gesehen)
        Assert.Contains("kann nicht feststellen, ob ein neues Update vorliegt", Gesehen)
    End Sub

End Class
