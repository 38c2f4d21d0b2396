Imports ValtatiaQuoteConfiguration
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.SqlDbType
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Every command and adapter in this module runs on the shared sqlConn, and each method that builds
''' one first reconnects when the connection is not Open. Stored procedure names all take the form
''' sproc + operation + entity, as in sprocSELECTCountry, so a name passed in here must match a
''' procedure in the database.
''' </summary>
Module clsDatabaseFunctions

#Region "Database Connectivity"

    'One shared connection for every data function
    Public sqlConn As New SqlClient.SqlConnection(gStringConnection)
    ''' <summary>
    ''' Seconds a command may run before SqlClient stops it; each method copies it into the command
    ''' it builds, so a change affects only commands created afterwards.
    ''' </summary>
    Public giTIMEOUT As Integer = 30

    ''' <summary>
    ''' The connection is closed first whenever it is not Closed, for example when Broken, because
    ''' SqlConnection refuses a new ConnectionString while open; reloading gStringConnection lets a
    ''' changed setting take effect. Any exception is swallowed and reported only as a False result.
    ''' </summary>
    Public Function ConnectToDatabase() As Boolean
        Try
            If Not sqlConn.State = Data.ConnectionState.Closed Then sqlConn.Close()
            sqlConn.ConnectionString = gStringConnection
            sqlConn.Open()
            Return True
        Catch myException As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns ConnectToDatabase's result unchanged; since that method catches its own errors, a
    ''' failed connect arrives here as False, and the caller has to act on that value.
    ''' </summary>
    Public Function ConnectDB() As Boolean
        Dim bResult As Boolean

        Try
            bResult = clsDatabaseFunctions.ConnectToDatabase()

        Catch myException As Exception
            MsgBox("Database Connection Error! Application will now close!", MsgBoxStyle.OkOnly, "Error")
            bResult = False
        End Try

        ConnectDB = bResult

    End Function

#End Region

#Region "Validations"

#End Region


#Region "Code"
    Public Sub CodeDelete(ByVal strTable As String, ByVal strCode As String)
        Try
            CodeInsertUpdateDelete("DELETE", strTable, strCode, "")
        Catch myException As Exception
            ' CodeInsertUpdateDelete logs its own failures, so this handler only sees an exception
            ' that escapes that method, such as one raised inside its Catch or Finally.
            LogError("CodeDelete :" + myException.Message)
        End Try

    End Sub

    Public Sub CodeUpdate(ByVal strTable As String, ByVal strCode As String, ByVal strDescription As String)
        Try
            CodeInsertUpdateDelete("UPDATE", strTable, strCode, strDescription)
        Catch myException As Exception
            LogError("CodeUpdate :" + myException.Message)
        End Try

    End Sub

    Public Sub CodeInsert(ByVal strTable As String, ByVal strCode As String, ByVal strDescription As String)
        Try
            CodeInsertUpdateDelete("INSERT", strTable, strCode, strDescription)
        Catch myException As Exception
            LogError("CodeInsert :" + myException.Message)
        End Try

    End Sub

    Public Sub CodeInsertUpdateDelete(ByVal strOperation As String, ByVal strTable As String, ByVal strCode As String, ByVal strDescription As String)
        Dim cmdCode As SqlClient.SqlCommand

        Try

            cmdCode = New SqlClient.SqlCommand

            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                ' The Boolean result is ignored; if connecting fails, ExecuteNonQuery below throws
                ' on the closed connection and the error is logged.
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdCode.Connection = sqlConn
            cmdCode.CommandTimeout = giTIMEOUT
            cmdCode.CommandType = Data.CommandType.StoredProcedure

            cmdCode.CommandText = "sproc" + strOperation + strTable

            cmdCode.Parameters.Add("@Code", SqlDbType.VarChar).Value = strCode
            cmdCode.Parameters.Add("@Description", SqlDbType.VarChar).Value = strDescription

            ' The affected-row count is discarded, so a statement that matches no row passes as
            ' success.
            cmdCode.ExecuteNonQuery()

        Catch myException As Exception
            LogError("CodeInsertUpdateDelete :" + myException.Message)
        Finally
            ' Disposing the command leaves the shared connection open for the next call.
            cmdCode.Dispose()
        End Try
    End Sub

    Function CodeGetDataset(ByVal strTable As String, ByVal strFilter As String) As DataSet
        Dim dsCodeList As New DataSet
        Dim sdaCodeList As SqlClient.SqlDataAdapter

        Try
            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call ConnectToDatabase()
            End If

            sdaCodeList = New SqlClient.SqlDataAdapter("sprocSELECT" + strTable, clsDatabaseFunctions.sqlConn)
            sdaCodeList.SelectCommand.CommandTimeout = giTIMEOUT
            sdaCodeList.SelectCommand.CommandType = Data.CommandType.StoredProcedure

            sdaCodeList.SelectCommand.Parameters.Add("@Filter", SqlDbType.VarChar).Value = strFilter

            ' Fill keeps the already opened connection open rather than closing it after the read.
            sdaCodeList.Fill(dsCodeList)

        Catch myException As Exception
            LogError("CodeGetDataset :" + myException.Message)
        End Try

        CodeGetDataset = dsCodeList

    End Function

#End Region

#Region "Configuration"
    Public Sub ConfigurationDelete(ByVal strName As String, ByVal strValue As String)
        Try
            ConfigurationInsertUpdateDelete("UPDATE", strName, strValue)
        Catch myException As Exception
            LogError("ConfigurationDelete:" + myException.Message)
        End Try

    End Sub

    Public Sub ConfigurationUpdate(ByVal strName As String, ByVal strValue As String)
        Try
            ConfigurationInsertUpdateDelete("UPDATE", strName, strValue)
        Catch myException As Exception
            LogError("ConfigurationUpdate:" + myException.Message)
        End Try

    End Sub

    Public Sub ConfigurationInsert(ByVal strName As String, ByVal strValue As String)
        Try
            ConfigurationInsertUpdateDelete("INSERT", strName, strValue)
        Catch myException As Exception
            LogError("ConfigurationInsert:" + myException.Message)
        End Try

    End Sub

    Public Sub ConfigurationInsertUpdateDelete(ByVal strOperation As String, ByVal strName As String, ByVal strValue As String)
        Dim cmdConfiguration As SqlClient.SqlCommand

        Try

            cmdConfiguration = New SqlClient.SqlCommand

            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdConfiguration.Connection = sqlConn
            cmdConfiguration.CommandTimeout = giTIMEOUT
            cmdConfiguration.CommandType = Data.CommandType.StoredProcedure

            cmdConfiguration.CommandText = "sproc" + strOperation + "Configuration"

            cmdConfiguration.Parameters.Add("@Name", SqlDbType.VarChar).Value = strName
            cmdConfiguration.Parameters.Add("@Value", SqlDbType.VarChar).Value = strValue

            cmdConfiguration.ExecuteNonQuery()

        Catch myException As Exception
            LogError("ConfigurationInsertUpdateDelete:" + myException.Message)
        Finally
            cmdConfiguration.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' All three filters go as VarChar, empty strings included; the report viewer passes only a
    ''' name and reads the value from the second column of the first row.
    ''' </summary>
    Function ConfigurationGetDataset(ByVal strName As String, ByVal strValue As String, ByVal strPC As String) As DataSet
        Dim dsConfigurationList As New DataSet
        Dim sdaConfigurationList As SqlClient.SqlDataAdapter

        Try
            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call ConnectToDatabase()
            End If

            sdaConfigurationList = New SqlClient.SqlDataAdapter("sprocSELECTConfiguration", clsDatabaseFunctions.sqlConn)
            sdaConfigurationList.SelectCommand.CommandTimeout = giTIMEOUT
            sdaConfigurationList.SelectCommand.CommandType = Data.CommandType.StoredProcedure

            sdaConfigurationList.SelectCommand.Parameters.Add("@Name", SqlDbType.VarChar).Value = strName
            sdaConfigurationList.SelectCommand.Parameters.Add("@Value", SqlDbType.VarChar).Value = strValue
            sdaConfigurationList.SelectCommand.Parameters.Add("@PC", SqlDbType.VarChar).Value = strPC

            sdaConfigurationList.Fill(dsConfigurationList)

        Catch myException As Exception
            LogError("ConfigurationGetDataset:" + myException.Message)
        End Try

        ConfigurationGetDataset = dsConfigurationList

    End Function

#End Region

#Region "CompanyType"
    Public Sub CompanyTypeUpdate(ByVal intCompanyTypeID As Integer, ByVal strName As String, ByVal blnShow As Boolean)
        ProcedureInsertUpdateDelete("UPDATE", "CompanyType", "@CompanyTypeID", intCompanyTypeID, "@CompanyTypeName", strName, "@CompanyTypeShow", blnShow)
    End Sub

    ' A new row gets its ID from the database.
    Public Sub CompanyTypeInsert(ByVal strName As String, ByVal blnShow As Boolean)
        ProcedureInsertUpdateDelete("INSERT", "CompanyType", "@CompanyTypeName", strName, "@CompanyTypeShow", blnShow)
    End Sub

    ''' <summary>
    ''' The Boolean filter is always sent as a Bit, 0 or 1, so the procedure gets a value for it on
    ''' every call; what each value selects is decided there.
    ''' </summary>
    Function CompanyTypeGetDataset(ByVal strName As String, ByVal blnShow As Boolean) As DataSet
        CompanyTypeGetDataset = ProcedureGetDataset("CompanyType", "@CompanyTypeName", strName, "@CompanyTypeShow", blnShow)
    End Function

#End Region

#Region "Salutation"
    ''' <summary>
    ''' The ID is the first pair only by habit: stored procedure parameters are matched by name, so
    ''' the order of the pairs does not matter.
    ''' </summary>
    Public Sub SalutationUpdate(ByVal intSalutationID As Integer, ByVal strName As String)
        ProcedureInsertUpdateDelete("UPDATE", "Salutation", "@SalutationID", intSalutationID, "@SalutationName", strName)
    End Sub

    ' A new row gets its ID from the database.
    Public Sub SalutationInsert(ByVal strName As String)
        ProcedureInsertUpdateDelete("INSERT", "Salutation", "@SalutationName", strName)
    End Sub

    ''' <summary>
    ''' Runs sprocSELECTSalutation; the name filter arrives as VarChar even when it is empty.
    ''' </summary>
    Function SalutationGetDataset(ByVal strName As String) As DataSet
        SalutationGetDataset = ProcedureGetDataset("Salutation", "@SalutationName", strName)
    End Function

