''' <summary>
''' Tells the user that the program must restart to apply changed settings, then restarts it or,
''' where the user says so, closes it.
''' </summary>
Public Class frmRestartScreen

    Private Sub btnRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click
        ' Under Mono the program runs as "mono <exe>", so the new copy is started the same way.
        If Type.GetType("Mono.Runtime") Is Nothing Then
            Application.Restart()
        Else
            Process.Start("mono", """" & Application.ExecutablePath & """")
            End
        End If
    End Sub

    ' The program ends with End, not Application.Exit: this screen may run inside the message loop of
    ' the window that opened it (Server Settings), a loop that Application.Exit leaves spinning under Mono.
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        End
    End Sub

End Class
