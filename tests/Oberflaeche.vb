' Hilfen für die Tests: alles, was Formulare anfasst, läuft auf einem einzigen UI-Thread,
' jeder Test in einem frischen Datenordner unter dem HOME des Testlaufs.
Imports System.IO
Imports System.Threading

Public Module Oberflaeche

    Private Auftraege As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private UiThread As Thread

    ' Führt Aktion auf dem UI-Thread aus und gibt dessen Ausnahme weiter
    Public Sub AufUi(ByVal Aktion As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each Auftrag In Auftraege.GetConsumingEnumerable()
                                          Auftrag()
                                      Next
                                  End Sub)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim Fehler As Exception = Nothing
        Dim Unerwartet As String = Nothing
        Using Fertig As New ManualResetEventSlim()
            Auftraege.Add(Sub()
                              ' Eine Meldung, die länger als 5 s offen bleibt, hat niemand erwartet: schließen und melden
                              Dim Wache As New System.Windows.Forms.Timer With {.Interval = 5000}
                              AddHandler Wache.Tick, Sub()
                                                         For Each f In Application.OpenForms.OfType(Of sw_MsgBoxForm)().ToList()
                                                             Unerwartet = f.lbl_InfoText.Text
                                                             f.Close()
                                                         Next
                                                     End Sub
                              Wache.Start()
                              Try
                                  Aktion()
                              Catch ex As Exception
                                  Fehler = ex
                              End Try
                              Wache.Dispose()
                              Fertig.Set()
                          End Sub)
            Fertig.Wait()
        End Using
        If Fehler IsNot Nothing Then Throw New Exception(Fehler.ToString(), Fehler)
        If Unerwartet IsNot Nothing Then Throw New Exception("Unerwartete Meldung: " & Unerwartet)
    End Sub

    ' Lässt die Nachrichtenschleife für Millisekunden laufen (Timer, Ereignisse)
    Public Sub Warten(ByVal Millisekunden As Integer)
        Dim Ende As DateTime = DateTime.Now.AddMilliseconds(Millisekunden)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < Ende
    End Sub

    ' Führt Aktion im nächsten sichtbaren Fenster des Typs T aus, sobald es offen ist (auch modal);
    ' der zurückgegebene Timer wird nach dem Schritt des Tests angehalten
    Public Function BeiDialog(Of T As Form)(ByVal Aktion As Action(Of T)) As System.Windows.Forms.Timer
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 100}
        Dim Gesehen As Form = Nothing, Ticks As Integer
        ' Erst nach drei Ticks handeln: Mono pumpt schon beim Einblenden Nachrichten, bevor die modale Schleife läuft
        AddHandler Uhr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If TypeOf f Is T AndAlso f.Visible Then
                                         If f IsNot Gesehen Then
                                             Gesehen = f
                                             Ticks = 0
                                         ElseIf Ticks < 2 Then
                                             Ticks += 1
                                         Else
                                             Uhr.Stop()
                                             Aktion(CType(f, T))
                                         End If
                                         Exit For
                                     End If
                                 Next
                             End Sub
        Uhr.Start()
        Return Uhr
    End Function

    ' Öffnet das Kontextmenü eines Steuerelements, wie es Mono beim Rechtsklick tut (SourceControl gesetzt)
    Public Sub RechtsklickMenue(ByVal Menue As ContextMenuStrip, ByVal Quelle As Control)
        GetType(ContextMenuStrip).GetMethod("SetSourceControl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Menue, {Quelle})
        Menue.Show(Quelle, New Point(2, 2))
    End Sub

    ' Tippt Name in das Eingabefeld eines Kombinationsfelds (bei Mono ein eigenes TextBox): ein Tastendruck dort
    ' hebt die Auswahl ohne SelectedIndexChanged auf, anders als Text zu setzen, das den passenden Eintrag wählt
    Public Sub NameTippen(ByVal Feld As ComboBox, ByVal Name As String)
        Dim Eingabe As TextBox = CType(GetType(ComboBox).GetField("textbox_ctrl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Feld), TextBox)
        Tippen(Eingabe, Keys.None, Name(0))
        Eingabe.Text = Name
    End Sub

    ' Ein Tastendruck auf einem Steuerelement, wie ihn Windows Forms meldet (KeyDown-Ereignis)
    Public Function Taste(ByVal Ziel As Control, ByVal Tasten As Keys) As KeyEventArgs
        Taste = New KeyEventArgs(Tasten)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ziel, {Taste})
    End Function

    ' Ein Tastendruck mit Alt durch die Tastenverarbeitung des Formulars (WM_SYSKEYDOWN), wie Mono ihn zustellt
    Public Sub AltTaste(ByVal Ziel As Control, ByVal Tasten As Keys)
        Dim Nachricht As Message = Message.Create(Ziel.Handle, &H104, New IntPtr(CInt(Tasten)), IntPtr.Zero)
        Ziel.PreProcessMessage(Nachricht)
    End Sub

    ' Ein getipptes Zeichen: erst KeyDown, dann KeyPress, wie Windows Forms sie meldet
    Public Function Tippen(ByVal Ziel As Control, ByVal Tasten As Keys, ByVal Zeichen As Char) As KeyPressEventArgs
        Taste(Ziel, Tasten)
        Tippen = New KeyPressEventArgs(Zeichen)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ziel, {Tippen})
    End Function

    ' Was der Ton-Stellvertreter (mciSendString) während Aktion auf die Standardfehlerausgabe schreibt
    Public Function TonBefehle(ByVal Aktion As Action) As String
        Dim Alt As IO.TextWriter = Console.Error
        Dim Mitschrift As New IO.StringWriter()
        Console.SetError(Mitschrift)
        Try
            Aktion()
        Finally
            Console.SetError(Alt)
        End Try
        Return Mitschrift.ToString()
    End Function

    ' Ein Mausklick (Drücken und Loslassen) an der Stelle x, y eines Steuerelements
    Public Sub Klick(ByVal Ziel As Control, ByVal Knopf As MouseButtons, ByVal x As Integer, ByVal y As Integer)
        Dim Art As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim Maus As New MouseEventArgs(Knopf, 1, x, y, 0)
        Ziel.GetType().GetMethod("OnMouseDown", Art).Invoke(Ziel, {Maus})
        Ziel.GetType().GetMethod("OnMouseUp", Art).Invoke(Ziel, {Maus})
    End Sub

    ' Ein leerer Datenordner; die Pfade des Programms zeigen darauf
    Public Function NeuerDatenordner() As String
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), "miraTraTest", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.GetDirectoryName(Ordner))
        loc_miraTra_iniPreSetPath = Ordner
        loc_miraTra_ini = Ordner & "\miraTra.ini"
        loc_UpDate_info = Ordner & "\miraTraUpdate.info"
        Return Ordner
    End Function

    ' Ein neues Editorfenster (Standardinstanz), geladen wie beim Programmstart
    Public Function EditorStarten() As EditorFenster
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Hide()
        Next
        Global.miraTra.My.MyProject.Forms.EditorFenster = Nothing
        Dim Editor As EditorFenster = Global.miraTra.My.MyProject.Forms.EditorFenster
        Editor.Show()
        Editor.tmr_UpdateCheck.Enabled = False
        Application.DoEvents()
        Return Editor
    End Function

End Module
