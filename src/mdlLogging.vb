Imports System.Configuration, System.Data.SqlClient
Imports System.IO
Friend Module mdlLogging

    'Connection
    Dim strCnn As Object = ConfigurationManager.AppSettings.Item("DBConnection")

    ''' <summary>
    ''' Adds one xErrorLogging row holding the description, the current time and gUserID, saves it
    ''' through the adapter and commits; a failure inside the Try is swallowed, so the caller is not
    ''' told.
    ''' </summary>
    Public Sub LogError(ByVal strDescription As String)

        'Create a dataset and XErrorLogging Adapter
        Dim objDeklaritTransaction As New DeklaritTransaction
        Dim myDataSet As New xErrorLoggingDataSet
        Dim MyDataAdapter As New xErrorLoggingDataAdapter
        Dim blnResult As Boolean

        Try
            myDataSet.xErrorLogging.AddxErrorLoggingRow(strDescription, Now(), gUserID)
            'Fill the dataset With data from Table xErrorLogging
            MyDataAdapter.Update(myDataSet)
            objDeklaritTransaction.Commit()
            blnResult = True

        Catch ex As Exception
            blnResult = False

        Finally
            myDataSet.Dispose()
            objDeklaritTransaction.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Writes to the local text file, not the database.
    ''' </summary>
    Public Sub ExceptionHandler(ByVal strDescription As String)
        WriteLogFile(strDescription)
    End Sub

    Private Sub WriteLogFile(ByVal strDescription As String)

        Dim ErrorLog As String = Windows.Forms.Application.StartupPath & "\Log.txt"

        ' True opens in append mode, creating Log.txt beside the executable on first use; each
        ' entry is a timestamp, a blank line, the text and a dash rule.
        Using sw As StreamWriter = New StreamWriter(ErrorLog, True)
            sw.WriteLine("Logged - " & Now)
            sw.WriteLine("")
            sw.WriteLine(strDescription)
            sw.WriteLine("--------------------------------------------")
            sw.Close()

        End Using

    End Sub

End Module
