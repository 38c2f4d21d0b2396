Imports ValtatiaQuoteMarketing
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.SqlDbType

Module clsDatabaseAudit

    ''' <summary>
    ''' On any failure the error is logged and the DataSet comes back with no tables, so a caller
    ''' must check Tables.Count before reading Tables(0).
    ''' </summary>
    Public Function AuditGetDataset(ByVal strSortByColumn As String, ByVal strSortOrder As String) As DataSet
        Dim dsAudit As New DataSet
        Dim sdaAudit As SqlClient.SqlDataAdapter

        Try
            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                ' ConnectToDatabase reports failure only by returning False, which is ignored
                ' here; a failed connect then surfaces as the exception from Fill and is logged.
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            sdaAudit = New SqlClient.SqlDataAdapter("sprocSELECTAudit", clsDatabaseFunctions.sqlConn)
            sdaAudit.SelectCommand.CommandTimeout = clsDatabaseFunctions.giTIMEOUT
            sdaAudit.SelectCommand.CommandType = Data.CommandType.StoredProcedure

            ' Fill leaves an already open connection open, so the shared connection stays ready
            ' for the next call.
            sdaAudit.Fill(dsAudit)

        Catch myException As Exception
            LogError("sprocSELECTAudit: " + myException.Message)
        End Try

        AuditGetDataset = dsAudit
    End Function
    ''' <summary>
    ''' The time stamp and the user name are taken here, not from the caller: the local clock at the
    ''' moment of the call and ApplicationVariables.gUserName. Failures are logged here rather than
    ''' raised to the caller.
    ''' </summary>
    Public Sub AuditInsert(ByVal strTableName As String, ByVal strOperation As String, ByVal strFieldNames As String, ByVal strOldValues As String, ByVal strNewValues As String)

        Dim cmdAudit As SqlClient.SqlCommand

        Try

            cmdAudit = New SqlClient.SqlCommand

            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdAudit.Connection = clsDatabaseFunctions.sqlConn
            cmdAudit.CommandTimeout = clsDatabaseFunctions.giTIMEOUT
            cmdAudit.CommandType = Data.CommandType.StoredProcedure

            cmdAudit.CommandText = "sprocINSERTAudit"

            cmdAudit.Parameters.Add("@TableName", SqlDbType.VarChar).Value = strTableName
            cmdAudit.Parameters.Add("@Operation", SqlDbType.VarChar).Value = strOperation
            cmdAudit.Parameters.Add("@FieldNames", SqlDbType.VarChar).Value = strFieldNames
            cmdAudit.Parameters.Add("@OldValues", SqlDbType.VarChar).Value = strOldValues
            cmdAudit.Parameters.Add("@NewValues", SqlDbType.VarChar).Value = strNewValues
            cmdAudit.Parameters.Add("@Timestamp", SqlDbType.DateTime).Value = System.DateTime.Now
            cmdAudit.Parameters.Add("@Username", SqlDbType.VarChar).Value = ApplicationVariables.gUserName

            ' The affected-row count is not read, so a procedure that writes nothing still passes
            ' as done.
            cmdAudit.ExecuteNonQuery()
        Catch myException As Exception
            LogError("sprocINSERTAudit: " + myException.Message)
        Finally
            cmdAudit.Dispose()
        End Try
    End Sub
End Module
