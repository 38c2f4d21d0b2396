' Typed data sets and their adapters for the company pages: each set is a DataSet filled through the
' stored procedures of the companies side on clsDatabaseFunctions.sqlConn.

Public Class xCompaniesDataSet
    Inherits DataSet

    ' ds.xCompanies(i) is row i of the filled company table
    Public ReadOnly Property xCompanies(ByVal intRow As Integer) As xCompaniesRow
        Get
            ' A new wrapper is built on every read, so two reads of the same index give two
            ' objects over the same DataRow. The set must already hold a filled table, since
            ' Tables(0) and Rows(intRow) throw for a missing table or an out-of-range index.
            Return New xCompaniesRow(Tables(0).Rows(intRow))
        End Get
    End Property
End Class

Public Class xCompaniesRow
    ''' <summary>
    ''' The wrapped row itself, not a copy. A value set through the wrapper marks the row Modified
    ''' in its table, which is the state xCompaniesDataAdapter.Update looks for.
    ''' </summary>
    Private m_row As DataRow

    Public Sub New(ByVal row As DataRow)
        m_row = row
    End Sub

    ''' <summary>
    ''' The value only changes the row in memory; it reaches the database when the set is passed to
    ''' xCompaniesDataAdapter.Update.
    ''' </summary>
    Public WriteOnly Property CompanyIsActive() As Boolean
        Set(ByVal value As Boolean)
            m_row("CompanyIsActive") = value
        End Set
    End Property
End Class

Public Class xCompaniesDataAdapter
    Public Sub Fill(ByVal ds As DataSet, ByVal intCompanyID As Integer)
        ' Passes the company ID as a typed Int parameter to the single-company procedure, through
        ' the shared FillCompanies helper.
        FillCompanies(ds, "sprocSELECTCompanyByID", New SqlClient.SqlParameter("@CompanyID", SqlDbType.Int) With {.Value = intCompanyID})
    End Sub

    ' Writes each changed company row back (deactivation sets CompanyIsActive to False)
    Public Sub Update(ByVal ds As DataSet)
        For Each row As DataRow In ds.Tables(0).Rows
            ' Only Modified rows are written. Added and Deleted rows send nothing here, and the
            ' AcceptChanges below then marks added rows Unchanged and drops deleted ones.
            If row.RowState = DataRowState.Modified Then
                ' A null CompanyTypeID goes as 0; every other column is passed as it stands in the
                ' row.
                clsDatabaseFunctions.CompanyUpdate(row("CompanyID"), row("CompanyCode"), row("CompanyName"), row("CompanyABN"), row("CompanyIsActive"), row("CompanyNote"), If(IsDBNull(row("CompanyTypeID")), 0, row("CompanyTypeID")), row("CompanyWebsite"))
            End If
        Next
        ' This runs only after every changed row was written. If CompanyUpdate throws partway, the
        ' rows keep their Modified state, and a later call sends all of them again.
        ds.AcceptChanges()
    End Sub

    ' Fills ds from one stored procedure; errors reach the caller as the forms expect
    Friend Shared Sub FillCompanies(ByVal ds As DataSet, ByVal strProcedure As String, ByVal ParamArray prmList() As SqlClient.SqlParameter)
        ' Opens the shared connection only when it is not already open, so an open connection is
        ' reused and stays open after Fill.
        If Not clsDatabaseFunctions.sqlConn.State = ConnectionState.Open Then
            Call clsDatabaseFunctions.ConnectToDatabase()
        End If

        ' Using disposes the adapter. There is no Catch, so errors from the connection or the
        ' procedure reach the caller.
        Using sda As New SqlClient.SqlDataAdapter(strProcedure, clsDatabaseFunctions.sqlConn)
            sda.SelectCommand.CommandTimeout = clsDatabaseFunctions.giTIMEOUT
            sda.SelectCommand.CommandType = CommandType.StoredProcedure
            ' Adds the caller's ParamArray as given; a call with no parameters adds none.
            sda.SelectCommand.Parameters.AddRange(prmList)
            ' With no table mappings, Fill puts the first result into a table named "Table",
            ' creating it when absent. Tables(0) is that table only when the set started with no
            ' tables.
            sda.Fill(ds)
        End Using
    End Sub
End Class

Public Class vwCompaniesDataSet
    Inherits DataSet
End Class

Public Class vwCompaniesDataAdapter
    Public Sub Fill(ByVal ds As DataSet, ByVal strCode As String, ByVal strCompany As String, ByVal strCompanyTypeName As String, ByVal blnIsActive As Boolean, ByVal blnCompanyTypeShow As Boolean)
        ' Merge copies the returned set's tables into ds, matching tables by name; rows whose
        ' primary key already exists are updated, and the rest are appended.
        ds.Merge(clsDatabaseFunctions.CompanyGetDataset(strCode, strCompany, strCompanyTypeName, blnIsActive, blnCompanyTypeShow))
    End Sub
End Class

Public Class vwAddressDataSet
    Inherits DataSet
End Class

Public Class vwAddressDataAdapter
    Public Sub Fill(ByVal ds As DataSet, ByVal intCompanyID As Integer)
        ds.Merge(clsDatabaseFunctions.AddressGetDataset(intCompanyID))
    End Sub
End Class

Public Class xAddressesDataSet
    Inherits DataSet
End Class

Public Class xAddressesDataAdapter
    Public Sub Fill(ByVal ds As DataSet, ByVal intAddressID As Integer)
        ' Uses the company helper for an address procedure; only the procedure name and the
        ' @AddressID parameter differ.
        xCompaniesDataAdapter.FillCompanies(ds, "sprocSELECTAddressByID", New SqlClient.SqlParameter("@AddressID", SqlDbType.Int) With {.Value = intAddressID})
    End Sub
End Class

Public Class vwCompanyInfoContactsDataSet
    Inherits DataSet
End Class

Public Class vwCompanyInfoContactsDataAdapter
    Public Sub Fill(ByVal ds As DataSet, ByVal intCompanyID As Integer, ByVal blnIsActive As Boolean)
        ' Sends the company ID and the active flag as typed Int and Bit parameters.
        xCompaniesDataAdapter.FillCompanies(ds, "sprocSELECTvwCompanyInfoContacts", New SqlClient.SqlParameter("@CompanyID", SqlDbType.Int) With {.Value = intCompanyID},
                                            New SqlClient.SqlParameter("@IsActive", SqlDbType.Bit) With {.Value = blnIsActive})
    End Sub
End Class
