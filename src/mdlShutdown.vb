Imports System.Diagnostics

Module mdlShutdown

    ''' <summary>
    ''' shutdown -s powers off, -r restarts and -l logs off; -t 00 sets a zero-second delay.
    ''' </summary>
    Public Sub ShutdownPC()

        Process.Start("shutdown", "-s -t 00")

    End Sub

    Public Sub RestartPC()

        Process.Start("shutdown", "-r -t 00")

    End Sub

    Public Sub LogOffPC()

        Process.Start("shutdown", "-l -t 00")

    End Sub

End Module
