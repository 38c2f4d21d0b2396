Option Explicit On

' Every data function shares clsDatabaseFunctions.sqlConn, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The first commit's data functions through Mono's SqlClient, the SQL Server stand-in and PostgreSQL
''' (stubs/services.sh starts them).
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub ConfigurationInsertIsReadBackByConfigurationGetDataset()
        ' A GUID in each name keeps rows left in the database by earlier runs from matching.
        Dim strName As String = "Test setting " & Guid.NewGuid().ToString("N")
        ValtatiaQuote.clsDatabaseFunctions.ConfigurationInsert(strName, "C:\Quotes")
        Dim ds As DataSet = ValtatiaQuote.clsDatabaseFunctions.ConfigurationGetDataset(strName, "", "")
        Assert.Equal(1, ds.Tables(0).Rows.Count)
        ' The result should have a third column, ConfigurationPC, which ConfigurationInsert takes
        ' no value for.
        Assert.Equal("ConfigurationPC", ds.Tables(0).Columns(2).ColumnName)
        Assert.Equal(strName, ds.Tables(0).Rows(0).Item(0))
        Assert.Equal("C:\Quotes", ds.Tables(0).Rows(0).Item(1))
    End Sub

    <Fact>
    Public Sub CountryInsertIsReadBackByCountryGetDataset()
        Dim strCountry As String = "Country " & Guid.NewGuid().ToString("N")
        ValtatiaQuote.clsDatabaseFunctions.CountryInsert("ZZ", strCountry)
        ' Searched with "zz" though "ZZ" was inserted, so the code lookup is expected to ignore
        ' case and return the stored "ZZ".
        Dim ds As DataSet = ValtatiaQuote.clsDatabaseFunctions.CountryGetDataset("zz", strCountry)
        Assert.Equal(1, ds.Tables(0).Rows.Count)
        ' The ID must come back as an Integer, not another numeric type.
        Assert.IsType(Of Integer)(ds.Tables(0).Rows(0).Item("CountryID"))
        Assert.Equal("ZZ", ds.Tables(0).Rows(0).Item("CountryCode"))
        Assert.Equal(strCountry, ds.Tables(0).Rows(0).Item("CountryName"))
    End Sub

    <Fact>
    Public Sub ACallThatPostgreSQLRefusesIsLoggedByLogError()
        Dim strName As String = "Test setting " & Guid.NewGuid().ToString("N")
        Dim intBefore As Long = CountLoggedDuplicates()
        ValtatiaQuote.clsDatabaseFunctions.ConfigurationInsert(strName, "first")
        ' Inserting the same name again breaks the unique key. The call is expected to log exactly
        ' one error row and leave the first value in place.
        ValtatiaQuote.clsDatabaseFunctions.ConfigurationInsert(strName, "second")
        Assert.Equal(intBefore + 1, CountLoggedDuplicates())
        Assert.Equal("first", ValtatiaQuote.clsDatabaseFunctions.ConfigurationGetDataset(strName, "", "").Tables(0).Rows(0).Item(1))
    End Sub

    ' Read on a connection of its own, so the row counts only once LogError's transaction committed.
    Private Function CountLoggedDuplicates() As Long
        Using conn As New SqlClient.SqlConnection(ValtatiaQuote.ApplicationVariables.gStringConnection)
            conn.Open()
            ' Counts logged errors from ConfigurationInsertUpdateDelete whose text holds the
            ' database's "duplicate key" message.
            Using cmd As New SqlClient.SqlCommand("SELECT count(*) FROM ErrorLogging WHERE ErrorDescription LIKE 'ConfigurationInsertUpdateDelete:%duplicate key%'", conn)
                Return CLng(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    <Fact>
    Public Sub ConnectToDatabaseAnswersWhetherTheServerIsThere()
        ' The configured connection string should reach the running server.
        Assert.True(ValtatiaQuote.mdlConfig.ConnectToDatabase(Configuration.ConfigurationManager.AppSettings("ConnectionString")))
        ' Port 1 with a three-second timeout, so the failed connection is expected to return False
        ' quickly instead of throwing.
        Assert.False(ValtatiaQuote.mdlConfig.ConnectToDatabase("Data Source=127.0.0.1,1;Initial Catalog=CyrofenQuotationSystem;User ID=sa;Password=x;Connect Timeout=3"))
    End Sub

End Class
