#Region "Imports"
#End Region

Public Class config

#Region "Methods"

    ''' <summary>
    ''' This method takes a string value and returns an empty string if the
    ''' string value is Nothing
    ''' </summary>
    ''' <param name="Value">String Value</param>
    ''' <returns>String</returns>
    Public Shared Function NullSafeString(ByVal Value As Object) As String
        ' Nothing and any failed conversion both give an empty string; the failure is logged
        ' rather than raised.
        Dim _Value As String = ""

        Try
            If Not Value Is Nothing Then
                _Value = CType(Value, String).Trim
            End If
        Catch ex As Exception
            clsLogging.Log(ex)
        End Try

        Return _Value

    End Function
#End Region

End Class
