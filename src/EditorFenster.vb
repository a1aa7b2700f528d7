Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditorFenster
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base class release the form's resources even when disposing the
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, and managed components
            ' must not be touched, so only the base class runs. components is Nothing until a
            ' container is assigned, and the check keeps that case from throwing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_DisplaySwitch As System.Windows.Forms.Button
    Friend WithEvents btn_ScreenRes As System.Windows.Forms.Button
    Friend WithEvents il_ZettelPos As System.Windows.Forms.ImageList

    'Deklaration globaler Variablen
    Const CS_DROPSHADOW = &H20000
    Private MXDiff As Integer                           'Differenz zwischen Mausposition beim Mausklick und Pos. der linken o. Formular-Ecke in x-Richtung
    Private MYDiff As Integer                           'Differenz zwischen Mausposition beim Mausklick und Pos. der linken o. Formular-Ecke in y-Richtung
    Private RechtsklickPreSetNr As Integer              'Übergibt die ControlNr für RightClick bei einem PreSet-Button
    ''' <summary>
    ''' Example: a value of 50 stands for five seconds.
    ''' </summary>
    Private EditorZeitgeber As Integer                  'Zeitgeber in Zehntelsekunden vor das der Editor zurückspringt
    Private NurAnzeigeSgAEndern As Boolean             'Wahr, wenn unter dem Sperrsymbol nur noch die Anzeigesperre gelöst und nicht andere Eigenschaften wie Maus- und Zoombefehle gesperrt werden sollen
    Private TransparenzHelpClick As Boolean         'Wahr, wenn Transparenzkontrolle in Handbuch aufgerufen wurde
    Private ModusSchriftGroessenAEnderung As String     'Speichert den Zustand, wenn Schriftgröße für Fließtext bzw. Überschrift geändert werden
    Private AudioDatei As String							'Datei deren Name unter der Schaltfläche "Screen_Play" steht und die abgespielt wird, falls diese angeklickt wird
    Private PadGrAEndPot As Boolean              'true wenn die nächste Zehnerpotenz der aktuellen FontSize kleiner ist als die maximale Padding-Größe.
    Private PadGrAEndAkt As Boolean              'true wenn aktuelle FontSize kleiner ist als maximale Padding-Größe.

    ''' <summary>
    ''' VB.NET gives every name in this list the type Integer, so StLi, StOb and StBr are not
    ''' Object. The same holds for the lists starting with MiX, MinLi and CursorTextPos.
    ''' </summary>
    Private StLi, StOb, StBr, StHo As Integer   'Deklariert was die Programm-Skalierung beeinflusst
    Private MiX, MiY As Integer                'Deklariert Zoom-Mittelpunkt
    Private MaxPaddingBreite As Integer             'Maximale Breite auf die die PaddingBox vergrößert werden kann
    Private MaxPaddingHoehe As Integer              'Maximale Höhe auf die die PaddingBox vergrößert werden kann
    Private MinLi, MinOb As Integer             'Minimale Aufweitung des Spiegelungsrahmens links und oben
    Private CursorTextPos, CursorTextLang As Integer 'Beschreibt die Position und Länge des Cursors
    ''' <summary>
    ''' A new field starts at 0, so the input is hidden until AEMod is set to 42.
    ''' </summary>
    Private AEMod As Short                     'Ist AEMod = 42 ist die Dateneingabe sichtbar, bei AEMod = 0 ausgeblendet.
    Private GAER As System.Drawing.Bitmap, g_GAER As System.Drawing.Graphics

End Class
