Imports System.Data.SqlClient

''' <summary>
''' Typed set of the error log: table xErrorLogging (description, time, user), as LogError fills it.
''' </summary>
Public Class xErrorLoggingDataSet
    Inherits DataSet

    ''' <summary>
    ''' The initializer creates the table while the set is being built, before the constructor body
    ''' runs, so xErrorLogging and the table added to Tables are the same object.
    ''' </summary>
    Public ReadOnly Property xErrorLogging As New xErrorLoggingDataTable

    Public Sub New()
        Tables.Add(xErrorLogging)
    End Sub

    Public Class xErrorLoggingDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("xErrorLogging")
            ' The column order matters: AddxErrorLoggingRow passes its values by position, so
            ' description, time and user must stay in this order.
            Columns.Add("ErrorDescription", GetType(String))
            Columns.Add("ErrorDateTime", GetType(Date))
            Columns.Add("UserID", GetType(Integer))
        End Sub

        Public Function AddxErrorLoggingRow(ByVal strErrorDescription As String, ByVal dtErrorDateTime As Date, ByVal intUserID As Integer) As DataRow
            ' Rows.Add with values builds the row in the Added state, which is the only state
            ' Update sends.
            Return Rows.Add(strErrorDescription, dtErrorDateTime, intUserID)
        End Function
    End Class

End Class

''' <summary>
''' Writes the new rows of an xErrorLoggingDataSet through sprocINSERTErrorLogging, inside the current
''' DeklaritTransaction. Errors go back to the caller (LogError), which must not log them again.
''' </summary>
Public Class xErrorLoggingDataAdapter

    Public Function Update(ByVal dsErrorLogging As xErrorLoggingDataSet) As Integer
        Dim cmdErrorLogging As New SqlClient.SqlCommand
        Dim intCount As Integer = 0

        Try
            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdErrorLogging.Connection = clsDatabaseFunctions.sqlConn
            cmdErrorLogging.CommandTimeout = giTIMEOUT
            cmdErrorLogging.CommandType = Data.CommandType.StoredProcedure
            cmdErrorLogging.CommandText = "sprocINSERTErrorLogging"
            ' The command joins the current DeklaritTransaction, so the inserts commit or roll
            ' back with the rest of that transaction.
            DeklaritTransaction.Enlist(cmdErrorLogging)

            ' Takes only rows added since the last AcceptChanges. For example, with three new rows
            ' the first Update inserts three and returns 3; a second Update then finds none and
            ' returns 0.
            For Each rowError As DataRow In dsErrorLogging.xErrorLogging.Select("", "", DataViewRowState.Added)
                ' The same command is reused for each row, so the previous row's three parameters
                ' are cleared before the next row's are added.
                cmdErrorLogging.Parameters.Clear()
                cmdErrorLogging.Parameters.Add("@ErrorDescription", SqlDbType.VarChar).Value = rowError("ErrorDescription")
                cmdErrorLogging.Parameters.Add("@ErrorDateTime", SqlDbType.DateTime).Value = rowError("ErrorDateTime")
                cmdErrorLogging.Parameters.Add("@UserID", SqlDbType.Int).Value = rowError("UserID")
                cmdErrorLogging.ExecuteNonQuery()
                intCount += 1
            Next
            ' This is reached only when every insert succeeded. If one throws, the Finally still
            ' disposes the command, the rows stay Added, and the exception reaches the caller.
            dsErrorLogging.AcceptChanges()
        Finally
            cmdErrorLogging.Dispose()
        End Try

        ' The number of rows inserted, 0 when none were added.
        Return intCount
    End Function

End Class
