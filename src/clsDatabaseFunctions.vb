Imports ValtatiaQuoteConfiguration
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.SqlDbType
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports Infragistics.Win.UltraWinGrid

Module clsDatabaseFunctions

#Region "Database Connectivity"

    'One shared connection for every data function
    Public sqlConn As New SqlClient.SqlConnection(gStringConnection)
    Public giTIMEOUT As Integer = 30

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
                Call clsDatabaseFunctions.ConnectToDatabase()
            End If

            cmdCode.Connection = sqlConn
            cmdCode.CommandTimeout = giTIMEOUT
            cmdCode.CommandType = Data.CommandType.StoredProcedure

            cmdCode.CommandText = "sproc" + strOperation + strTable

            cmdCode.Parameters.Add("@Code", SqlDbType.VarChar).Value = strCode
            cmdCode.Parameters.Add("@Description", SqlDbType.VarChar).Value = strDescription

            cmdCode.ExecuteNonQuery()

        Catch myException As Exception
            LogError("CodeInsertUpdateDelete :" + myException.Message)
        Finally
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

    Function ConfigurationGetDataset(ByVal strName As String, ByVal strSortColumn As String, ByVal strSortOrder As String) As DataSet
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

            sdaConfigurationList.Fill(dsConfigurationList)

        Catch myException As Exception
            LogError("ConfigurationGetDataset:" + myException.Message)
        End Try

        ConfigurationGetDataset = dsConfigurationList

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

    Public Sub CompanyUpdate(ByVal strCode As String, ByVal strCompany As String)
        Try
            CompanyInsertUpdateDelete("UPDATE", strCode, strCompany)
        Catch myException As Exception
            LogError("CompanyUpdate:" + myException.Message)
        End Try

    End Sub

    Public Sub CompanyInsert(ByVal strCode As String, ByVal strCompany As String)
        Try
            CompanyInsertUpdateDelete("INSERT", strCode, strCompany)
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

    Function CompanyGetDataset(ByVal strCode As String, ByVal strCompany As String) As DataSet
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

            sdaCompanyList.Fill(dsCompanyList)

        Catch myException As Exception
            LogError("CompanyGetDataset:" + myException.Message)
        End Try

        CompanyGetDataset = dsCompanyList

    End Function

#End Region


#Region "Security"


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

End Module
