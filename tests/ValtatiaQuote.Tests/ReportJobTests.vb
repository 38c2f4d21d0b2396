Option Explicit On

Imports System.Windows.Forms
Imports ValtatiaQuote
Imports ValtatiaQuote.clsDatabaseFunctions

''' <summary>
''' The period reports as the main window opens them (quote details, quotes by employee, referrals),
''' read from the report viewer: its report name and text objects, and its rows.
''' </summary>
Public Class ReportJobTests

    ''' <summary>
    ''' A fixed day lets the period bounds and the expected "dd-MMM-yyyy" text be given exactly; the
    ''' tags keep other quotes on the same dates out of the checked numbers.
    ''' </summary>
    Private Shared ReadOnly dtDay As New Date(2001, 3, 10)

    ' A customer "Anna" and one contact per employee name, as ContactID by first name.
    Private Shared Function SaveContacts(ByVal strTag As String, ByVal ParamArray astrEmployees As String()) As Dictionary(Of String, DataRow)
        ' The tag is unique per test, so the company lookup on the next line finds only this
        ' company.
        CompanyInsert(strTag, "Customer " & strTag, "", True, "", 0, "")
        Dim intCompanyID As Integer = CompanyGetDataset(strTag, "Customer " & strTag, "", True, True).Tables(0).Rows(0)(0)
        ' Prepend puts "Anna" first, so each call makes the customer contact plus one contact for
        ' each employee name.
        For Each strName In astrEmployees.Prepend("Anna")
            ContactInsert(intCompanyID, 0, strName, "Smith", "", "", "", "", "", "", "", "", 0)
        Next
        ' Keyed by first name, ToDictionary throws on a repeat, so employee names must differ from
        ' each other and from "Anna".
        Return ContactGetDatasetByCompanyID(intCompanyID).Tables(0).Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r("ContactFirstName")))
    End Function

    ' A quote of Anna's company with that employee, at 6 pm of the day.
    Private Shared Sub SaveQuote(ByVal strNo As String, ByVal dtWhen As Date, ByVal contacts As Dictionary(Of String, DataRow), ByVal strEmployee As String, Optional ByVal intReferralID As Integer = 0)
        ' The 18:00 time checks that a period's last day counts in full: the quote on day+1 at
        ' 18:00 still shows for a period ending on day+1.
        QuoteInsert(strNo, "Pumps", dtWhen.AddHours(18), "", True, True, False, 10, 0, 0, "", "", 0, 0, intReferralID, "",
                    contacts("Anna")("CompanyID"), contacts("Anna")("ContactID"), contacts(strEmployee)("ContactID"), True)
    End Sub

    ' Runs the job that opens the viewer; gives its text lines, the sorted numbers of its quotes starting with
    ' strTag, and all its rows.
    Private Shared Function Viewed(ByVal job As Action, ByVal strTag As String) As Tuple(Of String(), String(), DataTable)
        Dim astrText As String() = Nothing, dt As DataTable = Nothing
        ' The handler gets each form the job opens while the job runs.
        Using answers As New DialogAnswers(Sub(f)
                                               ' Single fails the test unless the viewer holds
                                               ' exactly one TextBox and one DataGridView.
                                               Dim viewer = DirectCast(f, frmCrystalReportViewer).CrystalReportViewer1
                                               astrText = viewer.Controls.OfType(Of TextBox).Single().Lines
                                               dt = viewer.Controls.OfType(Of DataGridView).Single().DataSource
                                               ' Closing the viewer lets the job that opened it
                                               ' return.
                                               f.Close()
                                           End Sub)
            answers.Run(job)
            ' Exactly one form, the viewer, must have opened during the job.
            Assert.Equal({"frmCrystalReportViewer"}, answers.Seen)
        End Using
        ' Only rows tagged by this test go into Item2, since other tests' quotes may share the
        ' period; Item3 keeps every row.
        Dim rows = dt.Rows.Cast(Of DataRow).Where(Function(r) CStr(r("QuoteNo")).StartsWith(strTag))
        ' The numbers are sorted so the expected arrays don't depend on the report's row order.
        Return Tuple.Create(astrText, rows.Select(Function(r) CStr(r("QuoteNo"))).OrderBy(Function(s) s).ToArray(), dt)
    End Function

    Private Shared Function Period(ByVal strReport As String, ByVal dtFrom As Date, ByVal dtTo As Date) As String()
        ' Report name, then the bounds; 10 March 2001 gives "txtPeriodFrom: 10-Mar-2001", with the
        ' month abbreviated by the current culture.
        Return {strReport, "txtPeriodFrom: " & Format(dtFrom, "dd-MMM-yyyy"), "txtPeriodTo: " & Format(dtTo, "dd-MMM-yyyy")}
    End Function

    ' Opens the main window's report page and runs its report for the period.
    Private Shared Function RunPage(ByVal strEntry As String, ByVal dtFrom As Date, ByVal dtTo As Date, ByVal strTag As String, Optional ByVal intEmployeeID As Integer = 0) As Tuple(Of String(), String(), DataTable)
        Using main As New frmMainQuote
            main.Show()
            StartJobTests.ClickEntry(main, "Reports", strEntry)
            ' The page that the entry opens is taken as the first control of the main window's
            ' right-hand panel.
            Dim page As Form = main.SplitContainer1.Panel2.Controls(0)
            DirectCast(page.Controls.Find("dtPkStartDate", True)(0), DateTimePicker).Value = dtFrom
            DirectCast(page.Controls.Find("dtPkEndDate", True)(0), DateTimePicker).Value = dtTo
            ' With zero the employee box keeps the value the page gave it.
            If intEmployeeID <> 0 Then DirectCast(page, frmReportQuoteByEmployee).cmbEmployee.Value = intEmployeeID
            Dim bar = page.Controls.Find("UltraExplorerBar1", True)(0)
            ' The Open button's click is handed over as the job, so it runs while Viewed is ready
            ' to read the viewer.
            Return Viewed(AddressOf bar.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick, strTag)
        End Using
    End Function

    <Fact>
    Public Sub QuoteReportShowsTheQuotesOfThePeriodOnly()
        Dim strTag As String = "P" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim contacts = SaveContacts(strTag, "Eric")
        For i = 0 To 2
            SaveQuote(strTag & i, dtDay.AddDays(i), contacts, "Eric")
        Next

        ' Quotes fall on day, day+1 and day+2; a period from day to day+1 takes the first two.
        Dim shown = RunPage("Quote Report", dtDay, dtDay.AddDays(1), strTag)
        Assert.Equal(Period("rptQuoteDetails", dtDay, dtDay.AddDays(1)), shown.Item1)
        Assert.Equal({strTag & 0, strTag & 1}, shown.Item2)
    End Sub

    <Fact>
    Public Sub APeriodStartingAfterItsEndShowsNoRows()
        Dim strTag As String = "P" & Guid.NewGuid().ToString("N").Substring(0, 8)
        SaveQuote(strTag, dtDay, SaveContacts(strTag, "Eric"), "Eric")

        ' All employees' quotes.
        Dim shown = RunPage("Quotes By Employee", dtDay.AddDays(1), dtDay, strTag)
        Assert.Equal(Period("rptQuoteByEmployee", dtDay.AddDays(1), dtDay), shown.Item1)
        ' With the start after the end no quote fits, so even the full table, not only this test's
        ' rows, is empty.
        Assert.Equal(0, shown.Item3.Rows.Count)
    End Sub

    <Fact>
    Public Sub EmployeeReportShowsThatEmployeesQuotesOfThePeriod()
        Dim strTag As String = "E" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim contacts = SaveContacts(strTag, "Eric" & strTag, "Fay" & strTag)
        ' Eric's contact is linked to a new user with the tag as username; the page is then
        ' filtered by that contact's ID.
        UsersInsert(strTag, "pw", 1, True)
        UserContactUpdate(CInt(UsersGetDataset(strTag, "", True).Tables(0).Rows(0)(0)), contacts("Eric" & strTag)("ContactID"))
        SaveQuote(strTag & 0, dtDay, contacts, "Eric" & strTag)
        SaveQuote(strTag & 1, dtDay.AddDays(2), contacts, "Eric" & strTag)
        SaveQuote(strTag & 2, dtDay, contacts, "Fay" & strTag)

        ' Quote 1 (day+2) lies outside the period and quote 2 is Fay's, leaving only quote 0.
        Dim shown = RunPage("Quotes By Employee", dtDay, dtDay.AddDays(1), strTag, contacts("Eric" & strTag)("ContactID"))
        Assert.Equal(Period("rptQuoteByEmployee", dtDay, dtDay.AddDays(1)), shown.Item1)
        ' Item3 is checked rather than Item2, so no quote of any other employee may appear,
        ' whatever its tag.
        Assert.Equal({strTag & 0}, shown.Item3.Rows.Cast(Of DataRow).Select(Function(r) r("QuoteNo")))
    End Sub

    <Fact>
    Public Sub ReferralReportShowsTheQuotesOfThePeriodWithTheirReferral()
        Dim strTag As String = "F" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim contacts = SaveContacts(strTag, "Eric")
        ReferralInsert("Trade show " & strTag, True)
        ' The description is unique per test, so row 0 is the referral just inserted.
        Dim intReferralID As Integer = ReferralGetDataset("Trade show " & strTag).Tables(0).Rows(0)(0)
        SaveQuote(strTag & 0, dtDay.AddDays(1), contacts, "Eric", intReferralID)
        SaveQuote(strTag & 1, dtDay.AddDays(2), contacts, "Eric", intReferralID)

        Dim shown As Tuple(Of String(), String(), DataTable)
        Using main As New frmMainQuote
            main.Show()
            ' This report takes its period from the main window's own date pickers and opens
            ' straight from the entry click, with no page in between.
            main.dtPkStartDate.Value = dtDay
            main.dtPkEndDate.Value = dtDay.AddDays(1)
            shown = Viewed(Sub() StartJobTests.ClickEntry(main, "Reports", "Referral Report"), strTag)
        End Using
        Assert.Equal(Period("rptReferral", dtDay, dtDay.AddDays(1)), shown.Item1)
        ' Quote 1, dated day+2, falls outside; only quote 0, dated day+1, shows.
        Assert.Equal({strTag & 0}, shown.Item2)
        ' DataTable.Select finds quote 0's row by number to check the referral description that
        ' comes with it.
        Assert.Equal("Trade show " & strTag, shown.Item3.Select("QuoteNo = '" & strTag & "0'")(0)("ReferralDescription"))
    End Sub

End Class