#End Region

#Region "Department"
    ''' <summary>
    ''' The ID goes as Int, while code and name both go as VarChar.
    ''' </summary>
    Public Sub DepartmentUpdate(ByVal intDepartmentID As Integer, ByVal strCode As String, ByVal strName As String)
        ProcedureInsertUpdateDelete("UPDATE", "Department", "@DepartmentID", intDepartmentID, "@DepartmentCode", strCode, "@DepartmentName", strName)
    End Sub

    ' A new row gets its ID from the database.
    Public Sub DepartmentInsert(ByVal strCode As String, ByVal strName As String)
        ProcedureInsertUpdateDelete("INSERT", "Department", "@DepartmentCode", strCode, "@DepartmentName", strName)
    End Sub

    Function DepartmentGetDataset(ByVal strCode As String, ByVal strName As String) As DataSet
        DepartmentGetDataset = ProcedureGetDataset("Department", "@DepartmentCode", strCode, "@DepartmentName", strName)
    End Function

#End Region

#Region "Privilege"
    ''' <summary>
    ''' The level is an Integer, so it goes as Int through the Case Else branch of
    ''' ProcedureAddParameters.
    ''' </summary>
    Public Sub PrivilegeInsert(ByVal intLevel As Integer, ByVal strDescription As String)
        ProcedureInsertUpdateDelete("INSERT", "Privilege", "@PrivilegeLevel", intLevel, "@PrivilegeDescription", strDescription)
    End Sub

    ''' <summary>
    ''' The text after SELECT is the whole procedure suffix, so this runs
    ''' sprocSELECTPrivilegeByLevelByDesc; lookups by other keys use their own procedure names
    ''' rather than a flag.
    ''' </summary>
    Function PrivilegeGetDatasetByLevelByDesc(ByVal intLevel As Integer, ByVal strDescription As String) As DataSet
        PrivilegeGetDatasetByLevelByDesc = ProcedureGetDataset("PrivilegeByLevelByDesc", "@PrivilegeLevel", intLevel, "@PrivilegeDescription", strDescription)
    End Function

#End Region

#Region "Users"
    ''' <summary>
    ''' The password text is sent as VarChar exactly as received; the user and privilege IDs go as
    ''' Int and the active flag as Bit.
    ''' </summary>
    Public Sub UsersUpdate(ByVal intUserID As Integer, ByVal strUsername As String, ByVal strPassword As String, ByVal intPrivilegeID As Integer, ByVal blnIsActive As Boolean)
        ProcedureInsertUpdateDelete("UPDATE", "Users", "@UserID", intUserID, "@Username", strUsername, "@UserPassword", strPassword, "@PrivilegeID", intPrivilegeID, "@UserIsActive", blnIsActive)
    End Sub

    ' A new row gets its ID from the database.
    Public Sub UsersInsert(ByVal strUsername As String, ByVal strPassword As String, ByVal intPrivilegeID As Integer, ByVal blnIsActive As Boolean)
        ProcedureInsertUpdateDelete("INSERT", "Users", "@Username", strUsername, "@UserPassword", strPassword, "@PrivilegeID", intPrivilegeID, "@UserIsActive", blnIsActive)
    End Sub

    ''' <summary>
    ''' Filters by the privilege's description text, while UsersUpdate and UsersInsert take the
    ''' privilege ID.
    ''' </summary>
    Function UsersGetDataset(ByVal strUsername As String, ByVal strPrivilege As String, ByVal blnIsActive As Boolean) As DataSet
        UsersGetDataset = ProcedureGetDataset("Users", "@Username", strUsername, "@PrivilegeDescription", strPrivilege, "@IsActive", blnIsActive)
    End Function

#End Region

#Region "AttachmentType"
    Public Sub AttachmentTypeUpdate(ByVal intAttachmentTypeID As Integer, ByVal strDescription As String)
        ProcedureInsertUpdateDelete("UPDATE", "AttachmentType", "@AttachmentTypeID", intAttachmentTypeID, "@AttachmentTypeDescription", strDescription)
    End Sub

    ' A new row gets its ID from the database.
    Public Sub AttachmentTypeInsert(ByVal strDescription As String)
        ProcedureInsertUpdateDelete("INSERT", "AttachmentType", "@AttachmentTypeDescription", strDescription)
    End Sub

    Function AttachmentTypeGetDataset(ByVal strDescription As String) As DataSet
        AttachmentTypeGetDataset = ProcedureGetDataset("AttachmentType", "@AttachmentTypeDescription", strDescription)
    End Function

#End Region

#Region "Default"
    ''' <summary>
    ''' The entity name here is Default, so the procedures called are sprocUPDATEDefault and
    ''' sprocINSERTDefault.
    ''' </summary>
    Public Sub DefaultUpdate(ByVal intDefaultID As Integer, ByVal strName As String, ByVal strValue As String)
        ProcedureInsertUpdateDelete("UPDATE", "Default", "@DefaultID", intDefaultID, "@DefaultName", strName, "@DefaultValue", strValue)
    End Sub

    ' A new row gets its ID from the database.
    Public Sub DefaultInsert(ByVal strName As String, ByVal strValue As String)
        ProcedureInsertUpdateDelete("INSERT", "Default", "@DefaultName", strName, "@DefaultValue", strValue)
    End Sub

    ''' <summary>
    ''' No pairs are given, so ProcedureAddParameters receives an empty array, its loop runs zero
    ''' times and sprocSELECTDefault is called without parameters.
    ''' </summary>
    Function DefaultGetDataset() As DataSet
        DefaultGetDataset = ProcedureGetDataset("Default")
    End Function

#End Region

