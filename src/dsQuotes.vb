' Typed sets of the quote views, read only: each adapter fills Tables(0) of the set it is given
' through its stored procedure (clsDatabaseFunctions.ProcedureFill).

Public Class vwQuoteDataSet
    Inherits DataSet
End Class

Public Class vwQuoteDataAdapter
    'The quote list's columns for a period; a start after the end gives no rows
    Public Sub Fill(ByVal ds As DataSet, ByVal strQuoteNo As String, ByVal strCompanyName As String, ByVal strContactFirstName As String,
                    ByVal strContactLastName As String, ByVal strStageDescription As String, ByVal dtDateFrom As Date, ByVal dtDateTo As Date)
        clsDatabaseFunctions.ProcedureFill(ds, "vwQuote", "@QuoteNo", strQuoteNo, "@CompanyName", strCompanyName, "@ContactFirstName", strContactFirstName,
                                        "@ContactLastName", strContactLastName, "@StageDescription", strStageDescription, "@DateFrom", dtDateFrom, "@DateTo", dtDateTo)
    End Sub
End Class

Public Class vwQuoteByEmployeeContactIDDataSet
    Inherits DataSet
End Class

Public Class vwQuoteByEmployeeContactIDDataAdapter
    'An empty first name gives every employee's quotes
    Public Sub Fill(ByVal ds As DataSet, ByVal strEmployeeFirstName As String, ByVal dtDateFrom As Date, ByVal dtDateTo As Date)
        clsDatabaseFunctions.ProcedureFill(ds, "vwQuoteByEmployeeContactID", "@EmployeeFirstName", strEmployeeFirstName, "@DateFrom", dtDateFrom, "@DateTo", dtDateTo)
    End Sub
End Class

Public Class vwQuoteReportDataSet
    Inherits DataSet
End Class

Public Class vwQuoteReportDataAdapter
    'One row per quote item, with the quote's header columns
    Public Sub Fill(ByVal ds As DataSet, ByVal lngQuoteID As Long)
        clsDatabaseFunctions.ProcedureFill(ds, "vwQuoteReport", "@QuoteID", lngQuoteID)
    End Sub
End Class

Public Class qvwGetQuoteIDDataSet
    Inherits DataSet
End Class

Public Class qvwGetQuoteIDDataAdapter
    'The newest quote with this number first
    Public Sub Fill(ByVal ds As DataSet, ByVal strQuoteNo As String, ByVal blnQuoteIsActive As Boolean)
        clsDatabaseFunctions.ProcedureFill(ds, "qvwGetQuoteID", "@QuoteNo", strQuoteNo, "@QuoteIsActive", blnQuoteIsActive)
    End Sub
End Class

Public Class vwSectionByCodeDataSet
    Inherits DataSet
End Class

Public Class vwSectionByCodeDataAdapter
    'The newest section with this code first
    Public Sub Fill(ByVal ds As DataSet, ByVal strQuoteSectionCode As String)
        clsDatabaseFunctions.ProcedureFill(ds, "vwSectionByCode", "@QuoteSectionCode", strQuoteSectionCode)
    End Sub
End Class

Public Class vwStatusDataSet
    Inherits DataSet
End Class

Public Class vwStatusDataAdapter
    'Statuses named exactly strStatusName
    Public Sub Fill(ByVal ds As DataSet, ByVal strStatusName As String)
        clsDatabaseFunctions.ProcedureFill(ds, "vwStatus", "@StatusName", strStatusName)
    End Sub
End Class
