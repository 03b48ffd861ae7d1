' Stand-in for the Windows function GetInputState (user32.dll), which cannot be loaded under Mono.
' The callers use it only to decide when to call Application.DoEvents, so that a click on Stop is
' heard during a long loop. Input is reported as waiting at most once every 50 ms, which pumps the
' message queue often enough for Stop without slowing the loop on every file.
Module InputState
    Private ReadOnly Clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
    Private LastWaiting As Long = -50

    Public Function GetInputState() As Long
        If Clock.ElapsedMilliseconds - LastWaiting < 50 Then Return 0
        LastWaiting = Clock.ElapsedMilliseconds
        Return 1
    End Function
End Module
