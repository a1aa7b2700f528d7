Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO
''' <summary>
''' Holds the program-wide state and helper routines that the forms share: clock and countdown
''' settings with their preset arrays, file paths for the ini, help and update files, and screen
''' geometry. INI_Lesen/INI_Schreiben and the MP3 routines wrap Windows profile and MCI calls, and
''' BarToZoom/ZoomToBar map the zoom slider to a zoom factor and back. InfoAnzeigeAktualisieren
''' sizes the info window through Diagonale and Posi_MPDiagSV and copies the editor's text into it.
''' EditorVerkleinern saves the editor layout that EditorVergroessern later restores, so the two
''' must be called in that order. miraTraBeenden writes every setting and preset to the ini file,
''' saves the editor text and ends the process, and sw_MsgBox shows its own dialog form and maps the
''' clicked button back to the usual vb result constants.
''' </summary>
Module Module1
    ''' <summary>
    ''' Release number of this program, an Int16 like NewRelease, which holds the number read from
    ''' the update info.
    ''' </summary>
    Public Const miraTraRelease As Int16 = 7
    ''' <summary>
    ''' Declared without a type, so this is an Object array of nine elements, indices 0 to 8.
    ''' </summary>
    Public PreSetTxT(8)  ' Max. 255 Zeichen
    ''' <summary>
    ''' One shared brush created when the module is first used, rather than one per drawing call.
    ''' </summary>
    Public ZBFarbe As New SolidBrush(Color.FromArgb(255, 204, 64))
    ''' <summary>
    ''' Settings of one clock preset; miraTraBeenden writes every field of it as a key of the same
    ''' name in a [UhrPresetN] section, colours as ToArgb integers.
    ''' </summary>
    Structure UhrPresetTyp
        Dim Name As String
        Dim Links As Integer
        Dim Oben As Integer
        Dim Groesse As Double
        Dim AufSchirm2 As Boolean
        Dim Stundenzeiger As Color
        Dim Minutenzeiger As Color
        Dim Sekundenzeiger As Color
        Dim Stundenstriche As Color
        Dim Minutenstriche As Color
        Dim Zifferblatt As Color
        Dim Rand As Color
        Dim SekZeigSichtbar As Boolean
        Dim StdStrichSichtbar As Boolean
        Dim MinStrichSichtbar As Boolean
        Dim ZifferblattSichtbar As Boolean
        Dim RandSichtbar As Boolean
        Dim LastPressedPosBtn As Integer
    End Structure
    ''' <summary>
    ''' Settings of one countdown preset; every field is written by miraTraBeenden as a key of the
    ''' same name in a [CntDwnPresetN] section.
    ''' </summary>
    Structure CntDwnPresetTyp
        Dim Name As String
        Dim Typ As Boolean
        Dim TypUpDown As Boolean
        Dim Links As Integer
        Dim Oben As Integer
        Dim Radius As Integer
        Dim Breite As Integer
        Dim Hoehe As Integer
        Dim AufSchirm2 As Boolean
        Dim ZeitAnzeigen As Boolean
        Dim VorderGrund As Color
        Dim HinterGrund As Color
        Dim Rahmen As Color
        Dim FarbeZeit As Color
        Dim RahmenSichtbar As Boolean
        Dim RahmenBreite As Integer
        Dim LastPressedPosBtn As Integer
        Dim TonAmEnde As Boolean
        Dim SignalDatei As String
        Dim SignalDateiPfad As String
        Dim Opacity As Integer
    End Structure
    ''' <summary>
    ''' Indices 0 to 20 give 21 slots; UhrPresetAnzahl counts the used ones from index 0 upwards.
    ''' </summary>
    Public UhrPreset(20) As UhrPresetTyp
    Public CntDwn_Modus As String = "Aus"
    ''' <summary>
    ''' Same 21-slot layout as UhrPreset, counted by CntDwnPresetAnzahl.
    ''' </summary>
    Public CntDwn_Preset(20) As CntDwnPresetTyp
    ''' <summary>
    ''' SpecialDirectories.Programs is the Start-menu Programs folder of the current user; every
    ''' loc_ path below is built from this field, which works because module fields are initialised
    ''' in the order they are written.
    ''' </summary>
    Public loc_miraTra_iniPreSetPath As String = My.Computer.FileSystem.SpecialDirectories.Programs & "\miraTra"  ' Arbeitsverzeichnis
    Public loc_miraTra_ini As String = loc_miraTra_iniPreSetPath & "\miraTra.ini"
    ''' <summary>
    ''' The help file is looked for next to the running program, not in the working directory.
    ''' </summary>
    Public miraTraHilfeDatei As String = Application.StartupPath & "\miraTra.chm"
    Public www_UpDate_info As String = "http://updates.example/miraTra/miraTraUpdate.info"               ' Update-Info-Text im Internet
    Public loc_UpDate_info As String = loc_miraTra_iniPreSetPath & "\miraTraUpdate.info"              ' wird das sein Update-Info-Text im lokalen Verzeichnis
    Public www_Updater_exe As String = "http://updates.example/miraTra/miraTraUpdater.exe"               ' Updater-Prgr. im Internet
    Public loc_Updater_exe As String = loc_miraTra_iniPreSetPath & "\miraTraUpdater.exe"              ' wird das sein Updater-Programm im lokalen Verzeichnis
    Public www_miraTra_neuexe As String = "http://updates.example/miraTra/miraTra.exe"                  ' Das miraTra.exe im Internet
    ''' <summary>
    ''' Downloaded program and help files are stored under _neu names in the working directory,
    ''' apart from the running miraTra.exe and the help file at StartupPath.
    ''' </summary>
    Public loc_miraTra_neuexe As String = loc_miraTra_iniPreSetPath & "\miraTra_neu.exe"             ' wird das sein neues miraTra.exe im lokalen Verzeichnis
    Public www_miraTra_neuchm As String = "http://updates.example/miraTra/miraTra.chm"                  ' Die Hilfedatei im Internet
    Public loc_miraTra_neuchm As String = loc_miraTra_iniPreSetPath & "\miraTra_neu.chm"             ' wird das sein neues miraTra.chm im lokalen Verzeichnis
    Public www_Setup_Ordner As String = "https://www.vendor.example/miraTra/"                           ' Ordner der Setup-Dateien im Internet (verschlüsselt, das Setup wird ausgeführt)


    ' Schreibt in die *.ini-Datei strKey und dessen Wert in strSection

    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer



    '** Die folgenden Module sind wichtig für den Journal-Player**

    '*************************************
    ' Name:  MP3 Module
    '*************************************

    Public UhrSchirm As Screen, CntDwnSchirm As Screen, Schirm1 As Integer, Schirm2 As Integer, ErstesMalNachInstallation As Boolean, iW1An As Boolean, _
          EditModus As Boolean, iW1WarNochNieAn As Boolean, BackFromLock As Boolean, Opt_LaedtEinstellungen As Boolean, _
          MausUEberInfoUnten As Boolean, NotifyStatus As Boolean, EditorIstTopMost As Boolean, ZurueckZuPPT As Boolean, iW1AutoAus As Boolean
    ''' <summary>
    ''' OrigBreit and OrigHoch are the size EditorVergroessern gives the editor back.
    ''' </summary>
    Public OrigBreit As Integer, OrigHoch As Integer, ZurueckZuPPTZeit As Integer, iW1AutoAusZeit As Integer
    ''' <summary>
    ''' Border style EditorVergroessern assigns to the editor when it is enlarged again.
    ''' </summary>
    Public FormBoderStyleTyp As System.Windows.Forms.FormBorderStyle, Passwort As String
    Public ini_SchrittSchrift As Integer, ini_SchrittEinzug As Integer, ini_Transparenz As Integer, ini_iW1Bg As Integer, ini_userBgFarbe As Integer, ini_userTxtFarbe As Integer 'Schriftgröße und Einzug aus der ini
    ''' <summary>
    ''' The info window's text zoom is the product of these two factors.
    ''' </summary>
    Public Zoom_Ed As Double, Zoom_eZettel As Double
    ''' <summary>
    ''' Button number 1 to 3 that sw_MsgBox reads after its dialog closes.
    ''' </summary>
    Public sw_MsgBox_GeklickterButton As Integer, UhrMPx As Integer, UhrMPy As Integer
    Public hLang As Integer, mLang As Integer, sLang As Integer, StdStrichLaenge As Integer, MinStrichLaenge As Integer
    Public UhrRadius As Double, ZBRandBreite As Double, ZeigerHBreite As Double, ZeigerMBreite As Double, ZeigerSBreite As Double
    Public LaedtUhrEinstellungen As Boolean, SekZeigerAn As Boolean, StdStricheAn As Boolean, MinPkteAn As Boolean, ZBAn As Boolean, ZBRandAn As Boolean, UhrIstAn As Boolean, UhrAufSchirm2 As Boolean
    Public ZeigerFarbe As Color, ZBRandFarbe As Color, Farbe_StdZ As Color, Farbe_MinZ As Color, Farbe_SekZ As Color, Farbe_StdStr As Color, Farbe_MinStr As Color, Farbe_ZB As Color, Farbe_ZBRand As Color
    ''' <summary>
    ''' The PosRichEdit fields on the next line are written by EditorVerkleinern and read back by
    ''' EditorVergroessern.
    ''' </summary>
    Public LetzterPosBtn As Integer, UhrPosOben As Integer, UhrPosLinks As Integer, UhrSchirmHoehe As Integer, UhrSchirmBreite As Integer, UhrSchirmLinks As Integer, UhrSchirmOben As Integer, CntDwnSchirmHoehe As Integer, CntDwnSchirmBreite As Integer
    Public CntDwnSchirmLinks As Integer, CntDwnSchirmOben As Integer, AnzSchirme As Integer, PosRichEditTextTop As Integer, PosRichEditTextLeft As Integer, PosRichEditPadLeft As Integer, PosRichEditPadTop As Integer
    Public UhrPresetAnzahl As Integer, UhrPresetAkt As Integer
    Public CntDwn_Typ As Boolean, CntDwn_UpDown As Boolean, CntDwn_Hg As Color, CntDwn_Vg As Color, CntDwn_Rahmen As Color, CntDwn_FarbeZeit As Color, LaedtCntDwnEinstellungen As Boolean, CntDwn_TonAmEnde As Boolean, CntDwnAufSchirm2 As Boolean, CntDwn_RahmenAn As Boolean, CntDwn_ZeitAnzAn As Boolean
    Public CntDwn_Stark As Integer, CntDwn_Radius As Integer, CntDwn_Hoehe As Integer, CntDwn_Breite As Integer, CntDwn_Zeit As Integer, CntDwn_RestZeit As Double, CntDwn_PosOben As Integer, CntDwn_PosLinks As Integer, CntDwn_LetzterPosBtn As Integer
    Public CntDwn_SignalDatei As String, CntDwn_SignalDateiPfad As String
    Public CntDwn_AktName As String, CntDwn_Opacity As Integer, MP3Volume As Integer
    Public CntDwn_PresetGespeichert As Boolean, CntDwnPresetAnzahl As Integer, CntDwnPresetAkt As Integer
    ''' <summary>
    ''' Edges, size and aspect ratio of the info window as last set by InfoAnzeigeAktualisieren.
    ''' </summary>
    Public StLi_eZettel As Integer, StOb_eZettel As Integer, StRe_eZettel As Integer, StUn_eZettel As Integer, StBr_eZettel As Integer, StHo_eZettel As Integer, MiX_eZettel As Integer, MiY_eZettel As Integer, SeitenVh_eZettel As Double, StZoom As Double, ScrollRefZoom As Double
    ''' <summary>
    ''' Inset of the text boxes inside their padded frame, in pixels; it equals the 5-pixel margin
    ''' Posi_MPDiagSV adds on each side.
    ''' </summary>
    Public Const BoxPadding As Int32 = 5


    ' Automatik-Versions-Pf
    Public miraTraZoomReglerWirdAngepasst As Boolean
    Public UpDatesPruefen As Boolean            ' soll miraTra nach Updates suchen wenn bereit, wenn der Editor aufgemacht wird
    Public NewRelease As Int16  ' die Versionsnummer der im Internet zu findenden Datei
    ''' <summary>
    ''' Message of the last failed HerunterLaden call; it is not cleared on success.
    ''' </summary>
    Public HerunterLadenFehler As String
    Public SetupDateiName As String
    Public SperreAufgehoben As Boolean


    ' Liest den Wert zu strKey aus dem Abschnitt strSection der *.ini-Datei
    Public Function INI_Lesen(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String, ByVal strFile As String) As String
        Dim nRet As Integer
        Dim strString As String = Space(1024)
        ' GetPrivateProfileString fills the 1024-character buffer and returns the number of
        ' characters copied without the terminator, so taking that many from the start drops the
        ' padding. A missing key copies strDefault instead, and a value longer than the buffer
        ' comes back cut short.
        nRet = GetPrivateProfileString(strSection, strKey, strDefault, strString, strString.Length, strFile)
        INI_Lesen = strString.Substring(0, nRet)
    End Function

    Public Function INI_Schreiben(ByVal strSection As String, ByVal strKey As String, ByVal strValue As String, ByVal strFile As String) As Boolean
        ' WritePrivateProfileString returns non-zero on success and zero on failure; assigning
        ' that Integer to the Boolean result turns any non-zero value into True.
        INI_Schreiben = (WritePrivateProfileString(strSection, strKey, strValue, strFile))
    End Function
    Public Function Diagonale(ByVal K As System.Windows.Forms.RichTextBox) As Double


        ' Diagonal of the box in pixels by Pythagoras, e.g. a 400 x 300 text box gives 500;
        ' InfoAnzeigeAktualisieren uses it as the size reference of the info window.
        Diagonale = Math.Sqrt((K.Width ^ 2) + (K.Height ^ 2))

    End Function
    Public Function BarToZoom(ByVal BarWert As Integer) As Double
        ' Slider positions map onto a zoom factor in two parabolic pieces that meet near 1 at
        ' position 100: below 100 the factor is bar²/12500 + 0.2, so 0 gives 0.2 and 50 gives 0.4;
        ' from 100 on it is bar²/10000, so 100 gives 1 and 200 gives 4. Values below 0 or above
        ' 200 are clamped first.
        Select Case BarWert
            Case Is < 100
                If BarWert < 0 Then BarWert = 0
                BarToZoom = (BarWert ^ 2) * 1 / 12500 + 1 / 5
            ' The first Case already took every value below 100, so only 100 and above arrive
            ' here.
            Case Is >= 1
                If BarWert > 200 Then BarWert = 200
                BarToZoom = (BarWert ^ 2) * 1 / 10000
        End Select
    End Function
    Public Function ZoomToBar(ByVal ZoomWert As Double) As Integer
        ' Inverse of BarToZoom: a factor below 1 is raised to at least 0.2 and mapped by √(12500·z
        ' − 2500), so 0.4 gives 50 and 0.2 gives 0; from 1 on it is capped at 4 and mapped by
        ' √(10000·z), so 1 gives 100 and 4 gives 200. The Double result is rounded when it is
        ' converted to the Integer return value.
        Select Case ZoomWert
            Case Is < 1
                If ZoomWert < 1 / 5 Then ZoomWert = 1 / 5
                ZoomToBar = Math.Sqrt(12500 * ZoomWert - 2500)
            Case Is >= 1
                If ZoomWert > 4 Then ZoomWert = 4
                ZoomToBar = Math.Sqrt(10000 * ZoomWert)
        End Select
    End Function

    Public Function MP3_Play(ByVal sFile As String, ByVal sAlias As String) As Boolean  ' play the MP3, it needs a Filename and an Alias
        Dim strBuffer As String, lReturn As Long, sCMD As String, sTmp As String       ' just some variables
        strBuffer = Space(255)                                                         ' fill the buffer
        ' MCI splits its command string at spaces, so the path is turned into its 8.3 short form,
        ' which has none, before it goes into the open command; a return of 0 means no short path
        ' was found and the function ends with False.
        lReturn = GetShortPathName(sFile, strBuffer, Len(strBuffer))                   ' Get the short path, for a specific API reason
        If Not lReturn = 0 Then                                                        ' if we found an SFN, then
            ' The API writes a null-terminated string into the space-filled buffer; everything
            ' from the first Chr(0) on is dropped.
            sFile = Left(strBuffer, InStr(strBuffer, Chr(0)) - 1)                      ' strip the filename from the buffer
            sCMD = "open " & sFile & " type MPEGVideo alias " & sAlias                 ' use an internal command to open the MP3, just like the MidiPlayer
            sTmp = "0"                                                                 ' fill a temp var with a 0
            ' The alias given here is the name every later MP3_ routine uses for this file; if the
            ' alias is still open from an earlier call, MCI refuses the open with a non-zero code
            ' and nothing is played.
            lReturn = mciSendString(sCMD, sTmp, 0, 0)                                  ' unless there is an error opening the file, play it!
            If lReturn = 0 Then                                                        ' if no errors, then
                sCMD = "play " & sAlias & " from 0"                                    ' sets commands
                sTmp = "0"                                                             ' fills temp with 0
                If mciSendString(sCMD, sTmp, 0, 0) = 0 Then                               ' use an internal command to play the MP3
                    ' True is returned as soon as play succeeds; the volume command after it does
                    ' not change the result and sends MP3Volume as it is, whereas MP3_SetVol
                    ' multiplies its argument by 10.
                    MP3_Play = True                                                        ' play the MP3
                    sCMD = "setaudio " & sAlias & " volume to " & MP3Volume           ' set the volume
                    sTmp = "0"
                    lReturn = mciSendString(sCMD, sTmp, 0, 0)
                End If
            End If
        End If
    End Function
    Public Sub MP3_Stop(ByVal sAlias As String)
        Dim sCMD As String, sTmp As String, lReturn As Long ' some vars
        ' Stopping and then closing releases the alias, so a later MP3_Play can open a file under
        ' the same name; return codes of both commands are ignored, for example when the alias was
        ' never opened.
        sCMD = "stop " & sAlias                                                        ' Stop the MP3
        sTmp = "0"
        lReturn = mciSendString(sCMD, sTmp, 0, 0)                                 ' the temp var is not needed, but VB calls for it
        sTmp = "close " & sAlias                                                       ' close the file, just to be safe
        sCMD = "0"
        lReturn = mciSendString(sTmp, sCMD, 0, 0)
    End Sub

    Public Sub MP3_SetVol(ByVal strAlias As String, ByVal nVolume As Long)
        On Error Resume Next
        ' Only 0 to 2000 is accepted, and the value is multiplied by 10 before it is sent, so 50
        ' becomes "volume to 500"; a value out of range returns at once and leaves the volume as
        ' it was.
        Dim strRes$                 ' Temporary string
        ' Invalid if out of range
        If nVolume < 0 Or nVolume > 2000 Then Exit Sub
        ' Create command string
        strRes$ = "setaudio " & strAlias & " volume to " & (nVolume * 10)
        ' Execute the command
        Call mciSendString(strRes$, "0", 0, 0)
    End Sub

    Public Function MP3_CurPos(ByVal strAlias As String) As Long
        Dim strRes$, strCmd$
        Dim longRes As Long

        ' Temporary strings
        strRes = Space(44)
        ' Errors are suppressed, so even a failing call ends at Val, which reads the leading
        ' number from the buffer and gives 0 when there is none, for instance when the alias is
        ' not open.
        On Error Resume Next
        ' Create command string
        strCmd = "status " & strAlias & " position"
        ' Execute the command
        longRes = mciSendString(strCmd, strRes, Len(strRes), 0)
        ' Return the postion in milliseconds from the beginning of
        ' the song stored in strAlias
        MP3_CurPos = Val(strRes)
    End Function

    Public Function MP3_GetLength(ByVal strAlias As String) As Long
        Dim strRes$, strCmd$      ' Temporary strings
        Dim longRes As Long
        strRes = "                                            "
        On Error Resume Next
        ' Create command string
        strCmd = "status " & strAlias & " length"
        ' Execute the command
        longRes = mciSendString(strCmd, strRes, Len(strRes), 0)       ' Return the length of the media
        ' Same pattern as MP3_CurPos with the length status: Val parses the reply in the 44-space
        ' buffer, and an unknown alias yields 0.
        MP3_GetLength = Val(strRes)
    End Function


    ' Mathematische Ergänzung von WinISI
    Public Sub Posi_MPDiagSV(ByVal Fenster As Form, ByVal ZielDiag As Double, ByVal MP As System.Drawing.Point, ByVal SV As Double)
        Dim ZielHoeh As Double, ZielBreit As Double, ZielOb As Double, ZielLi As Double
        ' Splits the diagonal D into height and width for the ratio SV = width/height: H =
        ' D/√(1+SV²) and W = SV·H. For D = 500 and SV = 4/3, 1 + 16/9 = 25/9, so H = 500·3/5 = 300
        ' and W = 400.
        ZielHoeh = Math.Sqrt((ZielDiag ^ 2) / (1 + (SV ^ 2)))
        ZielBreit = SV * ZielHoeh
        ' The area is centred on MP; with MP = (1000, 600) and the 400 x 300 size, left and top
        ' come out at 800 and 450.
        ZielLi = MP.X - 1 / 2 * ZielBreit
        ZielOb = MP.Y - 1 / 2 * ZielHoeh
        ' The window gets 5 pixels more than the computed area on every side, so the example ends
        ' at 795, 445 with a size of 410 x 310; InfoAnzeigeAktualisieren fills exactly this margin
        ' by insetting RichInfo by BoxPadding.
        Fenster.Left = CInt(ZielLi) - 5
        Fenster.Top = CInt(ZielOb) - 5
        Fenster.Width = CInt(ZielBreit) + 10
        Fenster.Height = CInt(ZielHoeh) + 10
    End Sub

    ' Lässt das eZettelFenster als Info-Fenster erscheinen
    Public Sub InfoAnzeigeAktualisieren()
        ' Shows the info window, sizes it from the editor's text box scaled by Zoom_eZettel around
        ' a centre point, then copies text, colours and zoom across and records the window's
        ' edges.
        eZettelFenster.Show()
        Dim AltMitte As Point
        Dim ZielDiagonale As Double
        Dim ZielSeitenVh As Double

        ' On the first showing the centre is placed 20 pixels right of the editor plus half the
        ' PaddingBox width, level with the middle of the PaddingBox; the flag is then cleared, so
        ' later calls keep the info window's own current centre.
        If iW1WarNochNieAn = True Then
            AltMitte.X = EditorFenster.Left + EditorFenster.Width + 20 + EditorFenster.PaddingBox.Width / 2
            AltMitte.Y = EditorFenster.Top + EditorFenster.PaddingBox.Top + EditorFenster.PaddingBox.Height / 2
            iW1WarNochNieAn = False
        Else
            AltMitte.X = eZettelFenster.Left + eZettelFenster.Width / 2
            AltMitte.Y = eZettelFenster.Top + eZettelFenster.Height / 2
        End If
        ScrollRefZoom = Diagonale(EditorFenster.RichEditText) ' Bezug für Zoomregler und Eckenziehen, auch ehe der Regler gedrückt wurde
        ' The target diagonal is the text box diagonal times Zoom_eZettel, e.g. 500 × 0.8 = 400,
        ' and the aspect ratio is taken from the text box, so the info window has the editor's
        ' proportions.
        ZielDiagonale = Diagonale(EditorFenster.RichEditText) * Zoom_eZettel
        ZielSeitenVh = EditorFenster.RichEditText.Width / EditorFenster.RichEditText.Height
        Posi_MPDiagSV(eZettelFenster, ZielDiagonale, AltMitte, ZielSeitenVh)
        ' Copying Rtf rather than Text carries fonts, colours and formatting over.
        eZettelFenster.RichInfo.Rtf = EditorFenster.RichEditText.Rtf
        eZettelFenster.RichInfo_TextChanged(eZettelFenster.RichInfo, EventArgs.Empty) ' Mono meldet TextChanged nicht, wenn Rtf gesetzt wird
        eZettelFenster.BackColor = EditorFenster.RichEditText.BackColor
        eZettelFenster.RichInfo.BackColor = EditorFenster.RichEditText.BackColor
        Zoom_eZettel = BarToZoom(EditorFenster.gTBar_Zom.Value)
        ' The displayed zoom is the product of the info window's factor and the editor's own zoom,
        ' e.g. 1.5 × 1.2 = 1.8.
        eZettelFenster.RichInfo.ZoomFactor = Zoom_eZettel * Zoom_Ed
        ' RichInfo is inset by BoxPadding on every side, which takes up the 5-pixel margin
        ' Posi_MPDiagSV added around the computed area.
        eZettelFenster.RichInfo.Left = BoxPadding
        eZettelFenster.RichInfo.Top = BoxPadding
        eZettelFenster.RichInfo.Width = eZettelFenster.Width - 2 * BoxPadding
        eZettelFenster.RichInfo.Height = eZettelFenster.Height - 2 * BoxPadding
        ' The window's edges and size are kept in module fields; SeitenVh_eZettel subtracts the 10
        ' pixels of margin again, so a 410 x 310 window records 400/300 ≈ 1.33, the ratio of the
        ' text box it was sized from.
        StLi_eZettel = eZettelFenster.Left
        StRe_eZettel = eZettelFenster.Left + eZettelFenster.Width
        StOb_eZettel = eZettelFenster.Top
        StUn_eZettel = eZettelFenster.Top + eZettelFenster.Height
        StBr_eZettel = eZettelFenster.Width
        StHo_eZettel = eZettelFenster.Height
        SeitenVh_eZettel = (StBr_eZettel - 10) / (StHo_eZettel - 10)
    End Sub

    ' Lässt den Editor zum Info-Fenster kleiner werden
    Public Sub EditorVerkleinern()
        ' Text box and PaddingBox positions are saved before they are changed; EditorVergroessern
        ' puts them back from these fields, so it only restores the right layout after this
        ' routine has run.
        PosRichEditTextTop = EditorFenster.RichEditText.Top
        PosRichEditTextLeft = EditorFenster.RichEditText.Left
        PosRichEditPadTop = EditorFenster.PaddingBox.Top
        PosRichEditPadLeft = EditorFenster.PaddingBox.Left
        ' Every title-bar button and decoration control is hidden, leaving only the padded text
        ' box visible.
        EditorFenster.btn_Vordergrund.Visible = False
        EditorFenster.btn_Notify.Visible = False
        EditorFenster.btn_min.Visible = False
        EditorFenster.btn_zu.Visible = False
        EditorFenster.btn_help.Visible = False
        EditorFenster.btn_ScreenRes.Visible = False
        EditorFenster.btn_DisplaySwitch.Visible = False


        EditorFenster.des_RahmenLinks.Visible = False
        EditorFenster.des_RahmenRechts.Visible = False
        EditorFenster.des_RahmenOben.Visible = False
        EditorFenster.des_RahmenUnten.Visible = False
        EditorFenster.des_LinieOben.Visible = False
        EditorFenster.des_Titel.Visible = False

        ' The window shrinks to the size of the PaddingBox, which moves to the form's top-left
        ' corner, and the text box sits BoxPadding pixels inside it, the same inset the info
        ' window uses.
        EditorFenster.Height = EditorFenster.PaddingBox.Height
        EditorFenster.Width = EditorFenster.PaddingBox.Width
        EditorFenster.PaddingBox.Top = 0
        EditorFenster.RichEditText.Top = BoxPadding
        EditorFenster.PaddingBox.Left = 0
        EditorFenster.RichEditText.Left = BoxPadding
        EditorFenster.Titel.Visible = False
        ' EditorVergroessern subtracts exactly these 62 and 26 pixels again, so both pairs of
        ' numbers must be changed together.
        EditorFenster.Top = EditorFenster.Top + 62
        EditorFenster.Left = EditorFenster.Left + 26
        EditorFenster.BGBox.Visible = False
        ' EditModus False marks the reduced layout; EditorVergroessern sets it back to True.
        EditModus = False
    End Sub
    ' Lässt den Editor wieder größer werden
    Public Sub EditorVergroessern()

        ' Size comes from OrigHoch and OrigBreit and positions from the fields EditorVerkleinern
        ' saved; if that routine never ran, the saved positions are still 0.
        EditorFenster.Height = OrigHoch
        EditorFenster.Width = OrigBreit
        EditorFenster.PaddingBox.Top = PosRichEditPadTop
        EditorFenster.RichEditText.Top = PosRichEditTextTop
        EditorFenster.PaddingBox.Left = PosRichEditPadLeft
        EditorFenster.RichEditText.Left = PosRichEditTextLeft

        EditorFenster.btn_Vordergrund.Visible = True
        EditorFenster.btn_Notify.Visible = True
        EditorFenster.btn_min.Visible = True
        EditorFenster.btn_zu.Visible = True
        EditorFenster.btn_help.Visible = True
        EditorFenster.btn_ScreenRes.Visible = True
        EditorFenster.btn_DisplaySwitch.Visible = True


        EditorFenster.des_RahmenLinks.Visible = True
        EditorFenster.des_RahmenRechts.Visible = True
        EditorFenster.des_RahmenOben.Visible = True
        EditorFenster.des_RahmenUnten.Visible = True
        EditorFenster.des_LinieOben.Visible = True
        EditorFenster.des_Titel.Visible = True

        EditorFenster.Top = EditorFenster.Top - 62
        EditorFenster.Left = EditorFenster.Left - 26
        EditorFenster.Titel.Visible = True
        ' The border style is taken from FormBoderStyleTyp; EditorVerkleinern itself does not
        ' change FormBorderStyle.
        EditorFenster.FormBorderStyle = FormBoderStyleTyp
        EditorFenster.BGBox.Visible = True
        EditModus = True
    End Sub
    ''' <summary>
    ''' Finds the first time of the form hh:mm in Text and returns it as "hh:mm", or "0" when none
    ''' is found; e.g. "Beginn 09:45 Uhr" gives "09:45".
    ''' </summary>
    Public Function ZeitangabeSuchen(ByVal Text As String) As String
        On Error Resume Next
        Dim Minute As Integer, Stunde As Integer, MinStr As String, StdStr As String
        Dim Laenge As Integer, Zeichen As String
        Dim ZeichenListe As Integer
        StdStr = "hh"
        MinStr = "mm"
        Laenge = Len(Text)
        ' A colon is only a candidate if at least two characters stand before it and at least two
        ' after it: in "12:30" (length 5) the colon at position 3 passes because 3 is below 5 − 1.
        For ZeichenListe = 1 To Laenge
            Zeichen = Mid(Text, ZeichenListe, 1)
            If Zeichen = ":" Then
                If ZeichenListe >= 3 And Not ZeichenListe >= Laenge - 1 Then
                    StdStr = Mid(Text, ZeichenListe - 2, 2)
                    ' CInt of text that is not a number raises an error that On Error Resume Next
                    ' skips, leaving Stunde or Minute at their earlier value; the comparison below
                    ' then rejects the candidate.
                    Stunde = CInt(StdStr)
                    MinStr = Mid(Text, ZeichenListe + 1, 2)
                    Minute = CInt(MinStr)
                    ' Formatting the numbers back to two digits and comparing with the original
                    ' text accepts exactly two digits on each side: " 9:30" yields 9, which
                    ' formats as "09" and differs from " 9", so it is skipped.
                    StdStr = Format$(Stunde, "00")
                    MinStr = Format$(Minute, "00")
                    If StdStr = Mid(Text, ZeichenListe - 2, 2) And _
                                    MinStr = Mid(Text, ZeichenListe + 1, 2) Then
                        ' Hours up to 24 and minutes up to 60 end the search at this colon;
                        ' otherwise scanning continues with the next character.
                        If Stunde <= 24 And _
                                Minute <= 60 Then
                            Exit For
                        End If
                    End If
                End If
            End If
        Next ZeichenListe
        ' When the loop runs to its end without Exit For the counter stands at Laenge + 1, which
        ' selects "0"; this also covers an empty Text, where Laenge is 0 and the counter stays at
        ' 1. After a rejected candidate StdStr and MinStr may still hold its digits, but they are
        ' not returned.
        If ZeichenListe - 1 = Laenge Then
            ZeitangabeSuchen = "0"
        Else
            ZeitangabeSuchen = StdStr & ":" & MinStr
        End If
    End Function



    ''' <summary>
    ''' Decides which monitor shows the clock and which the countdown and copies each one's bounds
    ''' into the module fields.
    ''' </summary>
    Public Sub SchirmErmitteln()
        Dim IniUhrSchirm As Integer, IniCntDwnSchirm As Integer, SchirmNr As Integer
        On Error GoTo SchirmFehler
        ' Schirm1 falls back to index 0; with more than one screen the loop sets it to the primary
        ' screen and Schirm2 to a non-primary one, the last one found when there are three or
        ' more. With one screen Schirm2 is not assigned here and keeps its earlier value, 0 at
        ' first.
        Schirm1 = 0
        AnzSchirme = Screen.AllScreens.Count
        If AnzSchirme > 1 Then
            For SchirmNr = 0 To AnzSchirme - 1
                If Screen.AllScreens(SchirmNr).Primary = True Then
                    Schirm1 = SchirmNr
                Else
                    Schirm2 = SchirmNr
                End If
            Next SchirmNr
        End If
        ' UhrAufSchirm2 and CntDwnAufSchirm2 choose between the two indices independently, so
        ' clock and countdown may use the same screen.
        If UhrAufSchirm2 = True Then
            IniUhrSchirm = Schirm2
        Else
            IniUhrSchirm = Schirm1
        End If
        If CntDwnAufSchirm2 = True Then
            IniCntDwnSchirm = Schirm2
        Else
            IniCntDwnSchirm = Schirm1
        End If
        ' Bounds is the whole screen area including the taskbar, in virtual-screen coordinates, so
        ' Left and Top are non-zero for a screen placed beside or above the primary one.
        UhrSchirm = Screen.AllScreens(IniUhrSchirm)
        UhrSchirmBreite = UhrSchirm.Bounds.Width
        UhrSchirmHoehe = UhrSchirm.Bounds.Height
        UhrSchirmLinks = UhrSchirm.Bounds.Left
        UhrSchirmOben = UhrSchirm.Bounds.Top
        CntDwnSchirm = Screen.AllScreens(IniCntDwnSchirm)
        CntDwnSchirmBreite = CntDwnSchirm.Bounds.Width
        CntDwnSchirmHoehe = CntDwnSchirm.Bounds.Height
        CntDwnSchirmLinks = CntDwnSchirm.Bounds.Left
        CntDwnSchirmOben = CntDwnSchirm.Bounds.Top

' A run without error also falls through to this label with Err.Number 0, which does nothing; any
' other error is shown through sw_MsgBox and Resume Next continues with the statement after the
' failing one.
SchirmFehler:
        Select Case Err.Number
            Case 0
            Case Else
                sw_MsgBox("Fehler Nummer " & Err.Number & ": " & Err.Description, "Fehler", vbOKOnly, 1)
                Resume Next
        End Select
    End Sub
    Public Sub miraTraBeenden()
        Dim sw_ini As IO.StreamWriter
        ' Opening with append False empties the ini file and leaves one blank line; all sections
        ' are then written afresh in append mode, so keys not written here are gone from the file
        ' afterwards.
        sw_ini = My.Computer.FileSystem.OpenTextFileWriter(loc_miraTra_ini, False)
        sw_ini.WriteLine("")
        ' schreiben allgemeiner Daten
        sw_ini.Close()
        sw_ini = My.Computer.FileSystem.OpenTextFileWriter(loc_miraTra_ini, True)
        sw_ini.WriteLine("[miraTra]")
        ' Values are joined as text: Booleans appear as True or False, colours as signed ARGB
        ' integers from ToArgb, and Doubles such as UhrRadius in the current culture's number
        ' format, e.g. with a decimal comma under German settings, so the file must be read back
        ' with the same culture.
        sw_ini.WriteLine("ErstesMalNachInstallation" & "=" & ErstesMalNachInstallation)
        sw_ini.WriteLine("ToolTipsAn" & "=" & EditorFenster.ToolTips.Active)
        sw_ini.WriteLine("SchrittSchrift" & "=" & ini_SchrittSchrift)
        sw_ini.WriteLine("SchrittEinzug" & "=" & ini_SchrittEinzug)

        sw_ini.WriteLine("Transparenz" & "=" & EditorFenster.gTBar_eZettelTransparenz.Value)
        sw_ini.WriteLine("userBgFarbe" & "=" & EditorFenster.btn_bgcol10.BackColor.ToArgb)
        sw_ini.WriteLine("userTxtFarbe" & "=" & EditorFenster.btn_txtcol10.BackColor.ToArgb)
        sw_ini.WriteLine("iW1Bg" & "=" & EditorFenster.RichEditText.BackColor.ToArgb)
        sw_ini.WriteLine("ZurueckZuPPT" & "=" & ZurueckZuPPT)
        sw_ini.WriteLine("ZurueckZuPPTZeit" & "=" & ZurueckZuPPTZeit)
        sw_ini.WriteLine("iW1AutoAus" & "=" & iW1AutoAus)
        sw_ini.WriteLine("iW1AutoAusZeit" & "=" & iW1AutoAusZeit)
        sw_ini.WriteLine()
        ' schreiben der UhrenEinstellungen
        sw_ini.WriteLine("[Uhr]")
        sw_ini.WriteLine("UhrRadius" & "=" & UhrRadius)
        sw_ini.WriteLine("Farbe_StdZ" & "=" & Farbe_StdZ.ToArgb)
        sw_ini.WriteLine("Farbe_MinZ" & "=" & Farbe_MinZ.ToArgb)
        sw_ini.WriteLine("Farbe_SekZ" & "=" & Farbe_SekZ.ToArgb)
        sw_ini.WriteLine("Farbe_StdStr" & "=" & Farbe_StdStr.ToArgb)
        sw_ini.WriteLine("Farbe_MinStr" & "=" & Farbe_MinStr.ToArgb)
        sw_ini.WriteLine("MinPkteAn" & "=" & MinPkteAn)
        sw_ini.WriteLine("ZBAn" & "=" & ZBAn)
        sw_ini.WriteLine("Farbe_ZB" & "=" & Farbe_ZB.ToArgb)
        sw_ini.WriteLine("ZBRandAn" & "=" & ZBRandAn)
        sw_ini.WriteLine("Farbe_ZBRand" & "=" & Farbe_ZBRand.ToArgb)
        sw_ini.WriteLine("MinPkteAn" & "=" & MinPkteAn)
        sw_ini.WriteLine("StdStricheAn" & "=" & StdStricheAn)
        sw_ini.WriteLine("SekZeigerAn" & "=" & SekZeigerAn)
        sw_ini.WriteLine("UhrPosOben" & "=" & UhrPosOben)
        sw_ini.WriteLine("UhrPosLinks" & "=" & UhrPosLinks)
        sw_ini.WriteLine("LetzterPosBtn" & "=" & LetzterPosBtn)
        sw_ini.WriteLine("UhrAufSchirm2" & "=" & UhrAufSchirm2)
        sw_ini.WriteLine("UhrIstAn" & "=" & UhrIstAn)
        sw_ini.WriteLine()
        sw_ini.WriteLine("[UhrPresets]")
        sw_ini.WriteLine("UhrPresetAnzahl" & "=" & UhrPresetAnzahl)
        sw_ini.WriteLine("UhrPresetAkt" & "=" & UhrPresetAkt)
        sw_ini.WriteLine()
        ' One [UhrPresetN] section per used slot, numbered from 0 to UhrPresetAnzahl − 1; a count
        ' of 0 writes none, and the array has room for 21.
        For intSaveUhrPreset As Integer = 0 To UhrPresetAnzahl - 1

            sw_ini.WriteLine("[UhrPreset" & intSaveUhrPreset & "]")
            sw_ini.WriteLine("Name" & "=" & UhrPreset(intSaveUhrPreset).Name)
            sw_ini.WriteLine("Links" & "=" & UhrPreset(intSaveUhrPreset).Links)
            sw_ini.WriteLine("Oben" & "=" & UhrPreset(intSaveUhrPreset).Oben)
            sw_ini.WriteLine("Groesse" & "=" & UhrPreset(intSaveUhrPreset).Groesse)
            sw_ini.WriteLine("AufSchirm2" & "=" & UhrPreset(intSaveUhrPreset).AufSchirm2)


            sw_ini.WriteLine("Stundenzeiger" & "=" & UhrPreset(intSaveUhrPreset).Stundenzeiger.ToArgb)
            sw_ini.WriteLine("Minutenzeiger" & "=" & UhrPreset(intSaveUhrPreset).Minutenzeiger.ToArgb)
            sw_ini.WriteLine("Sekundenzeiger" & "=" & UhrPreset(intSaveUhrPreset).Sekundenzeiger.ToArgb)
            sw_ini.WriteLine("Stundenstriche" & "=" & UhrPreset(intSaveUhrPreset).Stundenstriche.ToArgb)
            sw_ini.WriteLine("Minutenstriche" & "=" & UhrPreset(intSaveUhrPreset).Minutenstriche.ToArgb)
            sw_ini.WriteLine("Zifferblatt" & "=" & UhrPreset(intSaveUhrPreset).Zifferblatt.ToArgb)
            sw_ini.WriteLine("Rand" & "=" & UhrPreset(intSaveUhrPreset).Rand.ToArgb)
            sw_ini.WriteLine("SekZeigSichtbar" & "=" & UhrPreset(intSaveUhrPreset).SekZeigSichtbar)
            sw_ini.WriteLine("StdStrichSichtbar" & "=" & UhrPreset(intSaveUhrPreset).StdStrichSichtbar)
            sw_ini.WriteLine("MinStrichSichtbar" & "=" & UhrPreset(intSaveUhrPreset).MinStrichSichtbar)
            sw_ini.WriteLine("ZifferblattSichtbar" & "=" & UhrPreset(intSaveUhrPreset).ZifferblattSichtbar)
            sw_ini.WriteLine("RandSichtbar" & "=" & UhrPreset(intSaveUhrPreset).RandSichtbar)
            sw_ini.WriteLine("LastPressedPosBtn" & "=" & UhrPreset(intSaveUhrPreset).LastPressedPosBtn)
            sw_ini.WriteLine()
        Next
        ' Schreiben der Countdownsettings
        sw_ini.WriteLine("[CntDwn]")
        ' Current countdown settings in the same key=value form as the clock section;
        ' CntDwn_RestZeit and CntDwn_AktName are not among them.
        sw_ini.WriteLine("CntDwn_Typ" & "=" & CntDwn_Typ)
        sw_ini.WriteLine("CntDwn_UpDown" & "=" & CntDwn_UpDown)
        sw_ini.WriteLine("CntDwn_PosLinks" & "=" & CntDwn_PosLinks)
        sw_ini.WriteLine("CntDwn_PosOben" & "=" & CntDwn_PosOben)
        sw_ini.WriteLine("CntDwn_Radius" & "=" & CntDwn_Radius)
        sw_ini.WriteLine("CntDwn_Breite" & "=" & CntDwn_Breite)
        sw_ini.WriteLine("CntDwn_Hoehe" & "=" & CntDwn_Hoehe)
        sw_ini.WriteLine("CntDwn_Zeit" & "=" & CntDwn_Zeit)
        sw_ini.WriteLine("CntDwnAufSchirm2" & "=" & CntDwnAufSchirm2)
        sw_ini.WriteLine("CntDwn_Vg" & "=" & CntDwn_Vg.ToArgb)
        sw_ini.WriteLine("CntDwn_Hg" & "=" & CntDwn_Hg.ToArgb)
        sw_ini.WriteLine("CntDwn_Rahmen" & "=" & CntDwn_Rahmen.ToArgb)
        sw_ini.WriteLine("CntDwn_RahmenAn" & "=" & CntDwn_RahmenAn)
        sw_ini.WriteLine("CntDwn_Stark" & "=" & CntDwn_Stark)
        sw_ini.WriteLine("CntDwn_TonAmEnde" & "=" & CntDwn_TonAmEnde)
        sw_ini.WriteLine("CntDwn_ZeitAnzAn" & "=" & CntDwn_ZeitAnzAn)
        sw_ini.WriteLine("CntDwn_SignalDatei" & "=" & CntDwn_SignalDatei)
        sw_ini.WriteLine("CntDwn_SignalDateiPfad" & "=" & CntDwn_SignalDateiPfad)
        sw_ini.WriteLine("CntDwn_FarbeZeit" & "=" & CntDwn_FarbeZeit.ToArgb)
        sw_ini.WriteLine("CntDwn_Opacity" & "=" & CntDwn_Opacity)

        sw_ini.WriteLine("[CntDwnPresets]")
        sw_ini.WriteLine("CntDwnPresetAnzahl" & "=" & CntDwnPresetAnzahl)
        sw_ini.WriteLine("CntDwnPresetAkt" & "=" & CntDwnPresetAkt)

        sw_ini.WriteLine()
        ' Countdown presets are numbered like the clock presets, from 0 to CntDwnPresetAnzahl − 1,
        ' with every field of CntDwnPresetTyp as a key.
        For intSaveCntDwnPreset As Integer = 0 To CntDwnPresetAnzahl - 1

            sw_ini.WriteLine("[CntDwnPreset" & intSaveCntDwnPreset & "]")
            sw_ini.WriteLine("Name" & "=" & CntDwn_Preset(intSaveCntDwnPreset).Name)
            sw_ini.WriteLine("Typ" & "=" & CntDwn_Preset(intSaveCntDwnPreset).Typ)
            sw_ini.WriteLine("TypUpDown" & "=" & CntDwn_Preset(intSaveCntDwnPreset).TypUpDown)
            sw_ini.WriteLine("Links" & "=" & CntDwn_Preset(intSaveCntDwnPreset).Links)
            sw_ini.WriteLine("Oben" & "=" & CntDwn_Preset(intSaveCntDwnPreset).Oben)
            sw_ini.WriteLine("Radius" & "=" & CntDwn_Preset(intSaveCntDwnPreset).Radius)
            sw_ini.WriteLine("Breite" & "=" & CntDwn_Preset(intSaveCntDwnPreset).Breite)
            sw_ini.WriteLine("Hoehe" & "=" & CntDwn_Preset(intSaveCntDwnPreset).Hoehe)
            sw_ini.WriteLine("AufSchirm2" & "=" & CntDwn_Preset(intSaveCntDwnPreset).AufSchirm2)
            sw_ini.WriteLine("VorderGrund" & "=" & CntDwn_Preset(intSaveCntDwnPreset).VorderGrund.ToArgb)
            sw_ini.WriteLine("HinterGrund" & "=" & CntDwn_Preset(intSaveCntDwnPreset).HinterGrund.ToArgb)
            sw_ini.WriteLine("Rahmen" & "=" & CntDwn_Preset(intSaveCntDwnPreset).Rahmen.ToArgb)
            sw_ini.WriteLine("RahmenSichtbar" & "=" & CntDwn_Preset(intSaveCntDwnPreset).RahmenSichtbar)
            sw_ini.WriteLine("RahmenBreite" & "=" & CntDwn_Preset(intSaveCntDwnPreset).RahmenBreite)
            sw_ini.WriteLine("TonAmEnde" & "=" & CntDwn_Preset(intSaveCntDwnPreset).TonAmEnde)
            sw_ini.WriteLine("ZeitAnzeigen" & "=" & CntDwn_Preset(intSaveCntDwnPreset).ZeitAnzeigen)
            sw_ini.WriteLine("LastPressedPosBtn" & "=" & CntDwn_Preset(intSaveCntDwnPreset).LastPressedPosBtn)
            sw_ini.WriteLine("SignalDatei" & "=" & CntDwn_Preset(intSaveCntDwnPreset).SignalDatei)
            sw_ini.WriteLine("SignalDateiPfad" & "=" & CntDwn_Preset(intSaveCntDwnPreset).SignalDateiPfad)
            sw_ini.WriteLine("FarbeZeit" & "=" & CntDwn_Preset(intSaveCntDwnPreset).FarbeZeit.ToArgb)
            sw_ini.WriteLine("Opacity" & "=" & CntDwn_Preset(intSaveCntDwnPreset).Opacity)
            sw_ini.WriteLine()


        Next
        sw_ini.WriteLine("[UpDates]")
        ' UpDateFrisch is written as False on every exit.
        sw_ini.WriteLine("UpDateFrisch" & "=" & False)
        sw_ini.WriteLine("UpDatesPruefen" & "=" & UpDatesPruefen)


        sw_ini.Close()
        Dim PosDatei As String
        ' The editor's formatted text is saved next to the ini file as miraTra.rtf, replacing any
        ' earlier copy.
        PosDatei = loc_miraTra_iniPreSetPath & "\miraTra.rtf"
        EditorFenster.RichEditText.SaveFile(PosDatei, RichTextBoxStreamType.RichText)

        EditorFenster.NotifyIcon1.Visible = False ' Mono beendet sonst den Prozess nicht, solange das Symbol im Infobereich steht
        ' After the editor is closed and Application.Exit is called, End stops the process at
        ' once, so no code after a call to this routine runs.
        EditorFenster.Close()
        Application.Exit()
        End
    End Sub


    Public Function HerunterLaden(ByVal URL As String, ByVal ZielDatei As String) As Boolean
        Dim ok As Boolean
        ok = True
        Try
            ' Arguments are anonymous credentials, no progress dialog, a 5000 ms timeout and
            ' overwriting an existing target file; any exception makes the function return False.
            My.Computer.Network.DownloadFile(URL, ZielDatei, "anonymous", "", False, 5000, True)
        Catch ex As Exception

            ' Inside a Catch, Visual Basic also fills the Err object, so Err.Description holds the
            ' message of the caught exception.
            HerunterLadenFehler = Err.Description
            ok = False
        End Try
        HerunterLaden = ok
    End Function
    Public Sub DateiLeiseLoeschen(ByVal DateiName As String)
        ' The existence check avoids the exception for a missing file; any other failure, such as
        ' a locked file, is swallowed, so the caller cannot tell whether the file is gone.
        If My.Computer.FileSystem.FileExists(DateiName) = True Then
            Try
                My.Computer.FileSystem.DeleteFile(DateiName)

            Catch ex As Exception
                ' Wenn die Datei nicht existiert oder gelöscht werden kann, wird in keinem Fall eine Meldung ausgegeben
            End Try
        End If
    End Sub
    Public Function sw_MsgBox(ByVal sw_Text As String, ByVal sw_Titel As String, ByVal sw_Buttons As Integer, ByVal sw_DefaultButton As Integer) As Integer
        With sw_MsgBoxForm
            Dim TextHoehe As Integer
            ' The label height assumes about 55 characters and 18 pixels per line plus two spare
            ' lines: 120 characters give Int(2.18) + 2 = 4 lines, 72 pixels.
            TextHoehe = ((Int(Len(sw_Text) / 55) + 2) * 18)
            .lbl_InfoText.Height = TextHoehe
            .lbl_InfoText.Text = sw_Text
            .lbl_Titel.Text = sw_Titel
            ' Navigation strip, bottom line, footer and bottom frame are stacked under the text in
            ' this order, each placed from the one above, and the form ends one pixel below the
            ' frame; the side frames are 5 pixels taller than the form.
            .des_Navi.Top = .lbl_InfoText.Top + .lbl_InfoText.Height + 8
            .des_LinieUnten.Top = .des_Navi.Top + .des_Navi.Height
            .des_Fuss.Top = .des_Navi.Top + .des_Navi.Height
            .des_RahmenUnten.Top = .des_Fuss.Top + .des_Fuss.Height
            .Height = .des_RahmenUnten.Top + 1

            .des_RahmenLinks.Height = .Height + 5
            .des_RahmenRechts.Height = .Height + 5
            .btn_1.Top = .des_Fuss.Top + 7
            .btn_2.Top = .des_Fuss.Top + 7
            .btn_3.Top = .des_Fuss.Top + 7

            ' A single OK uses the middle btn_2; two-button sets use btn_1 and btn_3 moved to 116
            ' and 205; three-button sets show all three at their existing positions.
            Select Case sw_Buttons
                Case vbOKOnly
                    .btn_2.Text = "&Ok"
                    .btn_2.Visible = True
                    .btn_2.Focus()
                Case vbOKCancel, vbYesNo, vbRetryCancel
                    If sw_Buttons = vbOKCancel Then
                        .btn_1.Text = "&Ok"
                        .btn_3.Text = "&Abbrechen"
                    End If
                    If sw_Buttons = vbYesNo Then
                        .btn_1.Text = "&Ja"
                        .btn_3.Text = "&Nein"
                    End If
                    If sw_Buttons = vbRetryCancel Then
                        .btn_1.Text = "&Wiederh."
                        .btn_3.Text = "&Abbrechen"
                    End If
                    .btn_1.Left = 116
                    .btn_3.Left = 205
                    .btn_1.Visible = True
                    .btn_3.Visible = True
                Case vbAbortRetryIgnore, vbYesNoCancel
                    If sw_Buttons = vbAbortRetryIgnore Then
                        .btn_1.Text = "&Abbrechen"
                        .btn_2.Text = "&Wiederh."
                        .btn_3.Text = "&Ignorieren"
                    End If

                    If sw_Buttons = vbYesNoCancel Then
                        .btn_1.Text = "&Ja"
                        .btn_2.Text = "&Nein"
                        .btn_3.Text = "&Abbrechen"
                    End If
                    .btn_1.Visible = True
                    .btn_2.Visible = True
                    .btn_3.Visible = True
            End Select
            ' sw_DefaultButton 1 to 3 focuses the matching button; any other value leaves the
            ' focus set in the Select above.
            If sw_DefaultButton = 1 Then
                .btn_1.Focus()
            End If
            If sw_DefaultButton = 2 Then
                .btn_2.Focus()
            End If
            If sw_DefaultButton = 3 Then
                .btn_3.Focus()
            End If
        End With
        sw_MsgBoxForm.TopMost = True
        ' ShowDialog blocks until the form closes, and only then is sw_MsgBox_GeklickterButton
        ' read, so the result depends on the value it holds at that point.
        sw_MsgBoxForm.ShowDialog()
        ' The button number is turned into the constant matching its label in the chosen set, e.g.
        ' button 3 of vbYesNo returns vbNo; any pairing not listed leaves the result at 0.
        Select Case sw_MsgBox_GeklickterButton
            Case 1
                If sw_Buttons = vbOKOnly Then sw_MsgBox = vbOK ' OK-Button angeklickt.
                If sw_Buttons = vbOKCancel Then sw_MsgBox = vbOK ' OK-Button angeklickt.
                If sw_Buttons = vbAbortRetryIgnore Then sw_MsgBox = vbAbort ' Abbrechen-Button angeklickt.
                If sw_Buttons = vbYesNoCancel Then sw_MsgBox = vbYes ' Ja-Button angeklickt.
                If sw_Buttons = vbYesNo Then sw_MsgBox = vbYes ' Ja-Button angeklickt.
                If sw_Buttons = vbRetryCancel Then sw_MsgBox = vbRetry

            Case 2
                If sw_Buttons = vbAbortRetryIgnore Then sw_MsgBox = vbRetry ' Wiederholen-Button angeklickt.
                If sw_Buttons = vbYesNoCancel Then sw_MsgBox = vbNo ' Nein-Button angeklickt.
            Case 3
                If sw_Buttons = vbOKCancel Then sw_MsgBox = vbCancel ' Abbrechen-Button angeklickt.
                If sw_Buttons = vbAbortRetryIgnore Then sw_MsgBox = vbIgnore ' Ignorieren-Button angeklickt.
                If sw_Buttons = vbYesNoCancel Then sw_MsgBox = vbCancel ' Abbrechen-Button angeklickt.
                If sw_Buttons = vbYesNo Then sw_MsgBox = vbNo ' Nein-Button angeklickt.
                If sw_Buttons = vbRetryCancel Then sw_MsgBox = vbCancel

        End Select
    End Function


End Module
