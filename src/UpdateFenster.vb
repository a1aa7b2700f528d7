''' <summary>
''' Shows an update notice: on load it reads release data from the local update INI file, builds one
''' numbered list of new features across releases, and puts it in the rich text box. The download
''' button asks for a save path and fetches the setup file from the server folder into it. On
''' success it replaces the global SetupDateiName with the local path. SetupDateiAufServer keeps the
''' server-side name read at load, so later downloads still use it after SetupDateiName has changed.
''' The title controls act as a drag handle, and the two mouse handlers share the stored cursor
''' offsets.
''' </summary>
Public Class UpdateFenster

    ''' <summary>
    ''' Window class style bit that CreateParams adds so the form is drawn with a drop shadow.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    Public AktuelleVersion As String
    Public UpdateVersion As String
    Private SetupDateiAufServer As String ' SetupDateiName wird nach dem Herunterladen zum lokalen Pfad
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams

            ' OR keeps the base class styles and only adds the shadow bit.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW

            Return cp
        End Get
    End Property

    Private Sub Update_Load(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles MyBase.Load
        ' The checkbox means "don't check", so it holds the inverse of the global flag. Setting it
        ' here can also fire CheckedChanged, which writes the same value back.
        chk_keineUpdatePrf.Checked = Not UpDatesPruefen
        ' If the info file is missing, the label and the feature list are left unchanged.
        If System.IO.File.Exists(loc_UpDate_info) Then
            NewRelease = INI_Lesen("miraTraUpDate", "Release", "0", loc_UpDate_info)
            SetupDateiName = INI_Lesen("miraTraUpDate", "SetupDateiNameAktuell", "0", loc_UpDate_info)
            ' Copied here, before a download can overwrite SetupDateiName with a local path.
            SetupDateiAufServer = SetupDateiName
            UpdateVersion = INI_Lesen("Release" & NewRelease, "RVersion", "0", loc_UpDate_info)
            AktuelleVersion = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

            lbl_vorab.Text = "Sie nutzen iPelveza·I Version " & AktuelleVersion & ". Im Netz steht nun Version " & UpdateVersion & " kostenlos zur Verfügung. Die neue Version bietet folgende Neuerungen:"
            Dim Releases As Integer
            Dim Feature As Integer
            Dim FeatureS As Int16
            Dim RSelect As String
            Dim FeatureSelect As String
            Dim FeatureKZ As String
            FeatureKZ = ""
            ' The counter runs across all releases, so numbering is continuous. For example,
            ' release 8 with two features and release 9 with one gives 01, 02 and 03.
            Feature = 1
            ' Releases are read from section Release8 upward. If NewRelease is below 8, such as
            ' the default "0", the loop does not run and the list stays empty.
            For Releases = 8 To NewRelease
                RSelect = "Release" & Releases
                FeatureS = INI_Lesen(RSelect, "NewFeatures", "0", loc_UpDate_info)
                ' A release section without a NewFeatures key yields 0 and is skipped.
                If FeatureS = 0 Then
                Else
                    For FeatureNr As Integer = 1 To FeatureS
                        FeatureSelect = "Feature" & FeatureNr
                        ' Each entry is a two-digit number, a tab and the feature text, followed
                        ' by a blank line. Numbers above 99 keep all their digits.
                        FeatureKZ = FeatureKZ & Format(Feature, "00") & "." & vbTab & INI_Lesen(RSelect, FeatureSelect, "", loc_UpDate_info) & vbNewLine & vbNewLine
                        Feature = Feature + 1
                    Next
                End If
            Next


            rtb_NeueFeatures.Clear() ' Mono ersetzt mit SelectAll und SelectedText den alten Text nicht
            rtb_NeueFeatures.SelectAll()
            ' The tab stop equals the hanging indent, so wrapped lines align with the text after
            ' the tab.
            rtb_NeueFeatures.SelectionTabs() = New Integer() {20}
            rtb_NeueFeatures.SelectionIndent() = 5
            rtb_NeueFeatures.SelectionHangingIndent() = 20
            rtb_NeueFeatures.SelectionRightIndent() = 5
            ' Inserting through SelectedText applies the selection formatting set above to the new
            ' text.
            rtb_NeueFeatures.SelectedText = FeatureKZ

        End If

    End Sub

    Private Sub btn_Nein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Nein.Click
        Me.Close()
    End Sub

    Private Sub chk_keineUpdatePrf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_keineUpdatePrf.CheckedChanged
        UpDatesPruefen = Not chk_keineUpdatePrf.Checked
    End Sub

    Private Sub btn_HoPa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_HoPa.Click
        Process.Start("http://www.vendor.example/miraTra/")
    End Sub

    Dim MXDiff As Integer
    Dim MYDiff As Integer
    Private Sub Titel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Titel.MouseDown, des_Titel.MouseDown
        ' Records the cursor's offset from the form's top-left corner at press time, for the move
        ' handler.
        MXDiff = Windows.Forms.Control.MousePosition.X - Me.Left
        MYDiff = Windows.Forms.Control.MousePosition.Y - Me.Top
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    Private Sub des_Titel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Titel.MouseMove, des_Titel.MouseMove
        'Bewegen des Formulars
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Keeps that offset while the left button is held, so the form follows the cursor.
            Me.Top = Windows.Forms.Control.MousePosition.Y - MYDiff
            Me.Left = Windows.Forms.Control.MousePosition.X - MXDiff
        End If
    End Sub

    Private Sub btn_SetupDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SetupDownload.Click
        Dim Zielpfad As String
        Dim Meldung As String
        ' Any runtime error below jumps to the Fehler label.
        On Error GoTo Fehler

        sfd_SetupSpeichern.Filter = "iPelveza·I-Setup |*.exe"
        sfd_SetupSpeichern.Title = "iPelveza·I-Setup-Datei speichern"
        sfd_SetupSpeichern.FileName = SetupDateiName
        If sfd_SetupSpeichern.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Zielpfad = sfd_SetupSpeichern.FileName()
            If Zielpfad IsNot Nothing Then
                ' On failure, the message includes the HerunterLadenFehler text and SetupDateiName
                ' is cleared.
                If HerunterLaden(www_Setup_Ordner & SetupDateiAufServer, Zielpfad) = False Then
                    Meldung = "Es gab einen Fehler beim Speichern der neuen Setup-Datei. "
                    Meldung = Meldung & HerunterLadenFehler
                    sw_MsgBox(Meldung, "iPelveza·I - Info", vbOKOnly, 1)
                    SetupDateiName = ""
                Else
                    ' From here SetupDateiName holds the local path. It is used for the Explorer
                    ' call and as the default name in the next save dialog.
                    SetupDateiName = Zielpfad
                    Meldung = "Die Setupdatei wurde am folgenden Ort gespeichert: " & vbLf
                    Meldung = Meldung & SetupDateiName & vbLf
                    Meldung = Meldung & "Beenden Sie das Programm und starten Sie die Setup-Datei." & vbCr
                    Meldung = Meldung & "Wollen Sie den Explorer gleich öffnen?"
                    If sw_MsgBox(Meldung, "Download der Setup-Datei erfolgreich", vbYesNo, 1) = vbYes Then
                        ' The /select switch opens Explorer with the saved file highlighted. The
                        ' path is quoted so spaces survive.
                        Process.Start("explorer.exe", "/e,/select,""" & SetupDateiName & """")
                    End If

                End If
            End If

        End If
' Normal flow also reaches this label. There Err.Number is 0, so no message is shown.
Fehler:

        Select Case Err.Number
            Case 0
            Case Else
                sw_MsgBox("Fehler Nummer " & Err.Number & ": " & Err.Description, "Fehler", vbOKOnly, 1)
        End Select
    End Sub

End Class
