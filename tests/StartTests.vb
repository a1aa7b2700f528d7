Imports System.IO

Public Class StartTests

    ''' <summary>
    ''' Picks preset button Nr from the editor's direct child buttons: the one whose context menu is
    ''' ContextMenuPresets and whose caption is the number. First throws if nothing matches, which
    ''' fails the test.
    ''' </summary>
    Private Shared Function PresetKnopf(ByVal Editor As EditorFenster, ByVal Nr As Integer) As Button
        Return Editor.Controls.OfType(Of Button)().First(Function(b) b.ContextMenuStrip Is Editor.ContextMenuPresets And b.Text = CStr(Nr))
    End Function

    <Fact>
    Public Sub Erster_Start_legt_Datenordner_an_und_zeigt_Starttext_und_Presets()
        AufUi(Sub()
                  Dim Ordner As String = NeuerDatenordner()
                  Dim Editor As EditorFenster = EditorStarten()
                  ' Only the first and last preset files are checked, with the start text, sound
                  ' and settings files. Each file name is passed as the assertion message, so a
                  ' failure names the missing file.
                  For Each Datei In {"PreSet1.rtf", "PreSet9.rtf", "miraTra.rtf", "dingdong.mp3", "miraTra.ini"}
                      Assert.True(File.Exists(Path.Combine(Ordner, Datei)), Datei)
                  Next
                  Assert.Contains("Willkommen bei miraTra", Editor.RichEditText.Text)
                  Assert.Equal("Guten Tag und herzlich willkommen!", Editor.PreSetToolTips.GetToolTip(PresetKnopf(Editor, 1)).Trim())
                  Assert.Equal("Vielen Dank!", Editor.PreSetToolTips.GetToolTip(PresetKnopf(Editor, 9)).Trim())
                  ' An alpha of 255 means CntDwn_FarbeZeit came out fully opaque after the first
                  ' start.
                  Assert.Equal(255, CntDwn_FarbeZeit.A)
              End Sub)
    End Sub

    <Fact>
    Public Sub Spaeterer_Start_liest_die_ini()
        AufUi(Sub()
                  Dim Ordner As String = NeuerDatenordner()
                  ' Creating the folder before starting turns this into a later start: the asserts
                  ' below expect the prepared ini to be read and no default preset files to be
                  ' laid out.
                  Directory.CreateDirectory(Ordner)
                  Dim Ini As String = File.ReadAllText(Path.Combine(Application.StartupPath, "miraTra.ini"))
                  ' Begins from the ini shipped next to the executable and changes two exact
                  ' entries, so the read values can be told apart from defaults. Replace does
                  ' nothing if the exact text is absent.
                  Ini = Ini.Replace("SchrittSchrift=2", "SchrittSchrift=5").Replace("iW1Bg=-64", "iW1Bg=" & Color.LightBlue.ToArgb())
                  File.WriteAllText(Path.Combine(Ordner, "miraTra.ini"), Ini)
                  File.WriteAllText(Path.Combine(Ordner, "PreSet2.rtf"), "{\rtf1\ansi }")
                  Dim Editor As EditorFenster = EditorStarten()
                  ' An RTF file without text gets the tooltip "{leer}". The absent PreSet1.rtf is
                  ' expected to stay absent and to give an empty tooltip.
                  Assert.Equal("{leer}", Editor.PreSetToolTips.GetToolTip(PresetKnopf(Editor, 2)))
                  Assert.Equal(5, ini_SchrittSchrift)
                  Assert.Equal(Color.LightBlue.ToArgb(), Editor.RichEditText.BackColor.ToArgb())
                  Assert.False(File.Exists(Path.Combine(Ordner, "PreSet1.rtf")))
                  Assert.Equal("", Editor.PreSetToolTips.GetToolTip(PresetKnopf(Editor, 1)))
              End Sub)
    End Sub

End Class
