' Stand-in for FindWindow and SetForegroundWindow of user32.dll, which Mono cannot call on Linux.
' Same names and parameters as the Declares they replace. The window manager is not rebuilt:
' each call is written to standard error, so a run shows which window miraTra asked for.

Module User32

    ' Sucht das Fenster mit dem Titel lpWindowName; Fenster anderer Programme gibt es hier nicht,
    ' daher immer der Null-Handle
    Public Function FindWindow(ByVal zero As IntPtr, ByVal lpWindowName As String) As IntPtr
        Console.Error.WriteLine("FindWindow: " & lpWindowName)
        Return IntPtr.Zero
    End Function

    ' Holt das Fenster hWnd nach vorn; ohne fremde Fenster wird keines nach vorn geholt
    Public Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
        Console.Error.WriteLine("SetForegroundWindow: " & hWnd.ToString())
        Return False
    End Function

End Module
