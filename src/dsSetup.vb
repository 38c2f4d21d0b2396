Imports System.Data.SqlClient

' Typed data sets of the set-up pages. Each holds one table, filled through sprocSELECT<Table>ByID
' (ID 0 gives every row); Update writes deleted rows through sprocDELETE<Table> and changed rows
' through sprocUPDATE<Table>, each column going as its @-named parameter.

Public Class SetupTable
    Inherits DataTable

    ''' <summary>
    ''' The table name is for the DataSet only; the procedure names come from the adapter's table
    ''' name.
    ''' </summary>
    Public Sub New(ByVal strName As String)
        MyBase.New(strName)
    End Sub

    ''' <summary>
    ''' Gives the untyped row at that index; an index outside Rows throws.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal intIndex As Integer) As DataRow
        Get
            Return Rows(intIndex)
        End Get
    End Property
End Class

Public Class SetupDataAdapter
    ''' <summary>
    ''' Forms each procedure name; for example "Salutation" gives sprocSELECTSalutationByID,
    ''' sprocDELETESalutation and sprocUPDATESalutation.
    ''' </summary>
    Private ReadOnly m_strTable As String
    Private ReadOnly m_strIDColumn As String

    ''' <summary>
    ''' Protected, so only a subclass chooses the table and ID column.
    ''' </summary>
    Protected Sub New(ByVal strTable As String, ByVal strIDColumn As String)
        m_strTable = strTable
        m_strIDColumn = strIDColumn
    End Sub

    ''' <summary>
    ''' Called without an ID, Fill sends 0. Errors are passed to LogError and not rethrown, so a
    ''' failed Fill leaves the table as it was.
    ''' </summary>
    Public Sub Fill(ByVal ds As DataSet, Optional ByVal objID As Object = 0)
        Try
            If Not clsDatabaseFunctions.sqlConn.State = ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            ' For example, table "Default" gives sprocSELECTDefaultByID.
            Dim sda As New SqlDataAdapter("sprocSELECT" + m_strTable + "ByID", clsDatabaseFunctions.sqlConn)
            sda.SelectCommand.CommandTimeout = giTIMEOUT
            sda.SelectCommand.CommandType = CommandType.StoredProcedure
            ' The ID goes as a typed Int parameter whatever object is passed.
            sda.SelectCommand.Parameters.Add("@" + m_strIDColumn, SqlDbType.Int).Value = objID
            ' Fills the set's first table directly, so the set must already contain it; each typed
            ' set here adds its table in New.
            sda.Fill(ds.Tables(0))
        Catch myException As Exception
            LogError(m_strTable + "DataAdapter.Fill:" + myException.Message)
        End Try
    End Sub

    Public Overridable Sub Update(ByVal ds As DataSet)
        Try
            If Not clsDatabaseFunctions.sqlConn.State = ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            ' Deleted rows remain in Rows until AcceptChanges, which is why they can still be
            ' found and sent here.
            For Each dr As DataRow In ds.Tables(0).Rows
                Dim cmd As New SqlCommand With {.Connection = clsDatabaseFunctions.sqlConn, .CommandTimeout = giTIMEOUT,
                                                .CommandType = CommandType.StoredProcedure}
                If dr.RowState = DataRowState.Deleted Then
                    cmd.CommandText = "sprocDELETE" + m_strTable
                    ' A deleted row's current values cannot be read, so column 0's Original value
                    ' is sent as the ID. The ID must therefore be the table's first column.
                    cmd.Parameters.AddWithValue("@" + m_strIDColumn, dr(0, DataRowVersion.Original))
                ElseIf dr.RowState = DataRowState.Modified Then
                    cmd.CommandText = "sprocUPDATE" + m_strTable
                    For Each col As DataColumn In ds.Tables(0).Columns
                        ' Every column goes as @ plus its name with the current value, so the
                        ' procedure's parameter names must match the columns. For example, a table
                        ' with CompanyTypeID, CompanyTypeName and CompanyTypeShow sends three
                        ' parameters.
                        cmd.Parameters.AddWithValue("@" + col.ColumnName, dr(col))
                    Next
                Else
                    ' Added and Unchanged rows send nothing.
                    Continue For
                End If
                cmd.ExecuteNonQuery()
                cmd.Dispose()
            Next
            ' Marks the remaining rows Unchanged and removes deleted ones. This is skipped when
            ' any command throws; the error then goes to LogError.
            ds.AcceptChanges()
        Catch myException As Exception
            LogError(m_strTable + "DataAdapter.Update:" + myException.Message)
        End Try
    End Sub
End Class

#Region "Company types (Delete hides a type through CompanyTypeShow)"
''' <summary>
''' The typed row lets callers read and set CompanyTypeShow without column names.
''' </summary>
Public Class xCompanyTypesRow
    Inherits DataRow

    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
    End Sub

    Public Property CompanyTypeShow As Boolean
        Get
            ' CBool throws on a DBNull value in the column.
            Return CBool(Me("CompanyTypeShow"))
        End Get
        Set(ByVal value As Boolean)
            Me("CompanyTypeShow") = value
        End Set
    End Property
End Class

