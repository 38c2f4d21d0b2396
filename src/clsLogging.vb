''' <summary>
''' Writes a caught exception to the program's log file (mdlLogging); logging itself never throws.
''' </summary>
Public Class clsLogging

    Public Shared Sub Log(ByVal ex As Exception)
        Try
            ExceptionHandler(ex.ToString)
        Catch
        End Try
    End Sub

End Class