#Region "Country"
    Public Sub CountryDelete(ByVal strCode As String, ByVal strCountry As String)
        Try
            CountryInsertUpdateDelete("DELETE", strCode, strCountry)
        Catch myException As Exception
            LogError("CountryDelete:" + myException.Message)
        End Try

    End Sub

    Public Sub CountryUpdate(ByVal strCode As String, ByVal strCountry As String)
        Try
            CountryInsertUpdateDelete("UPDATE", strCode, strCountry)
        Catch myException As Exception
            LogError("CountryUpdate:" + myException.Message)
        End Try

    End Sub

    Public Sub CountryInsert(ByVal strCode As String, ByVal strCountry As String)
        Try
            CountryInsertUpdateDelete("INSERT", strCode, strCountry)
        Catch myException As Exception
            LogError("CountryInsert:" + myException.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The wrapper's operation string picks sprocINSERTCountry, sprocUPDATECountry or
    ''' sprocDELETECountry; failures are logged here rather than raised.
    ''' </summary>
    Public Sub CountryInsertUpdateDelete(ByVal strOperation As String, ByVal strCode As String, ByVal strCountry As String)
        Dim cmdCountry As SqlClient.SqlCommand

        Try

            cmdCountry = New SqlClient.SqlCommand

            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdCountry.Connection = sqlConn
            cmdCountry.CommandTimeout = giTIMEOUT
            cmdCountry.CommandType = Data.CommandType.StoredProcedure

            cmdCountry.CommandText = "sproc" + strOperation + "Country"

            cmdCountry.Parameters.Add("@Code", SqlDbType.VarChar).Value = strCode
            cmdCountry.Parameters.Add("@Country", SqlDbType.VarChar).Value = strCountry

            cmdCountry.ExecuteNonQuery()

        Catch myException As Exception
            LogError("CountryInsertUpdateDelete:" + myException.Message)
        Finally
            cmdCountry.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' frmCountryEdit calls this with an empty code and a country name to look for an existing row;
    ''' how empty filters match is decided by sprocSELECTCountry.
    ''' </summary>
    Function CountryGetDataset(ByVal strCode As String, ByVal strCountry As String) As DataSet
        Dim dsCountryList As New DataSet
        Dim sdaCountryList As SqlClient.SqlDataAdapter

        Try
            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call ConnectToDatabase()
            End If

            sdaCountryList = New SqlClient.SqlDataAdapter("sprocSELECTCountry", clsDatabaseFunctions.sqlConn)
            sdaCountryList.SelectCommand.CommandTimeout = giTIMEOUT
            sdaCountryList.SelectCommand.CommandType = Data.CommandType.StoredProcedure

            sdaCountryList.SelectCommand.Parameters.Add("@Code", SqlDbType.VarChar).Value = strCode
            sdaCountryList.SelectCommand.Parameters.Add("@Country", SqlDbType.VarChar).Value = strCountry

            sdaCountryList.Fill(dsCountryList)

        Catch myException As Exception
            LogError("CountryGetDataset:" + myException.Message)
        End Try

        CountryGetDataset = dsCountryList

    End Function

#End Region

#Region "Countrygroup"
    Public Sub CountrygroupDelete(ByVal strCountrygroup As String, ByVal strDescription As String)
        Try
            CountrygroupInsertUpdateDelete("DELETE", strCountrygroup, strDescription)
        Catch myException As Exception
            LogError("CountrygroupDelete:" + myException.Message)
        End Try

    End Sub

    Public Sub CountrygroupUpdate(ByVal strCountrygroup As String, ByVal strDescription As String)
        Try
            CountrygroupInsertUpdateDelete("UPDATE", strCountrygroup, strDescription)
        Catch myException As Exception
            LogError("CountrygroupUpdate:" + myException.Message)
        End Try

    End Sub

    Public Sub CountrygroupInsert(ByVal strCountrygroup As String, ByVal strDescription As String)
        Try
            CountrygroupInsertUpdateDelete("INSERT", strCountrygroup, strDescription)
        Catch myException As Exception
            LogError("CountrygroupInsert:" + myException.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The entity part of the name is fixed to Countrygroup, and the operation chosen by the
    ''' wrapper completes the procedure name.
    ''' </summary>
    Public Sub CountrygroupInsertUpdateDelete(ByVal strOperation As String, ByVal strCountrygroup As String, ByVal strDescription As String)
        Dim cmdCountrygroup As SqlClient.SqlCommand

        Try

            cmdCountrygroup = New SqlClient.SqlCommand

            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdCountrygroup.Connection = sqlConn
            cmdCountrygroup.CommandTimeout = giTIMEOUT
            cmdCountrygroup.CommandType = Data.CommandType.StoredProcedure

            cmdCountrygroup.CommandText = "sproc" + strOperation + "Countrygroup"

            cmdCountrygroup.Parameters.Add("@Countrygroup", SqlDbType.VarChar).Value = strCountrygroup
            cmdCountrygroup.Parameters.Add("@Description", SqlDbType.VarChar).Value = strDescription

            cmdCountrygroup.ExecuteNonQuery()

        Catch myException As Exception
            LogError("CountrygroupInsertUpdateDelete:" + myException.Message)
        Finally
            cmdCountrygroup.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' After logging a failed query this returns a DataSet with no tables.
    ''' </summary>
    Function CountrygroupGetDataset(ByVal strCountrygroup As String, ByVal strDescription As String) As DataSet
        Dim dsCountrygroupList As New DataSet
        Dim sdaCountrygroupList As SqlClient.SqlDataAdapter

        Try
            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call ConnectToDatabase()
            End If

            sdaCountrygroupList = New SqlClient.SqlDataAdapter("sprocSELECTCountrygroup", clsDatabaseFunctions.sqlConn)
            sdaCountrygroupList.SelectCommand.CommandTimeout = giTIMEOUT
            sdaCountrygroupList.SelectCommand.CommandType = Data.CommandType.StoredProcedure

            sdaCountrygroupList.SelectCommand.Parameters.Add("@Countrygroup", SqlDbType.VarChar).Value = strCountrygroup
            sdaCountrygroupList.SelectCommand.Parameters.Add("@Description", SqlDbType.VarChar).Value = strDescription

            sdaCountrygroupList.Fill(dsCountrygroupList)

        Catch myException As Exception
            LogError("CountrygroupGetDataset:" + myException.Message)
        End Try

        CountrygroupGetDataset = dsCountrygroupList

    End Function

#End Region

#Region "RateType"
    ''' <summary>
    ''' The description travels with the code because RateTypeInsertUpdateDelete always sends both.
    ''' </summary>
    Public Sub RateTypeDelete(ByVal strCode As String, ByVal strDescription As String)
        Try
            RateTypeInsertUpdateDelete("DELETE", strCode, strDescription)
        Catch myException As Exception
            LogError("RateTypeDelete:" + myException.Message)
        End Try

    End Sub

    Public Sub RateTypeUpdate(ByVal strCode As String, ByVal strDescription As String)
        Try
            RateTypeInsertUpdateDelete("UPDATE", strCode, strDescription)
        Catch myException As Exception
            LogError("RateTypeUpdate:" + myException.Message)
        End Try

    End Sub

    Public Sub RateTypeInsert(ByVal strCode As String, ByVal strDescription As String)
        Try
            RateTypeInsertUpdateDelete("INSERT", strCode, strDescription)
        Catch myException As Exception
            LogError("RateTypeInsert:" + myException.Message)
        End Try

    End Sub

    Public Sub RateTypeInsertUpdateDelete(ByVal strOperation As String, ByVal strCode As String, ByVal strDescription As String)
        Dim cmdRateType As SqlClient.SqlCommand

        Try

            cmdRateType = New SqlClient.SqlCommand

            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdRateType.Connection = sqlConn
            cmdRateType.CommandTimeout = giTIMEOUT
            cmdRateType.CommandType = Data.CommandType.StoredProcedure

            cmdRateType.CommandText = "sproc" + strOperation + "RateType"

            cmdRateType.Parameters.Add("@Code", SqlDbType.VarChar).Value = strCode
            cmdRateType.Parameters.Add("@Description", SqlDbType.VarChar).Value = strDescription

            cmdRateType.ExecuteNonQuery()

        Catch myException As Exception
            LogError("RateTypeInsertUpdateDelete:" + myException.Message)
        Finally
            cmdRateType.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Filters by code and description through sprocSELECTRateType; a failure leaves the DataSet
    ''' without tables.
    ''' </summary>
    Function RateTypeGetDataset(ByVal strCode As String, ByVal strDescription As String) As DataSet
        Dim dsRateTypeList As New DataSet
        Dim sdaRateTypeList As SqlClient.SqlDataAdapter

        Try
            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call ConnectToDatabase()
            End If

            sdaRateTypeList = New SqlClient.SqlDataAdapter("sprocSELECTRateType", clsDatabaseFunctions.sqlConn)
            sdaRateTypeList.SelectCommand.CommandTimeout = giTIMEOUT
            sdaRateTypeList.SelectCommand.CommandType = Data.CommandType.StoredProcedure

            sdaRateTypeList.SelectCommand.Parameters.Add("@Code", SqlDbType.VarChar).Value = strCode
            sdaRateTypeList.SelectCommand.Parameters.Add("@Description", SqlDbType.VarChar).Value = strDescription

            sdaRateTypeList.Fill(dsRateTypeList)

        Catch myException As Exception
            LogError("RateTypeGetDataset:" + myException.Message)
        End Try

        RateTypeGetDataset = dsRateTypeList

    End Function

#End Region


#Region "Company"
    Public Sub CompanyDelete(ByVal strCode As String, ByVal strCompany As String)
        Try
            CompanyInsertUpdateDelete("DELETE", strCode, strCompany)
        Catch myException As Exception
            LogError("CompanyDelete:" + myException.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The nine-argument overload logs its own failures, so this handler only sees an exception
    ''' that escapes it.
    ''' </summary>
    Public Sub CompanyUpdate(ByVal intCompanyID As Integer, ByVal strCode As String, ByVal strCompany As String, ByVal strABN As String, ByVal blnIsActive As Boolean, ByVal strNote As String, ByVal intCompanyTypeID As Integer, ByVal strWebsite As String)
        Try
            CompanyInsertUpdateDelete("UPDATE", intCompanyID, strCode, strCompany, strABN, blnIsActive, strNote, intCompanyTypeID, strWebsite)
        Catch myException As Exception
            LogError("CompanyUpdate:" + myException.Message)
        End Try

    End Sub

    Public Sub CompanyInsert(ByVal strCode As String, ByVal strCompany As String, ByVal strABN As String, ByVal blnIsActive As Boolean, ByVal strNote As String, ByVal intCompanyTypeID As Integer, ByVal strWebsite As String)
        Try
            CompanyInsertUpdateDelete("INSERT", 0, strCode, strCompany, strABN, blnIsActive, strNote, intCompanyTypeID, strWebsite)
        Catch myException As Exception
            LogError("CompanyInsert:" + myException.Message)
        End Try

    End Sub

    Public Sub CompanyInsertUpdateDelete(ByVal strOperation As String, ByVal strCode As String, ByVal strCompany As String)
        Dim cmdCompany As SqlClient.SqlCommand

        Try

            cmdCompany = New SqlClient.SqlCommand

            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdCompany.Connection = sqlConn
            cmdCompany.CommandTimeout = giTIMEOUT
            cmdCompany.CommandType = Data.CommandType.StoredProcedure

            cmdCompany.CommandText = "sproc" + strOperation + "Company"

            cmdCompany.Parameters.Add("@Code", SqlDbType.VarChar).Value = strCode
            cmdCompany.Parameters.Add("@Company", SqlDbType.VarChar).Value = strCompany

            cmdCompany.ExecuteNonQuery()

        Catch myException As Exception
            LogError("RateTypeInsertUpdateDelete:" + myException.Message)
        Finally
            cmdCompany.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the full company parameter set for INSERT and UPDATE; the IDs go as Int, the active
    ''' flag as Bit and the text fields as VarChar, with the SQL types fixed here rather than chosen
    ''' from the values.
    ''' </summary>
    Public Sub CompanyInsertUpdateDelete(ByVal strOperation As String, ByVal intCompanyID As Integer, ByVal strCode As String, ByVal strCompany As String, ByVal strABN As String, ByVal blnIsActive As Boolean, ByVal strNote As String, ByVal intCompanyTypeID As Integer, ByVal strWebsite As String)
        Dim cmdCompany As SqlClient.SqlCommand

        Try

            cmdCompany = New SqlClient.SqlCommand

            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdCompany.Connection = sqlConn
            cmdCompany.CommandTimeout = giTIMEOUT
            cmdCompany.CommandType = Data.CommandType.StoredProcedure

            cmdCompany.CommandText = "sproc" + strOperation + "Company"

            'A company being inserted has no ID yet
            If strOperation = "UPDATE" Then cmdCompany.Parameters.Add("@CompanyID", SqlDbType.Int).Value = intCompanyID
            cmdCompany.Parameters.Add("@Code", SqlDbType.VarChar).Value = strCode
            cmdCompany.Parameters.Add("@Company", SqlDbType.VarChar).Value = strCompany
            cmdCompany.Parameters.Add("@ABN", SqlDbType.VarChar).Value = strABN
            cmdCompany.Parameters.Add("@IsActive", SqlDbType.Bit).Value = blnIsActive
            cmdCompany.Parameters.Add("@Note", SqlDbType.VarChar).Value = strNote
            cmdCompany.Parameters.Add("@CompanyTypeID", SqlDbType.Int).Value = intCompanyTypeID
            cmdCompany.Parameters.Add("@Website", SqlDbType.VarChar).Value = strWebsite

            ' Because parameters are matched by name, leaving out @CompanyID on INSERT does not
            ' shift the others; the INSERT procedure must then not require it.
            cmdCompany.ExecuteNonQuery()

        Catch myException As Exception
            LogError("CompanyInsertUpdateDelete:" + myException.Message)
        Finally
            cmdCompany.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Both Boolean filters go as Bit and are sent on every call; what each value selects is
    ''' decided by sprocSELECTCompany.
    ''' </summary>
    Function CompanyGetDataset(ByVal strCode As String, ByVal strCompany As String, ByVal strCompanyTypeName As String, ByVal blnIsActive As Boolean, ByVal blnCompanyTypeShow As Boolean) As DataSet
        Dim dsCompanyList As New DataSet
        Dim sdaCompanyList As SqlClient.SqlDataAdapter

        Try
            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call ConnectToDatabase()
            End If

            sdaCompanyList = New SqlClient.SqlDataAdapter("sprocSELECTCompany", clsDatabaseFunctions.sqlConn)
            sdaCompanyList.SelectCommand.CommandTimeout = giTIMEOUT
            sdaCompanyList.SelectCommand.CommandType = Data.CommandType.StoredProcedure

            sdaCompanyList.SelectCommand.Parameters.Add("@Code", SqlDbType.VarChar).Value = strCode
            sdaCompanyList.SelectCommand.Parameters.Add("@Company", SqlDbType.VarChar).Value = strCompany
            sdaCompanyList.SelectCommand.Parameters.Add("@CompanyTypeName", SqlDbType.VarChar).Value = strCompanyTypeName
            sdaCompanyList.SelectCommand.Parameters.Add("@IsActive", SqlDbType.Bit).Value = blnIsActive
            sdaCompanyList.SelectCommand.Parameters.Add("@CompanyTypeShow", SqlDbType.Bit).Value = blnCompanyTypeShow

            sdaCompanyList.Fill(dsCompanyList)

        Catch myException As Exception
            LogError("CompanyGetDataset:" + myException.Message)
        End Try

        CompanyGetDataset = dsCompanyList

    End Function

#End Region

#Region "Contact"
    ''' <summary>
    ''' 14 name-value pairs make 28 entries, so the ProcedureAddParameters loop runs for i = 0, 2,
    ''' ..., 26 and adds 14 parameters to sprocUPDATEContact; the IDs go as Int and the rest as
    ''' VarChar.
    ''' </summary>
    Public Sub ContactUpdate(ByVal intContactID As Integer, ByVal intCompanyID As Integer, ByVal intSalutationID As Integer, ByVal strFirstName As String, ByVal strLastName As String, ByVal strCode As String, ByVal strPosition As String, ByVal strPhone1 As String, ByVal strPhone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, ByVal intDepartmentID As Integer)
        ProcedureInsertUpdateDelete("UPDATE", "Contact", "@ContactID", intContactID, "@CompanyID", intCompanyID, "@SalutationID", intSalutationID, "@ContactFirstName", strFirstName, "@ContactLastName", strLastName, "@ContactCode", strCode, "@ContactPosition", strPosition, "@ContactPhone1", strPhone1, "@ContactPhone2", strPhone2, "@ContactMobile", strMobile, "@ContactFax", strFax, "@ContactEmail", strEmail, "@ContactNote", strNote, "@DepartmentID", intDepartmentID)
    End Sub

    'A contact being inserted has no ID yet
    Public Sub ContactInsert(ByVal intCompanyID As Integer, ByVal intSalutationID As Integer, ByVal strFirstName As String, ByVal strLastName As String, ByVal strCode As String, ByVal strPosition As String, ByVal strPhone1 As String, ByVal strPhone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, ByVal intDepartmentID As Integer)
        ' The same pairs as ContactUpdate without @ContactID give 26 entries and 13 parameters.
        ProcedureInsertUpdateDelete("INSERT", "Contact", "@CompanyID", intCompanyID, "@SalutationID", intSalutationID, "@ContactFirstName", strFirstName, "@ContactLastName", strLastName, "@ContactCode", strCode, "@ContactPosition", strPosition, "@ContactPhone1", strPhone1, "@ContactPhone2", strPhone2, "@ContactMobile", strMobile, "@ContactFax", strFax, "@ContactEmail", strEmail, "@ContactNote", strNote, "@DepartmentID", intDepartmentID)
    End Sub

    ''' <summary>
    ''' Runs sprocSELECTContactByCompanyID; the suffix after SELECT carries the key, so each lookup
    ''' key needs its own procedure.
    ''' </summary>
    Function ContactGetDatasetByCompanyID(ByVal intCompanyID As Integer) As DataSet
        ContactGetDatasetByCompanyID = ProcedureGetDataset("ContactByCompanyID", "@CompanyID", intCompanyID)
    End Function

    ''' <summary>
    ''' An empty result and a failed query both give no rows to read; only the failed one also has
    ''' no tables.
    ''' </summary>
    Function ContactGetDatasetByContactID(ByVal intContactID As Integer) As DataSet
        ContactGetDatasetByContactID = ProcedureGetDataset("ContactByContactID", "@ContactID", intContactID)
    End Function
#End Region

#Region "Address"
    Public Sub AddressDelete(ByVal intAddressID As Integer)
        ProcedureInsertUpdateDelete("DELETE", "Address", "@AddressID", intAddressID)
    End Sub

    ''' <summary>
    ''' Suburb, state, postcode and country are sent as Int IDs, not as text, alongside the two
    ''' address lines as VarChar.
    ''' </summary>
    Public Sub AddressUpdate(ByVal intAddressID As Integer, ByVal strLine1 As String, ByVal strLine2 As String, ByVal intAddressTypeID As Integer, ByVal intSuburbID As Integer, ByVal intStateID As Integer, ByVal intPostcodeID As Integer, ByVal intCountryID As Integer, ByVal intCompanyID As Integer)
        ProcedureInsertUpdateDelete("UPDATE", "Address", "@AddressID", intAddressID, "@AddressLine1", strLine1, "@AddressLine2", strLine2, "@AddressTypeID", intAddressTypeID, "@SuburbID", intSuburbID, "@StateID", intStateID, "@PostcodeID", intPostcodeID, "@CountryID", intCountryID, "@CompanyID", intCompanyID)
    End Sub

    'An address being inserted has no ID yet
    Public Sub AddressInsert(ByVal strLine1 As String, ByVal strLine2 As String, ByVal intAddressTypeID As Integer, ByVal intSuburbID As Integer, ByVal intStateID As Integer, ByVal intPostcodeID As Integer, ByVal intCountryID As Integer, ByVal intCompanyID As Integer)
        ProcedureInsertUpdateDelete("INSERT", "Address", "@AddressLine1", strLine1, "@AddressLine2", strLine2, "@AddressTypeID", intAddressTypeID, "@SuburbID", intSuburbID, "@StateID", intStateID, "@PostcodeID", intPostcodeID, "@CountryID", intCountryID, "@CompanyID", intCompanyID)
    End Sub

    Function AddressGetDataset(ByVal intCompanyID As Integer) As DataSet
        AddressGetDataset = ProcedureGetDataset("Address", "@CompanyID", intCompanyID)
    End Function
#End Region

#Region "AddressType"
    Function AddressTypeGetDataset(ByVal strAddressTypeName As String) As DataSet
        AddressTypeGetDataset = ProcedureGetDataset("AddressType", "@AddressTypeName", strAddressTypeName)
    End Function

    ''' <summary>
    ''' The active flag goes as Bit and the name as VarChar.
    ''' </summary>
    Public Sub AddressTypeInsert(ByVal strAddressTypeName As String, ByVal blnIsActive As Boolean)
        ProcedureInsertUpdateDelete("INSERT", "AddressType", "@AddressTypeName", strAddressTypeName, "@AddressTypeIsActive", blnIsActive)
    End Sub
#End Region

#Region "Suburb"
    ''' <summary>
    ''' The suburb lookup filters by name text only.
    ''' </summary>
    Function SuburbGetDataset(ByVal strSuburbName As String) As DataSet
        SuburbGetDataset = ProcedureGetDataset("Suburb", "@SuburbName", strSuburbName)
    End Function

    Public Sub SuburbInsert(ByVal strSuburbName As String)
        ProcedureInsertUpdateDelete("INSERT", "Suburb", "@SuburbName", strSuburbName)
    End Sub
#End Region

#Region "Postcode"
    ''' <summary>
    ''' The postcode number is a String, so it goes as VarChar and keeps any leading zeros.
    ''' </summary>
    Function PostcodeGetDataset(ByVal strPostcodeNumber As String) As DataSet
        PostcodeGetDataset = ProcedureGetDataset("Postcode", "@PostcodeNumber", strPostcodeNumber)
    End Function

    ''' <summary>
    ''' Runs sprocSELECTPostcodeByPostCodeID with the ID as Int.
    ''' </summary>
    Function PostcodeGetDatasetByPostCodeID(ByVal intPostcodeID As Integer) As DataSet
        PostcodeGetDatasetByPostCodeID = ProcedureGetDataset("PostcodeByPostCodeID", "@PostcodeID", intPostcodeID)
    End Function

    Public Sub PostcodeInsert(ByVal strPostcodeNumber As String)
        ProcedureInsertUpdateDelete("INSERT", "Postcode", "@PostcodeNumber", strPostcodeNumber)
    End Sub

    Public Sub PostcodeUpdate(ByVal intPostcodeID As Integer, ByVal strPostcodeNumber As String)
        ProcedureInsertUpdateDelete("UPDATE", "Postcode", "@PostcodeID", intPostcodeID, "@PostcodeNumber", strPostcodeNumber)
    End Sub
#End Region

#Region "State"
    Function StateGetDataset(ByVal strStateName As String) As DataSet
        StateGetDataset = ProcedureGetDataset("State", "@StateName", strStateName)
    End Function

    Public Sub StateInsert(ByVal strStateName As String)
        ProcedureInsertUpdateDelete("INSERT", "State", "@StateName", strStateName)
    End Sub
#End Region

#Region "TradingNames"
    ''' <summary>
    ''' Lists trading names by company; TradingNamesGetDatasetByTradingNameID reads a single one by
    ''' its own ID.
    ''' </summary>
    Function TradingNamesGetDataset(ByVal intCompanyID As Integer) As DataSet
        TradingNamesGetDataset = ProcedureGetDataset("TradingNames", "@CompanyID", intCompanyID)
    End Function

    Function TradingNamesGetDatasetByTradingNameID(ByVal intTradingNameID As Integer) As DataSet
        TradingNamesGetDatasetByTradingNameID = ProcedureGetDataset("TradingNamesByTradingNameID", "@TradingNameID", intTradingNameID)
    End Function

    ''' <summary>
    ''' Sends description, code and company ID; the update below sends code before description,
    ''' which is harmless because parameters match by name.
    ''' </summary>
    Public Sub TradingNamesInsert(ByVal strDescription As String, ByVal strCode As String, ByVal intCompanyID As Integer)
        ProcedureInsertUpdateDelete("INSERT", "TradingNames", "@TradingNameDescription", strDescription, "@TradingNameCode", strCode, "@CompanyID", intCompanyID)
    End Sub

    Public Sub TradingNamesUpdate(ByVal intTradingNameID As Integer, ByVal strCode As String, ByVal strDescription As String)
        ProcedureInsertUpdateDelete("UPDATE", "TradingNames", "@TradingNameID", intTradingNameID, "@TradingNameCode", strCode, "@TradingNameDescription", strDescription)
    End Sub

    Public Sub TradingNamesDelete(ByVal intTradingNameID As Integer)
        ProcedureInsertUpdateDelete("DELETE", "TradingNames", "@TradingNameID", intTradingNameID)
    End Sub
#End Region

#Region "Attachment"
    Function AttachmentGetDataset(ByVal intAttachmentID As Integer) As DataSet
        AttachmentGetDataset = ProcedureGetDataset("Attachment", "@AttachmentID", intAttachmentID)
    End Function

    Public Sub AttachmentInsert(ByVal strFileName As String, ByVal intAttachmentTypeID As Integer, ByVal intForeignID As Integer)
        ProcedureInsertUpdateDelete("INSERT", "Attachment", "@AttachmentFileName", strFileName, "@AttachmentTypeID", intAttachmentTypeID, "@AttachmentForeignID", intForeignID)
    End Sub

    Public Sub AttachmentUpdate(ByVal intAttachmentID As Integer, ByVal strFileName As String, ByVal intAttachmentTypeID As Integer, ByVal intForeignID As Integer)
        ProcedureInsertUpdateDelete("UPDATE", "Attachment", "@AttachmentID", intAttachmentID, "@AttachmentFileName", strFileName, "@AttachmentTypeID", intAttachmentTypeID, "@AttachmentForeignID", intForeignID)
    End Sub
#End Region

#Region "License"
    ''' <summary>
    ''' Field name and field value both filter as VarChar.
    ''' </summary>
    Function LicenseGetDataset(ByVal strFieldName As String, ByVal strFieldValue As String) As DataSet
        LicenseGetDataset = ProcedureGetDataset("License", "@LicenseFieldName", strFieldName, "@LicenseFieldValue", strFieldValue)
    End Function

    ''' <summary>
    ''' Stores a name-value pair through sprocINSERTLicense.
    ''' </summary>
    Public Sub LicenseInsert(ByVal strFieldName As String, ByVal strFieldValue As String)
        ProcedureInsertUpdateDelete("INSERT", "License", "@LicenseFieldName", strFieldName, "@LicenseFieldValue", strFieldValue)
    End Sub
#End Region


#Region "Security"


    ''' <summary>
    ''' LoginInsertUpdateDelete logs its own failures; this handler adds the procedure name to
    ''' anything that escapes it.
    ''' </summary>
    Public Sub LoginInsert(ByVal strUsername As String, ByVal strPassword As String)
        Try
            LoginInsertUpdateDelete("INSERT", strUsername, strPassword)
        Catch myException As Exception
            LogError("sprocINSERTLogin" + myException.Message)
        End Try

    End Sub

    Public Sub LoginDelete(ByVal strUsername As String, ByVal strPassword As String)
        Try
            LoginInsertUpdateDelete("DELETE", strUsername, strPassword)
        Catch myException As Exception
            LogError("sprocDELETELogin" + myException.Message)
        End Try
    End Sub

    Public Sub LoginUpdate(ByVal strUsername As String, ByVal strPassword As String)
        Try
            LoginInsertUpdateDelete("UPDATE", strUsername, strPassword)
        Catch myException As Exception
            LogError("sprocUPDATELogin" + myException.Message)
        End Try

    End Sub

    Public Sub LoginInsertUpdateDelete(ByVal strOperation As String, ByVal strUsername As String, ByVal strPassword As String)
        Dim cmdLogin As SqlClient.SqlCommand

        Try

            cmdLogin = New SqlClient.SqlCommand

            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdLogin.Connection = clsDatabaseFunctions.sqlConn
            cmdLogin.CommandTimeout = giTIMEOUT
            cmdLogin.CommandType = Data.CommandType.StoredProcedure

            cmdLogin.CommandText = "sproc" + strOperation + "Login"
            cmdLogin.Parameters.Add("@Username", SqlDbType.VarChar).Value = strUsername
            cmdLogin.Parameters.Add("@Password", SqlDbType.VarChar).Value = strPassword

            cmdLogin.ExecuteNonQuery()
        Catch myException As Exception
            LogError("LoginInsertUpdateDelete:" + myException.Message)
        Finally
            cmdLogin.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' A failed query is logged and leaves a DataSet with no tables, so a caller must check
    ''' Tables.Count before reading rows.
    ''' </summary>
    Public Function LoginGetDataset(ByVal strUsername As String, ByVal strPassword As String) As DataSet
        Dim dsLoginList As New DataSet
        Dim sdaLoginList As SqlClient.SqlDataAdapter

        Try
            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            sdaLoginList = New SqlClient.SqlDataAdapter("sprocSELECTLogin", clsDatabaseFunctions.sqlConn)
            sdaLoginList.SelectCommand.CommandTimeout = giTIMEOUT
            sdaLoginList.SelectCommand.CommandType = Data.CommandType.StoredProcedure

            sdaLoginList.SelectCommand.Parameters.Add("@Username", SqlDbType.VarChar).Value = strUsername
            sdaLoginList.SelectCommand.Parameters.Add("@Password", SqlDbType.VarChar).Value = strPassword

            sdaLoginList.Fill(dsLoginList)

        Catch myException As Exception
            LogError("sprocSELECTLogin" + myException.Message)
        End Try

        LoginGetDataset = dsLoginList

    End Function


#End Region

#Region "Stored procedures"

    'Fills ds from "sprocSELECT" + strTable; objParameters holds @-name and value pairs
    Public Sub ProcedureFill(ByVal ds As DataSet, ByVal strTable As String, ByVal ParamArray objParameters() As Object)
        Dim sdaProcedure As SqlClient.SqlDataAdapter

        Try
            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call ConnectToDatabase()
            End If

            ' strTable is appended after SELECT, so "Stage" runs sprocSELECTStage and
            ' "StageByStageID" runs sprocSELECTStageByStageID.
            sdaProcedure = New SqlClient.SqlDataAdapter("sprocSELECT" + strTable, clsDatabaseFunctions.sqlConn)
            sdaProcedure.SelectCommand.CommandTimeout = giTIMEOUT
            sdaProcedure.SelectCommand.CommandType = Data.CommandType.StoredProcedure

            ProcedureAddParameters(sdaProcedure.SelectCommand, objParameters)

            ' Fill adds its table to the DataSet passed in; a table of the same name already there
            ' receives the new rows instead of being replaced.
            sdaProcedure.Fill(ds)

        Catch myException As Exception
            ' The log line names the procedure, e.g. "sprocSELECTStage:" followed by the message;
            ' the caller gets no exception.
            LogError("sprocSELECT" + strTable + ":" + myException.Message)
        End Try

    End Sub

    ''' <summary>
    ''' objParameters is already an Object array, so passing it to ProcedureFill's ParamArray hands
    ''' over the same array instead of wrapping it as one element, and the pairs arrive unchanged. A
    ''' DataSet is always returned, with no tables after a failure.
    ''' </summary>
    Function ProcedureGetDataset(ByVal strTable As String, ByVal ParamArray objParameters() As Object) As DataSet
        Dim dsProcedureList As New DataSet

        ProcedureFill(dsProcedureList, strTable, objParameters)

        ProcedureGetDataset = dsProcedureList

    End Function

    'Runs "sproc" + strOperation + strTable; True when it ran without error
    Public Function ProcedureInsertUpdateDelete(ByVal strOperation As String, ByVal strTable As String, ByVal ParamArray objParameters() As Object) As Boolean
        ' Created at the declaration, outside the Try, so the Finally always has a command to
        ' dispose.
        Dim cmdProcedure As New SqlClient.SqlCommand

        Try

            'OPen Connection
            If Not clsDatabaseFunctions.sqlConn.State = Data.ConnectionState.Open Then
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdProcedure.Connection = sqlConn
            cmdProcedure.CommandTimeout = giTIMEOUT
            cmdProcedure.CommandType = Data.CommandType.StoredProcedure

            ' With "UPDATE" and "QuoteItemLeadTimeID" the command is
            ' sprocUPDATEQuoteItemLeadTimeID; the table argument is any procedure suffix, not only
            ' a table name.
            cmdProcedure.CommandText = "sproc" + strOperation + strTable

            ProcedureAddParameters(cmdProcedure, objParameters)

            cmdProcedure.ExecuteNonQuery()
            ' True means only that ExecuteNonQuery did not throw; the row count is not checked, so
            ' an update that matched no row still returns True.
            ProcedureInsertUpdateDelete = True

        Catch myException As Exception
            LogError("sproc" + strOperation + strTable + ":" + myException.Message)
            ' Most callers are Subs that drop this result; QuoteUpdate, QuoteSectionUpdate and
            ' QuoteSectionDelete pass it on.
            ProcedureInsertUpdateDelete = False
        Finally
            cmdProcedure.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Even entries are parameter names and odd entries their values; the SQL type comes from the
    ''' value's runtime .NET type, not from the procedure, so a caller controls it by the type it
    ''' passes.
    ''' </summary>
    Private Sub ProcedureAddParameters(ByVal cmdProcedure As SqlClient.SqlCommand, ByVal objParameters() As Object)
        ' Step 2 up to Length - 2 pairs the entries: with 5 entries the loop runs for i = 0 and 2
        ' and the unpaired fifth name is ignored; an empty array runs no iteration.
        For i As Integer = 0 To objParameters.Length - 2 Step 2
            Dim objValue As Object = objParameters(i + 1)
            ' Select Case True takes the first Case whose test is True. A value of Nothing matches
            ' no TypeOf test and falls to Case Else, where CInt(Nothing) gives 0, so a Nothing
            ' string is sent as Int 0 rather than as NULL.
            Select Case True
                Case TypeOf objValue Is String
                    cmdProcedure.Parameters.Add(objParameters(i), SqlDbType.VarChar).Value = objValue
                Case TypeOf objValue Is Boolean
                    cmdProcedure.Parameters.Add(objParameters(i), SqlDbType.Bit).Value = objValue
                Case TypeOf objValue Is Date
                    cmdProcedure.Parameters.Add(objParameters(i), SqlDbType.DateTime).Value = objValue
                Case TypeOf objValue Is Decimal, TypeOf objValue Is Double
                    ' A Double is converted with CDec, e.g. 12.5 becomes the Decimal 12.5; Single
                    ' is not listed here and so ends in Case Else.
                    cmdProcedure.Parameters.Add(objParameters(i), SqlDbType.Decimal).Value = CDec(objValue)
                Case Else
                    ' Integer, Long, Short and every other unlisted type land here and go through
                    ' CInt: a Long above 2147483647 throws OverflowException, a Single is rounded
                    ' to even (2.5 to 2, 3.5 to 4), and a type CInt cannot convert throws. The
                    ' caller's Catch logs any such exception.
                    cmdProcedure.Parameters.Add(objParameters(i), SqlDbType.Int).Value = CInt(objValue)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Reads the first cell of the first row of the first table; with no table or no row the Long
    ''' keeps its default 0, so a failed query and an empty result both give 0. A DBNull in that
    ''' cell makes CLng throw, and nothing here catches it.
    ''' </summary>
    Private Function ProcedureGetID(ByVal strTable As String, ByVal ParamArray objParameters() As Object) As Long
        Dim dsProcedureID As DataSet = ProcedureGetDataset(strTable, objParameters)

        If dsProcedureID.Tables.Count > 0 AndAlso dsProcedureID.Tables(0).Rows.Count > 0 Then
            ProcedureGetID = CLng(dsProcedureID.Tables(0).Rows(0).Item(0))
        End If

    End Function

#End Region

#Region "Stage"
    Function StageGetDataset(ByVal strStageDescription As String) As DataSet
        StageGetDataset = ProcedureGetDataset("Stage", "@StageDescription", strStageDescription)
    End Function

    ''' <summary>
    ''' The Long ID goes through Case Else and CInt, so an ID above 2147483647 makes the read fail,
    ''' be logged and return a DataSet with no tables.
    ''' </summary>
    Function StageGetDatasetByStageID(ByVal lngStageID As Long) As DataSet
        StageGetDatasetByStageID = ProcedureGetDataset("StageByStageID", "@StageID", lngStageID)
    End Function

    ''' <summary>
    ''' The active flag goes as Bit and the description as VarChar.
    ''' </summary>
    Public Sub StageInsert(ByVal strStageDescription As String, ByVal blnStageIsActive As Boolean)
        ProcedureInsertUpdateDelete("INSERT", "Stage", "@StageDescription", strStageDescription, "@StageIsActive", blnStageIsActive)
    End Sub

    Public Sub StageUpdate(ByVal lngStageID As Long, ByVal strStageDescription As String, ByVal blnStageIsActive As Boolean)
        ProcedureInsertUpdateDelete("UPDATE", "Stage", "@StageID", lngStageID, "@StageDescription", strStageDescription, "@StageIsActive", blnStageIsActive)
    End Sub
#End Region

#Region "Payment"
    Function PaymentGetDataset(ByVal strPaymentDescription As String) As DataSet
        PaymentGetDataset = ProcedureGetDataset("Payment", "@PaymentDescription", strPaymentDescription)
    End Function

    ''' <summary>
    ''' Runs sprocSELECTPaymentByPaymentID with the Long ID sent as Int.
    ''' </summary>
    Function PaymentGetDatasetByPaymentID(ByVal lngPaymentID As Long) As DataSet
        PaymentGetDatasetByPaymentID = ProcedureGetDataset("PaymentByPaymentID", "@PaymentID", lngPaymentID)
    End Function

    Public Sub PaymentInsert(ByVal strPaymentDescription As String, ByVal blnPaymentIsActive As Boolean)
        ProcedureInsertUpdateDelete("INSERT", "Payment", "@PaymentDescription", strPaymentDescription, "@PaymentIsActive", blnPaymentIsActive)
    End Sub

    Public Sub PaymentUpdate(ByVal lngPaymentID As Long, ByVal strPaymentDescription As String, ByVal blnPaymentIsActive As Boolean)
        ProcedureInsertUpdateDelete("UPDATE", "Payment", "@PaymentID", lngPaymentID, "@PaymentDescription", strPaymentDescription, "@PaymentIsActive", blnPaymentIsActive)
    End Sub
#End Region

#Region "Referral"
    Function ReferralGetDataset(ByVal strReferralDescription As String) As DataSet
        ReferralGetDataset = ProcedureGetDataset("Referral", "@ReferralDescription", strReferralDescription)
    End Function

    Function ReferralGetDatasetByReferralID(ByVal lngReferralID As Long) As DataSet
        ReferralGetDatasetByReferralID = ProcedureGetDataset("ReferralByReferralID", "@ReferralID", lngReferralID)
    End Function

    ''' <summary>
    ''' Insert and update both send the active flag as Bit and the description as VarChar.
    ''' </summary>
    Public Sub ReferralInsert(ByVal strReferralDescription As String, ByVal blnReferralIsActive As Boolean)
        ProcedureInsertUpdateDelete("INSERT", "Referral", "@ReferralDescription", strReferralDescription, "@ReferralIsActive", blnReferralIsActive)
    End Sub

    Public Sub ReferralUpdate(ByVal lngReferralID As Long, ByVal strReferralDescription As String, ByVal blnReferralIsActive As Boolean)
        ProcedureInsertUpdateDelete("UPDATE", "Referral", "@ReferralID", lngReferralID, "@ReferralDescription", strReferralDescription, "@ReferralIsActive", blnReferralIsActive)
    End Sub
#End Region

#Region "LeadTime"
    ''' <summary>
    ''' No pairs are given, so sprocSELECTLeadTime receives no parameters.
    ''' </summary>
    Function LeadTimeGetDataset() As DataSet
        LeadTimeGetDataset = ProcedureGetDataset("LeadTime")
    End Function

    Function LeadTimeGetDatasetByLeadTimeID(ByVal lngLeadTimeID As Long) As DataSet
        LeadTimeGetDatasetByLeadTimeID = ProcedureGetDataset("LeadTimeByLeadTimeID", "@LeadTimeID", lngLeadTimeID)
    End Function

    Public Sub LeadTimeInsert(ByVal strLeadTimeDescription As String, ByVal blnLeadTimeIsActive As Boolean)
        ProcedureInsertUpdateDelete("INSERT", "LeadTime", "@LeadTimeDescription", strLeadTimeDescription, "@LeadTimeIsActive", blnLeadTimeIsActive)
    End Sub

    Public Sub LeadTimeUpdate(ByVal lngLeadTimeID As Long, ByVal strLeadTimeDescription As String, ByVal blnLeadTimeIsActive As Boolean)
        ProcedureInsertUpdateDelete("UPDATE", "LeadTime", "@LeadTimeID", lngLeadTimeID, "@LeadTimeDescription", strLeadTimeDescription, "@LeadTimeIsActive", blnLeadTimeIsActive)
    End Sub

    'The item's lead time, 0 when it has none
    Function GetLeadTimeValue(ByVal lngItemID As Long) As Long
        ' Runs sprocSELECTLeadTimeValue with @ItemID and takes the first cell of its first row
        ' through ProcedureGetID.
        GetLeadTimeValue = ProcedureGetID("LeadTimeValue", "@ItemID", lngItemID)
    End Function

    ''' <summary>
    ''' The same lookup keyed by the quote item; a missing row and a failed query both yield 0.
    ''' </summary>
    Function GetLeadTimeValueByQuoteItemID(ByVal lngQuoteItemID As Long) As Long
        GetLeadTimeValueByQuoteItemID = ProcedureGetID("LeadTimeValueByQuoteItemID", "@QuoteItemID", lngQuoteItemID)
    End Function
#End Region

#Region "Warranty"
    Function WarrantyGetDataset(ByVal strWarrantyDescription As String) As DataSet
        WarrantyGetDataset = ProcedureGetDataset("Warranty", "@WarrantyDescription", strWarrantyDescription)
    End Function

    Public Sub WarrantyInsert(ByVal strWarrantyDescription As String, ByVal blnWarrantyIsActive As Boolean)
        ProcedureInsertUpdateDelete("INSERT", "Warranty", "@WarrantyDescription", strWarrantyDescription, "@WarrantyIsActive", blnWarrantyIsActive)
    End Sub
#End Region

#Region "Status"
    Public Sub StatusInsert(ByVal strStatusName As String)
        ProcedureInsertUpdateDelete("INSERT", "Status", "@StatusName", strStatusName)
    End Sub
#End Region

#Region "UserContact"
    ''' <summary>
    ''' The Long user ID is sent as Int through CInt.
    ''' </summary>
    Function QuoteUserContactGetDatasetByUserID(ByVal lngUserID As Long) As DataSet
        QuoteUserContactGetDatasetByUserID = ProcedureGetDataset("QuoteUserContactByUserID", "@UserID", lngUserID)
    End Function

    ''' <summary>
    ''' Runs sprocSELECTEmployeeContact with no parameters.
    ''' </summary>
    Function GetEmployeeContact() As DataSet
        GetEmployeeContact = ProcedureGetDataset("EmployeeContact")
    End Function

    'Sets the user's employee contact, linking a user that has none yet
    Public Sub UserContactUpdate(ByVal lngUserID As Long, ByVal lngContactID As Long)
        ' Both Long IDs go as Int; the choice between linking and changing is made inside
        ' sprocUPDATEUserContact.
        ProcedureInsertUpdateDelete("UPDATE", "UserContact", "@UserID", lngUserID, "@ContactID", lngContactID)
    End Sub
#End Region

#Region "Item"
    ''' <summary>
    ''' Filters by item code, description and the company's name text, all as VarChar.
    ''' </summary>
    Function ItemGetDataset(ByVal strItemCode As String, ByVal strItemDescription As String, ByVal strCompanyName As String) As DataSet
        ItemGetDataset = ProcedureGetDataset("Item", "@ItemCode", strItemCode, "@ItemDescription", strItemDescription, "@CompanyName", strCompanyName)
    End Function

    Function ItemGetDatasetByItemID(ByVal lngItemID As Long) As DataSet
        ItemGetDatasetByItemID = ProcedureGetDataset("ItemByItemID", "@ItemID", lngItemID)
    End Function

    ''' <summary>
    ''' The code lookup uses its own procedure, sprocSELECTItemByItemCode, with the code as VarChar.
    ''' </summary>
    Function ItemGetDatasetByItemCode(ByVal strItemCode As String) As DataSet
        ItemGetDatasetByItemCode = ProcedureGetDataset("ItemByItemCode", "@ItemCode", strItemCode)
    End Function

    ''' <summary>
    ''' The price is a Decimal and goes as SqlDbType.Decimal; lead time, warranty and company go as
    ''' Int, and the two flags as Bit.
    ''' </summary>
    Public Sub ItemInsert(ByVal strItemCode As String, ByVal decItemPrice As Decimal, ByVal strItemDescription As String, ByVal intLeadTimeID As Integer, ByVal strItemNote As String,
                          ByVal intWarrantyID As Integer, ByVal intCompanyID As Integer, ByVal blnItemIsTaxable As Boolean, ByVal blnItemIsActive As Boolean)
        ProcedureInsertUpdateDelete("INSERT", "Item", "@ItemCode", strItemCode, "@ItemPrice", decItemPrice, "@ItemDescription", strItemDescription, "@LeadTimeID", intLeadTimeID,
                                 "@ItemNote", strItemNote, "@WarrantyID", intWarrantyID, "@CompanyID", intCompanyID, "@ItemIsTaxable", blnItemIsTaxable, "@ItemIsActive", blnItemIsActive)
    End Sub

    Public Sub ItemUpdate(ByVal lngItemID As Long, ByVal strItemCode As String, ByVal decItemPrice As Decimal, ByVal strItemDescription As String, ByVal intLeadTimeID As Integer, ByVal strItemNote As String,
                          ByVal intWarrantyID As Integer, ByVal intCompanyID As Integer, ByVal blnItemIsTaxable As Boolean, ByVal blnItemIsActive As Boolean)
        ProcedureInsertUpdateDelete("UPDATE", "Item", "@ItemID", lngItemID, "@ItemCode", strItemCode, "@ItemPrice", decItemPrice, "@ItemDescription", strItemDescription, "@LeadTimeID", intLeadTimeID,
                                 "@ItemNote", strItemNote, "@WarrantyID", intWarrantyID, "@CompanyID", intCompanyID, "@ItemIsTaxable", blnItemIsTaxable, "@ItemIsActive", blnItemIsActive)
    End Sub
#End Region

#Region "Quote"
    'GST and freight come as the text boxes' values; empty text is 0
    Public Sub QuoteInsert(ByVal strQuoteNo As String, ByVal strQuoteDescription As String, ByVal dtQuoteDateTime As Date, ByVal strQuoteMessage As String,
                           ByVal blnQuoteColourLetterHead As Boolean, ByVal blnQuotePrintTermsConditions As Boolean, ByVal blnQuoteIsVerbal As Boolean,
                           ByVal objQuoteGST As Object, ByVal objQuoteFreight As Object, ByVal intStageID As Integer, ByVal strQuoteProfIndemnity As String,
                           ByVal strQuoteCurrencyVariation As String, ByVal intTradingNameID As Integer, ByVal intPaymentID As Integer, ByVal intReferralID As Integer,
                           ByVal strQuoteLostTo As String, ByVal intCustomerCompanyID As Integer, ByVal intCustomerContactID As Integer,
                           ByVal intEmployeeContactID As Integer, ByVal blnQuoteIsActive As Boolean)
        ' Val reads the leading number of the text and returns a Double, which
        ' ProcedureAddParameters converts with CDec: "10.5" gives 10.5, "12abc" gives 12 and
        ' "1,000" gives 1, since Val stops at the first character that cannot be part of a number.
        ' The quote date goes as DateTime.
        ProcedureInsertUpdateDelete("INSERT", "Quote", "@QuoteNo", strQuoteNo, "@QuoteDescription", strQuoteDescription, "@QuoteDateTime", dtQuoteDateTime,
                                 "@QuoteMessage", strQuoteMessage, "@QuoteColourLetterHead", blnQuoteColourLetterHead, "@QuotePrintTermsConditions", blnQuotePrintTermsConditions,
                                 "@QuoteIsVerbal", blnQuoteIsVerbal, "@QuoteGST", Val(objQuoteGST), "@QuoteFreight", Val(objQuoteFreight), "@StageID", intStageID,
                                 "@QuoteProfIndemnity", strQuoteProfIndemnity, "@QuoteCurrencyVariation", strQuoteCurrencyVariation, "@TradingNameID", intTradingNameID,
                                 "@PaymentID", intPaymentID, "@ReferralID", intReferralID, "@QuoteLostTo", strQuoteLostTo, "@CustomerCompanyID", intCustomerCompanyID,
                                 "@CustomerContactID", intCustomerContactID, "@EmployeeContactID", intEmployeeContactID, "@QuoteIsActive", blnQuoteIsActive)
    End Sub

    ''' <summary>
    ''' GST and freight arrive here already as Decimal, so no Val step is applied; the pair order
    ''' differs from QuoteInsert, which is harmless as parameters match by name. The Boolean result
    ''' is the one from ProcedureInsertUpdateDelete.
    ''' </summary>
    Public Function QuoteUpdate(ByVal lngQuoteID As Long, ByVal strQuoteNo As String, ByVal dtQuoteDateTime As Date, ByVal intCustomerCompanyID As Integer,
                                ByVal intCustomerContactID As Integer, ByVal intTradingNameID As Integer, ByVal intEmployeeContactID As Integer, ByVal strQuoteMessage As String,
                                ByVal decQuoteFreight As Decimal, ByVal strQuoteProfIndemnity As String, ByVal strQuoteDescription As String,
                                ByVal strQuoteCurrencyVariation As String, ByVal intPaymentID As Integer, ByVal intStageID As Integer, ByVal decQuoteGST As Decimal,
                                ByVal intReferralID As Integer, ByVal strQuoteLostTo As String, ByVal blnQuoteIsVerbal As Boolean) As Boolean
        QuoteUpdate = ProcedureInsertUpdateDelete("UPDATE", "Quote", "@QuoteID", lngQuoteID, "@QuoteNo", strQuoteNo, "@QuoteDateTime", dtQuoteDateTime,
                                               "@CustomerCompanyID", intCustomerCompanyID, "@CustomerContactID", intCustomerContactID, "@TradingNameID", intTradingNameID,
                                               "@EmployeeContactID", intEmployeeContactID, "@QuoteMessage", strQuoteMessage, "@QuoteFreight", decQuoteFreight,
                                               "@QuoteProfIndemnity", strQuoteProfIndemnity, "@QuoteDescription", strQuoteDescription,
                                               "@QuoteCurrencyVariation", strQuoteCurrencyVariation, "@PaymentID", intPaymentID, "@StageID", intStageID,
                                               "@QuoteGST", decQuoteGST, "@ReferralID", intReferralID, "@QuoteLostTo", strQuoteLostTo, "@QuoteIsVerbal", blnQuoteIsVerbal)
    End Function

    'A quote is kept and marked inactive
    Public Sub QuoteDelete(ByVal lngQuoteID As Long, ByVal blnQuoteIsActive As Boolean)
        ' Runs sprocDELETEQuote with @QuoteID and the flag as Bit; the outcome is not returned to
        ' the caller.
        ProcedureInsertUpdateDelete("DELETE", "Quote", "@QuoteID", lngQuoteID, "@QuoteIsActive", blnQuoteIsActive)
    End Sub

    Function QuoteGetDatasetByQuoteID(ByVal lngQuoteID As Long) As DataSet
        QuoteGetDatasetByQuoteID = ProcedureGetDataset("QuoteByQuoteID", "@QuoteID", lngQuoteID)
    End Function

    ''' <summary>
    ''' The date range goes as two DateTime parameters and the text filters as VarChar, empty
    ''' strings included.
    ''' </summary>
    Function QuoteActiveGetDataset(ByVal strQuoteNo As String, ByVal strCompanyName As String, ByVal strContactFirstName As String, ByVal strContactLastName As String,
                                   ByVal strStageDescription As String, ByVal dtDateFrom As Date, ByVal dtDateTo As Date) As DataSet
        QuoteActiveGetDataset = ProcedureGetDataset("QuoteActive", "@QuoteNo", strQuoteNo, "@CompanyName", strCompanyName, "@ContactFirstName", strContactFirstName,
                                                 "@ContactLastName", strContactLastName, "@StageDescription", strStageDescription, "@DateFrom", dtDateFrom, "@DateTo", dtDateTo)
    End Function

    ''' <summary>
    ''' The same filters as QuoteActiveGetDataset plus item code and description, through
    ''' sprocSELECTQuote.
    ''' </summary>
    Function QuoteGetDataset(ByVal strQuoteNo As String, ByVal strCompanyName As String, ByVal strContactFirstName As String, ByVal strContactLastName As String,
                             ByVal strStageDescription As String, ByVal dtDateFrom As Date, ByVal dtDateTo As Date, ByVal strItemCode As String, ByVal strItemDescription As String) As DataSet
        QuoteGetDataset = ProcedureGetDataset("Quote", "@QuoteNo", strQuoteNo, "@CompanyName", strCompanyName, "@ContactFirstName", strContactFirstName,
                                           "@ContactLastName", strContactLastName, "@StageDescription", strStageDescription, "@DateFrom", dtDateFrom, "@DateTo", dtDateTo,
                                           "@ItemCode", strItemCode, "@ItemDescription", strItemDescription)
    End Function

    ''' <summary>
    ''' Only a date range is sent, to sprocSELECTQuoteAllQuoteID.
    ''' </summary>
    Function QuoteGetAllQuoteID(ByVal dtDateFrom As Date, ByVal dtDateTo As Date) As DataSet
        QuoteGetAllQuoteID = ProcedureGetDataset("QuoteAllQuoteID", "@DateFrom", dtDateFrom, "@DateTo", dtDateTo)
    End Function

    'Quotes whose items have no section yet, with their SubTotal
    Function QuoteGetDatasetFromQuoteItem() As DataSet
        ' Runs sprocSELECTQuoteFromQuoteItem with no parameters.
        QuoteGetDatasetFromQuoteItem = ProcedureGetDataset("QuoteFromQuoteItem")
    End Function
#End Region

#Region "QuoteSection"
    ''' <summary>
    ''' The subtotal arrives as a Double and is converted with CDec before being sent as Decimal,
    ''' while QuoteSectionUpdate takes a Decimal directly.
    ''' </summary>
    Public Sub QuoteSectionInsert(ByVal strQuoteSectionCode As String, ByVal strQuoteSectionDesc As String, ByVal dblQuoteSectionSubTotal As Double)
        ProcedureInsertUpdateDelete("INSERT", "QuoteSection", "@QuoteSectionCode", strQuoteSectionCode, "@QuoteSectionDesc", strQuoteSectionDesc, "@QuoteSectionSubTotal", dblQuoteSectionSubTotal)
    End Sub

    ''' <summary>
    ''' Returns True when sprocUPDATEQuoteSection ran without an exception, even if no section had
    ''' that ID.
    ''' </summary>
    Public Function QuoteSectionUpdate(ByVal lngQuoteSectionID As Long, ByVal strQuoteSectionDesc As String, ByVal decQuoteSectionSubTotal As Decimal) As Boolean
        QuoteSectionUpdate = ProcedureInsertUpdateDelete("UPDATE", "QuoteSection", "@QuoteSectionID", lngQuoteSectionID, "@QuoteSectionDesc", strQuoteSectionDesc, "@QuoteSectionSubTotal", decQuoteSectionSubTotal)
    End Function

    ''' <summary>
    ''' The Boolean has the same meaning as in QuoteSectionUpdate.
    ''' </summary>
    Public Function QuoteSectionDelete(ByVal lngQuoteSectionID As Long) As Boolean
        QuoteSectionDelete = ProcedureInsertUpdateDelete("DELETE", "QuoteSection", "@QuoteSectionID", lngQuoteSectionID)
    End Function

    'Sections of a quote's items: SectionID, SectionCode, SectionDesc, SectionSubTotal
    Function QuoteSectionGetDatasetByQuoteID(ByVal lngQuoteID As Long) As DataSet
        QuoteSectionGetDatasetByQuoteID = ProcedureGetDataset("QuoteSectionByQuoteID", "@QuoteID", lngQuoteID)
    End Function

    Function QuoteSectionGetDatasetBySectionID(ByVal lngQuoteSectionID As Long) As DataSet
        QuoteSectionGetDatasetBySectionID = ProcedureGetDataset("QuoteSectionBySectionID", "@QuoteSectionID", lngQuoteSectionID)
    End Function

    ''' <summary>
    ''' Gives the first cell of sprocSELECTQuoteSectionID's first row; the result is 0 both when no
    ''' section has the code and when the query fails.
    ''' </summary>
    Function QuoteSectionGetID(ByVal strQuoteSectionCode As String) As Long
        QuoteSectionGetID = ProcedureGetID("QuoteSectionID", "@QuoteSectionCode", strQuoteSectionCode)
    End Function

    'Sections without items
    Function GetEmptyQuoteSection() As DataSet
        ' Runs sprocSELECTEmptyQuoteSection with no parameters.
        GetEmptyQuoteSection = ProcedureGetDataset("EmptyQuoteSection")
    End Function
#End Region

#Region "QuoteItem"
    ''' <summary>
    ''' The price goes as Decimal, the quantity as Int, and the Long IDs for item, quote, section
    ''' and lead time through CInt.
    ''' </summary>
    Public Sub QuoteItemInsert(ByVal strQuoteItemDescription As String, ByVal decQuoteItemPrice As Decimal, ByVal intQuoteItemQty As Integer, ByVal lngItemID As Long,
                               ByVal lngQuoteID As Long, ByVal lngQuoteSectionID As Long, ByVal lngLeadTimeID As Long)
        ProcedureInsertUpdateDelete("INSERT", "QuoteItem", "@QuoteItemDescription", strQuoteItemDescription, "@QuoteItemPrice", decQuoteItemPrice, "@QuoteItemQty", intQuoteItemQty,
                                 "@ItemID", lngItemID, "@QuoteID", lngQuoteID, "@QuoteSectionID", lngQuoteSectionID, "@LeadTimeID", lngLeadTimeID)
    End Sub

    ''' <summary>
    ''' Only description, price, quantity and lead time are sent; the quote and section links are
    ''' not changed by this call.
    ''' </summary>
    Public Sub QuoteItemUpdate(ByVal lngQuoteItemID As Long, ByVal strQuoteItemDescription As String, ByVal decQuoteItemPrice As Decimal, ByVal intQuoteItemQty As Integer, ByVal lngLeadTimeID As Long)
        ProcedureInsertUpdateDelete("UPDATE", "QuoteItem", "@QuoteItemID", lngQuoteItemID, "@QuoteItemDescription", strQuoteItemDescription, "@QuoteItemPrice", decQuoteItemPrice,
                                 "@QuoteItemQty", intQuoteItemQty, "@LeadTimeID", lngLeadTimeID)
    End Sub

    Public Sub QuoteItemDelete(ByVal lngQuoteItemID As Long)
        ProcedureInsertUpdateDelete("DELETE", "QuoteItem", "@QuoteItemID", lngQuoteItemID)
    End Sub

    Function QuoteItemGetByQuoteIDDataset(ByVal lngQuoteID As Long) As DataSet
        QuoteItemGetByQuoteIDDataset = ProcedureGetDataset("QuoteItemByQuoteID", "@QuoteID", lngQuoteID)
    End Function

    Function QuoteItemGetByQuoteItemIDDataset(ByVal lngQuoteItemID As Long) As DataSet
        QuoteItemGetByQuoteItemIDDataset = ProcedureGetDataset("QuoteItemByQuoteItemID", "@QuoteItemID", lngQuoteItemID)
    End Function

    ''' <summary>
    ''' Runs sprocSELECTQuoteItemBySectionID with the section ID as Int.
    ''' </summary>
    Function QuoteItemGetDatasetBySectionID(ByVal lngQuoteSectionID As Long) As DataSet
        QuoteItemGetDatasetBySectionID = ProcedureGetDataset("QuoteItemBySectionID", "@QuoteSectionID", lngQuoteSectionID)
    End Function

    'Quote items without a lead time, with their catalogue item's LeadTimeID
    Function QuoteItemGetDatasetForUpdateLeadID() As DataSet
        ' No parameters are sent.
        QuoteItemGetDatasetForUpdateLeadID = ProcedureGetDataset("QuoteItemForUpdateLeadID")
    End Function

    ''' <summary>
    ''' The suffix QuoteItemQuoteSectionID names a dedicated procedure,
    ''' sprocUPDATEQuoteItemQuoteSectionID, which receives only the item and section IDs.
    ''' </summary>
    Public Sub QuoteItemUpdateQuoteSectionID(ByVal lngQuoteItemID As Long, ByVal lngQuoteSectionID As Long)
        ProcedureInsertUpdateDelete("UPDATE", "QuoteItemQuoteSectionID", "@QuoteItemID", lngQuoteItemID, "@QuoteSectionID", lngQuoteSectionID)
    End Sub

    ''' <summary>
    ''' Likewise sprocUPDATEQuoteItemLeadTimeID receives only the item and lead time IDs.
    ''' </summary>
    Public Sub QuoteItemLeadTimeIDUpdate(ByVal lngQuoteItemID As Long, ByVal lngLeadTimeID As Long)
        ProcedureInsertUpdateDelete("UPDATE", "QuoteItemLeadTimeID", "@QuoteItemID", lngQuoteItemID, "@LeadTimeID", lngLeadTimeID)
    End Sub
#End Region

#Region "QuoteFollowup"
    ''' <summary>
    ''' Date and time arrive as Strings and go as VarChar, not DateTime; any parsing of them happens
    ''' in the procedure.
    ''' </summary>
    Public Sub QuoteFollowupInsert(ByVal strQuoteFollowupDate As String, ByVal strQuoteFollowupTime As String, ByVal strQuoteFollowupNote As String,
                                   ByVal strQuoteFollowupPerson As String, ByVal lngQuoteID As Long)
        ProcedureInsertUpdateDelete("INSERT", "QuoteFollowup", "@QuoteFollowupDate", strQuoteFollowupDate, "@QuoteFollowupTime", strQuoteFollowupTime,
                                 "@QuoteFollowupNote", strQuoteFollowupNote, "@QuoteFollowupPerson", strQuoteFollowupPerson, "@QuoteID", lngQuoteID)
    End Sub

    ''' <summary>
    ''' Only the note can be changed through this method.
    ''' </summary>
    Public Sub QuoteFollowupUpdate(ByVal lngQuoteFollowupID As Long, ByVal strQuoteFollowupNote As String)
        ProcedureInsertUpdateDelete("UPDATE", "QuoteFollowup", "@QuoteFollowupID", lngQuoteFollowupID, "@QuoteFollowupNote", strQuoteFollowupNote)
    End Sub

    Public Sub QuoteFollowupDelete(ByVal lngQuoteFollowupID As Long)
        ProcedureInsertUpdateDelete("DELETE", "QuoteFollowup", "@QuoteFollowupID", lngQuoteFollowupID)
    End Sub

    Function QuoteFollowupGetDataset(ByVal lngQuoteFollowupID As Long) As DataSet
        QuoteFollowupGetDataset = ProcedureGetDataset("QuoteFollowup", "@QuoteFollowupID", lngQuoteFollowupID)
    End Function

    Function QuoteFollowupGetDatasetByQuoteID(ByVal lngQuoteID As Long) As DataSet
        QuoteFollowupGetDatasetByQuoteID = ProcedureGetDataset("QuoteFollowupByQuoteID", "@QuoteID", lngQuoteID)
    End Function
#End Region

End Module