Public Class xCompanyTypesDataTable
    Inherits SetupTable

    Public Sub New()
        MyBase.New("xCompanyTypes")
    End Sub

    ''' <summary>
    ''' Shadows the untyped indexer. The cast holds because NewRowFromBuilder creates every row of
    ''' this table as an xCompanyTypesRow.
    ''' </summary>
    Default Public Shadows ReadOnly Property Item(ByVal intIndex As Integer) As xCompanyTypesRow
        Get
            Return CType(Rows(intIndex), xCompanyTypesRow)
        End Get
    End Property

    ''' <summary>
    ''' Together with NewRowFromBuilder below, this makes NewRow and Fill produce xCompanyTypesRow
    ''' objects.
    ''' </summary>
    Protected Overrides Function GetRowType() As Type
        Return GetType(xCompanyTypesRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New xCompanyTypesRow(builder)
    End Function
End Class

Public Class xCompanyTypesDataSet
    Inherits DataSet
    ''' <summary>
    ''' The table is created by the initializer before the constructor adds it to Tables.
    ''' </summary>
    Public ReadOnly Property xCompanyTypes As New xCompanyTypesDataTable

    Public Sub New()
        Tables.Add(xCompanyTypes)
    End Sub
End Class

Public Class xCompanyTypesDataAdapter
    Inherits SetupDataAdapter

    Public Sub New()
        ' Gives sprocSELECTCompanyTypeByID, sprocDELETECompanyType and sprocUPDATECompanyType,
        ' with @CompanyTypeID as the ID parameter.
        MyBase.New("CompanyType", "CompanyTypeID")
    End Sub
End Class
#End Region

#Region "Salutations"
Public Class xSalutationDataSet
    Inherits DataSet
    Public ReadOnly Property xSalutation As New SetupTable("xSalutation")

    Public Sub New()
        Tables.Add(xSalutation)
    End Sub
End Class

Public Class xSalutationDataAdapter
    Inherits SetupDataAdapter

    Public Sub New()
        ' Procedures such as sprocUPDATESalutation, with @SalutationID as the ID parameter.
        MyBase.New("Salutation", "SalutationID")
    End Sub
End Class
#End Region

#Region "Departments"
Public Class xDepartmentDataSet
    Inherits DataSet
    Public ReadOnly Property xDepartment As New SetupTable("xDepartment")

    Public Sub New()
        Tables.Add(xDepartment)
    End Sub
End Class

Public Class xDepartmentDataAdapter
    Inherits SetupDataAdapter

    Public Sub New()
        ' Procedures such as sprocDELETEDepartment, with @DepartmentID as the ID parameter.
        MyBase.New("Department", "DepartmentID")
    End Sub
End Class
#End Region

#Region "Privileges"
Public Class xPrivilegesDataSet
    Inherits DataSet
    Public ReadOnly Property xPrivileges As New SetupTable("xPrivileges")

    Public Sub New()
        Tables.Add(xPrivileges)
    End Sub
End Class

Public Class xPrivilegesDataAdapter
    Inherits SetupDataAdapter

    Public Sub New()
        ' The singular "Privilege" forms the procedure names (sprocSELECTPrivilegeByID), while the
        ' table is named xPrivileges.
        MyBase.New("Privilege", "PrivilegeID")
    End Sub
End Class
#End Region

#Region "Users (a deleted user's login goes with it)"
Public Class xUsersDataSet
    Inherits DataSet
    Public ReadOnly Property xUsers As New SetupTable("xUsers")

    Public Sub New()
        Tables.Add(xUsers)
    End Sub
End Class

Public Class xUsersDataAdapter
    Inherits SetupDataAdapter

    Public Sub New()
        ' The plural "Users" gives sprocSELECTUsersByID, sprocDELETEUsers and sprocUPDATEUsers.
        MyBase.New("Users", "UserID")
    End Sub

    ''' <summary>
    ''' Each deleted user's login is removed first, before the base update deletes the user rows.
    ''' </summary>
    Public Overrides Sub Update(ByVal ds As DataSet)
        For Each dr As DataRow In ds.Tables(0).Rows
            If dr.RowState = DataRowState.Deleted Then
                ' The Original version is read because a deleted row's current values cannot be
                ' read.
                clsDatabaseFunctions.LoginDelete(dr("Username", DataRowVersion.Original), dr("UserPassword", DataRowVersion.Original))
            End If
        Next
        ' A LoginDelete error is not caught in this method, so it leaves before this call and no
        ' user rows are written that time.
        MyBase.Update(ds)
    End Sub
End Class
#End Region

#Region "Attachment types"
Public Class xAttachmentTypeDataSet
    Inherits DataSet
    Public ReadOnly Property xAttachmentType As New SetupTable("xAttachmentType")

    Public Sub New()
        Tables.Add(xAttachmentType)
    End Sub
End Class

Public Class xAttachmentTypeDataAdapter
    Inherits SetupDataAdapter

    Public Sub New()
        ' Procedures such as sprocSELECTAttachmentTypeByID, with @AttachmentTypeID as the ID
        ' parameter.
        MyBase.New("AttachmentType", "AttachmentTypeID")
    End Sub
End Class
#End Region

#Region "Defaults"
Public Class xDefaultsDataSet
    Inherits DataSet
    Public ReadOnly Property xDefaults As New SetupTable("xDefaults")

    Public Sub New()
        Tables.Add(xDefaults)
    End Sub
End Class

Public Class xDefaultsDataAdapter
    Inherits SetupDataAdapter

    Public Sub New()
        ' Gives sprocSELECTDefaultByID, sprocDELETEDefault and sprocUPDATEDefault, with @DefaultID
        ' as the ID parameter.
        MyBase.New("Default", "DefaultID")
    End Sub
End Class
#End Region
