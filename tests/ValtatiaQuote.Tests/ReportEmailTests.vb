Option Explicit On

Imports System.Configuration
Imports System.Text
Imports System.Windows.Forms
Imports ValtatiaQuote

''' <summary>
''' The quote's PDF export and its e-mail draft, through the program's own code and data layer (the SQL
''' Server stand-in) and the report and Outlook stand-ins.
''' </summary>
Public Class ReportEmailTests

    ''' <summary>
    ''' One folder under the temp directory for every quote PDF; SaveQuote stores it as the "Report
    ''' PDF Path" setting, so the export and the file checks below look in the same place.
    ''' </summary>
    Private Shared ReadOnly strPdfFolder As String = Path.Combine(Path.GetTempPath(), "ValtatiaQuote reports")

    ' A quote of a new customer, with a customer and an employee contact, dated today and with freight
    ' 12.5; sets "Report PDF Path" and gives the quote's ID.
    Private Shared Function SaveQuote(ByVal strNo As String) As Long
        ' The setting is inserted on the first run and updated on later ones, so repeated runs
        ' against the same database keep a single row.
        If clsDatabaseFunctions.ConfigurationGetDataset("Report PDF Path", "", "").Tables(0).Rows.Count = 0 Then
            clsDatabaseFunctions.ConfigurationInsert("Report PDF Path", strPdfFolder)
        Else
            clsDatabaseFunctions.ConfigurationUpdate("Report PDF Path", strPdfFolder)
        End If
        clsDatabaseFunctions.CompanyInsert(strNo, "Customer " & strNo, "", True, "", 0, "")
        ' The company is found again by its number and name, which NewQuoteNo makes unique, so row
        ' 0 is the company just inserted.
        Dim intCompanyID As Integer = clsDatabaseFunctions.CompanyGetDataset(strNo, "Customer " & strNo, "", True, True).Tables(0).Rows(0)(0)
        clsDatabaseFunctions.ContactInsert(intCompanyID, 0, "Anna", "Buyer", "", "", "", "", "", "", "anna@example.com", "", 0)
        clsDatabaseFunctions.ContactInsert(intCompanyID, 0, "Eric", "Seller", "", "Sales", "", "", "", "", "eric@example.com", "", 0)
        ' Row 0 is taken as the customer contact and row 1 as the employee, so this relies on the
        ' table listing Anna before Eric, in the order they were inserted.
        Dim dtContacts As DataTable = clsDatabaseFunctions.ContactGetDatasetByCompanyID(intCompanyID).Tables(0)
        ' The customer contact is passed first and the employee second; the export test expects
        ' them as txtAttention and txtFrom.
        clsDatabaseFunctions.QuoteInsert(strNo, "Pumps", Today, "", True, True, False, 10, 12.5, 0, "", "", 0, 0, 0, "", intCompanyID,
                                         dtContacts.Rows(0)("ContactID"), dtContacts.Rows(1)("ContactID"), True)
        Dim ds As New qvwGetQuoteIDDataSet
        ' The quote is looked up by its number; its ID is the first column of the first row.
        Call New qvwGetQuoteIDDataAdapter().Fill(ds, strNo, True)
        Return ds.Tables(0).Rows(0)(0)
    End Function

    Private Shared Function NewQuoteNo() As String
        ' "R" plus the first 10 hex digits of a new GUID gives an 11-character number, so quotes
        ' and companies left by other tests or earlier runs never match this one.
        Return "R" & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    <Fact>
    Public Sub ExportWritesTheQuotePdfToTheReportPath()
        ' The export takes its quote and its file name from these shared variables, so both are
        ' set before the call.
        ApplicationVariables.gQuoteID = SaveQuote(NewQuoteNo())
        ApplicationVariables.gQuoteFileName = "Quote No " & ApplicationVariables.gQuoteID & " - Export"

        Assert.True(clsGeneralMethods.ExportQuoteReportToDisk())
        ' The bytes are read as single-byte text so that the PDF header and the report's text
        ' objects can be searched as strings.
        Dim strPdf As String = File.ReadAllText(Path.Combine(strPdfFolder, ApplicationVariables.gQuoteFileName & ".pdf"), Encoding.GetEncoding(28591))
        Assert.StartsWith("%PDF", strPdf)
        Assert.Contains("txtAttention: Anna Buyer", strPdf)
        Assert.Contains("txtFrom: Eric Seller", strPdf)
        ' CStr(Today) formats the date with the test process's current culture.
        Assert.Contains("txtDate: " & CStr(Today), strPdf)
        ' Math.Round rounds the half to even.
        Assert.Contains("txtFreight: $12", strPdf)
    End Sub

    <Fact>
    Public Sub QuoteWithoutRowsExportsNothing()
        ' An ID of -1 matches no saved quote, so the report has no rows; the export returns False
        ' and writes nothing.
        ApplicationVariables.gQuoteID = -1
        ' A fresh name means no file left by an earlier run can satisfy the File.Exists check.
        ApplicationVariables.gQuoteFileName = "Quote No " & NewQuoteNo()

        Assert.False(clsGeneralMethods.ExportQuoteReportToDisk())
        Assert.False(File.Exists(Path.Combine(strPdfFolder, ApplicationVariables.gQuoteFileName & ".pdf")))
    End Sub

    <Fact>
    Public Sub EmailQuoteLeavesADraftToTheCustomerWithThePdf()
        Dim strNo As String = NewQuoteNo()
        Dim lngQuoteID As Long = SaveQuote(strNo)
        ' The drafts folder is the test configuration's "OutlookDraftsFolder" setting, resolved
        ' against the test's base directory.
        Dim strDrafts As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("OutlookDraftsFolder"))
        ' The files already present are recorded so the new draft can be found by difference; a
        ' missing folder counts as empty.
        Dim astrBefore As String() = If(Directory.Exists(strDrafts), Directory.GetFiles(strDrafts), New String() {})

        Using frmParent As New Form With {.Size = New Drawing.Size(1024, 768)}, frm As New frmQuoteView(frmParent)
            frm.txtQuoteNo.Text = strNo
            frm.Show()
            frm.uebQuote.Groups("Quote").Selected = True
            ' The button is found by its caption; First throws when it is absent, which fails the
            ' test.
            frm.uebQuote.Controls.OfType(Of Button)().First(Function(b) b.Text = "Email Quote").PerformClick()
        End Using

        ' The subject and the attachment name join the quote number, the company name and the
        ' description, e.g. "Quote No R… - Customer R… - Pumps".
        Dim strName As String = "Quote No " & strNo & " - Customer " & strNo & " - Pumps"
        ' Single throws unless exactly one new file appeared, so a missing or a second draft fails
        ' the test.
        Dim strEml As String = File.ReadAllText(Directory.GetFiles(strDrafts).Except(astrBefore).Single())
        Assert.Contains("To: anna@example.com" & vbCrLf, strEml)
        Assert.Contains("Subject: " & strName & vbCrLf, strEml)
        Assert.Contains("filename=""" & strName & ".pdf""", strEml)
        ' The attachment must match the exported PDF byte for byte; line breaks are removed from
        ' the draft because the base64 in it is wrapped across lines.
        Assert.Contains(Convert.ToBase64String(File.ReadAllBytes(Path.Combine(strPdfFolder, strName & ".pdf"))), strEml.Replace(vbCrLf, ""))
        ' The message and the employee's name reach the body through the template that the schema's
        ' "Email Signature" row names and that ships beside the program.
        Dim strBody As String = Encoding.UTF8.GetString(Convert.FromBase64String(strEml.Split({"base64" & vbCrLf & vbCrLf}, StringSplitOptions.None)(1).Split("-"c)(0)))
        ' The body is the first base64 part, taken from after its blank header line up to the next
        ' "-", which opens the MIME boundary and never occurs in base64.
        Assert.Contains("Dear Anna Buyer</font>", strBody)
        Assert.Contains("Thank you for the opportunity to quote on your requirements.", strBody)
        Assert.Contains(">Eric Seller</font>", strBody)
        ' Sending also records a follow-up note; a fresh quote has just this one, at row 0.
        Assert.Equal("Quote Email was sent", clsDatabaseFunctions.QuoteFollowupGetDatasetByQuoteID(lngQuoteID).Tables(0).Rows(0)("QuoteFollowupNote"))
    End Sub

End Class
