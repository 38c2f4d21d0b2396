' Prepares the quote add/edit form when it loads: it resolves the current user's IDs and
' configuration values, then either loads an existing quote or seeds a section code for a new one.
' It also derives totals and GST, builds section codes and quote numbers from the employee name
' fields and the clock, and attaches to or starts Outlook. The ID lookups form a chain in which
' each query uses the field the previous step set.
Imports Infragistics.Win.UltraWinTabControl
Imports System.Math
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.IO
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinListBar
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Outlook
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared

Partial Public Class frmQuoteAddEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the form handle events raised by the Outlook instance that CheckOutlook
    ''' attaches to or creates.
    ''' </summary>
    Private WithEvents moApp As Microsoft.Office.Interop.Outlook.Application


    ''' <summary>
    ''' Seeds today's date, an empty section list and the selected Quote group, then loads private
    ''' values, config and combo boxes before deciding between edit and new.
    ''' </summary>
    Private Sub frmQuoteAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cmbQuoteDate.Value = Today
        m_SectionArrLst = New ArrayList(5)
        uebQuote.Groups("Quote").Selected = True

        Call SetPrivateVariablesValues()
        Call SetConfigValues()
        Call PopulateComboBoxes()

        ' A nonzero global quote ID means an existing quote is edited; zero means a new quote,
        ' which only gets a fresh section code from the employee name fields.
        If ApplicationVariables.gQuoteID <> 0 Then
            Call PopulateForm(CInt(ApplicationVariables.gQuoteID))
        Else
            txtSectionCode.Text = GenerateSectionCode()
        End If
        txtMessage.SelectAll()
    End Sub


    ''' <summary>
    ''' Order matters: GetContactID queries with userID and GetCompanyID with contactID, so
    ''' reordering these calls would run the lookups with whatever those fields held before.
    ''' </summary>
    Private Sub SetPrivateVariablesValues()
        userID = GetUserID()
        contactID = GetContactID()
        companyID = GetCompanyID()
        taxPercentage = GetGST()
        ReportPDFPath = GetReportPDFPath()
    End Sub

    ''' <summary>
    ''' Looks up the logged-in username and takes the first column of the first row; 0 when no user
    ''' matches, which then flows into the contact and company lookups.
    ''' </summary>
    Private Function GetUserID() As Long
        ' Set the private variable, userID
        Dim UsersDs As DataSet

        UsersDs = clsDatabaseFunctions.UsersGetDataset(ApplicationVariables.gUsername, "", True)

        If UsersDs.Tables(0).Rows.Count > 0 Then
            Return CLng(UsersDs.Tables(0).Rows(0).Item(0))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Column 1 of the first matching configuration row holds the value; Nothing is returned when
    ''' the setting has no row.
    ''' </summary>
    Private Function GetReportPDFPath() As String
        Dim ConfigDs As DataSet

        ConfigDs = clsDatabaseFunctions.ConfigurationGetDataset("Report PDF Path", "", "")

        If ConfigDs.Tables(0).Rows.Count > 0 Then
            Return CStr(ConfigDs.Tables(0).Rows(0).Item(1))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns 0 when the user has no linked contact row.
    ''' </summary>
    Private Function GetContactID() As Long
        ' Set the private variable, contactID
        Dim UserContactDs As DataSet

        UserContactDs = clsDatabaseFunctions.QuoteUserContactGetDatasetByUserID(userID)

        If UserContactDs.Tables(0).Rows.Count > 0 Then
            Return CLng(UserContactDs.Tables(0).Rows(0).Item("ContactID"))
        Else
            Return 0
        End If


    End Function

    ''' <summary>
    ''' Returns 0 when the contact row is not found, including when contactID is 0.
    ''' </summary>
    Private Function GetCompanyID() As Long
        ' Set the private variable, companyID
        Dim ContactDs As DataSet

        'Get companyID from current user
        ContactDs = clsDatabaseFunctions.ContactGetDatasetByContactID(contactID)

        If ContactDs.Tables(0).Rows.Count > 0 Then
            Return CLng(ContactDs.Tables(0).Rows(0).Item("CompanyID"))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Read as a percentage: a stored 10 gives 10.0, later divided by 100; a missing setting gives
    ''' 0.0, so GST shows as zero.
    ''' </summary>
    Private Function GetGST() As Double
        Dim ConfigDs As DataSet

        ConfigDs = clsDatabaseFunctions.ConfigurationGetDataset("GST", "", "")

        If ConfigDs.Tables(0).Rows.Count > 0 Then
            Return CDbl(ConfigDs.Tables(0).Rows(0).Item(1))
        Else
            Return 0.0
        End If
    End Function

    ''' <summary>
    ''' Expects the quote to exist, since row 0 is read without a count check.
    ''' </summary>
    Private Sub CalculateQuoteValueField(ByVal intQuoteID As Long)
        Dim QuoteDs As DataSet

        QuoteDs = clsDatabaseFunctions.QuoteGetDatasetByQuoteID(intQuoteID)
        ' Math.Round to 2 places uses banker's rounding: 250.456 shows as 250.46, and with 10
        ' percent tax the GST of 25.0456 shows as 25.05.
        txtEstimatedValue.Text = Math.Round(QuoteDs.Tables(0).Rows(0)("QuoteTotalValue"), 2)
        txtGST.Text = Math.Round(((QuoteDs.Tables(0).Rows(0)("QuoteTotalValue")) * taxPercentage) / 100, 2)
    End Sub

    ''' <summary>
    ''' Sums QuoteItemTotalPrice over every row of the grid's first table; a missing data source or
    ''' no rows leaves the subtotal at 0.
    ''' </summary>
    Private Sub CalculateQuoteSectionSubTotal()

        Dim gridDS As DataSet = Nothing
        Dim subTotal As Double = 0.0
        gridDS = dgItems.DataSource
        If Not gridDS Is Nothing Then
            If gridDS.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To gridDS.Tables(0).Rows.Count - 1
                    subTotal += Convert.ToDouble(clsGeneralMethods.ConvertToDecimal(gridDS.Tables(0).Rows(i).Item("QuoteItemTotalPrice").ToString))
                Next
            End If
        End If
        ' N2 adds group separators and two decimals, so 1234.5 shows as 1,234.50.
        lblSubTotal.Text = subTotal.ToString("N2")
    End Sub

    ''' <summary>
    ''' Needs both name fields to be non-empty, because Substring(0, 1) throws on an empty string;
    ''' JS plus yyMMdd plus HHmmss gives a 14-character code.
    ''' </summary>
    Private Function GenerateSectionCode() As String
        Dim strFirstName As String
        Dim strLastName As String
        Dim strFirstInitial As String
        Dim strLastInitial As String
        Dim strInitials As String

        strFirstName = cmbEmployeeFirstName.Text
        strLastName = txtEmployeeLastName.Text
        strFirstInitial = strFirstName.Substring(0, 1)
        strLastInitial = strLastName.Substring(0, 1)
        strInitials = strFirstInitial + strLastInitial
        ' HH is the 24-hour clock, so 02:15:30 gives 021530 and 14:15:30 gives 141530.
        Return strInitials & Now.ToString("yyMMdd") & Now.ToString("HHmmss")
    End Function

    ''' <summary>
    ''' Builds trading code, yyMMdd, initials, then the day's sequence. The trading name lookup runs
    ''' before the employee check, so cmbTradingName must hold a valid ID even when "" is returned.
    ''' </summary>
    Private Function GenerateQuoteNo() As String
        Dim strFirstName As String
        Dim strLastName As String
        Dim strFirstInitial As String
        Dim strLastInitial As String
        Dim strInitials As String
        Dim lngTradingNameID As Long
        Dim TradingNameDs As DataSet
        Dim strTradingCode As String

        lngTradingNameID = cmbTradingName.Value
        TradingNameDs = clsDatabaseFunctions.TradingNamesGetDatasetByTradingNameID(lngTradingNameID)
        strTradingCode = TradingNameDs.Tables(0).Rows(0)("TradingNameCode")
        If cmbEmployeeFirstName.Value Is Nothing Then
            Return ""
        Else
            strFirstName = cmbEmployeeFirstName.Text
            strLastName = txtEmployeeLastName.Text
            strFirstInitial = strFirstName.Substring(0, 1)
            strLastInitial = strLastName.Substring(0, 1)
            strInitials = strFirstInitial + strLastInitial
            Return strTradingCode & Now.ToString("yyMMdd") & strInitials & GetQuoteSequence(strTradingCode & Now.ToString("yyMMdd") & strInitials)
        End If
    End Function

    ''' <summary>
    ''' Counts quotes dated from midnight today to midnight tomorrow. No rows gives 1. If the first
    ''' row's QuoteDateTime equals today at midnight, three quotes give 4; otherwise the result is
    ''' 1.
    ''' </summary>
    Private Function GetQuoteSequence(ByVal strQuoteNo As String)
        Dim QuoteDs As DataSet
        Dim dateQuote As Date

        QuoteDs = clsDatabaseFunctions.QuoteGetAllQuoteID(System.DateTime.Now.Date, System.DateTime.Now.Date.AddHours(24))

        If QuoteDs.Tables(0).Rows.Count = 0 Then
            Return 1
        End If

        dateQuote = QuoteDs.Tables(0).Rows(0).Item("QuoteDateTime")
        If dateQuote = Now.Date Then
            Return QuoteDs.Tables(0).Rows.Count + 1
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' GetObject attaches to a running Outlook and sets mbKillMe False, so that instance is left
    ''' open. When that fails, a new instance is created and mbKillMe set True.
    ''' </summary>
    Private Sub CheckOutlook()
        Try
            'Use the running version if Outlook is currently open
            '  then keep it running when we finish...
            moApp = GetObject(, "Outlook.Application")
            mbKillMe = False
        Catch x As System.Exception
            If moApp Is Nothing Then
                moApp = New Microsoft.Office.Interop.Outlook.ApplicationClass
                mbKillMe = True
                System.Windows.Forms.Application.DoEvents()
            End If
            ' If not already open then start it up...
            ' and close when finished
            moApp = New Microsoft.Office.Interop.Outlook.ApplicationClass
            mbKillMe = True
        End Try
        ' Shows the message only if no instance could be attached or created.
        If moApp Is Nothing Then
            MessageBox.Show("Outlook is not installed or available.", _
                            "SampleUser's Outlook FAQ", MessageBoxButtons.OK)
        Else

        End If
    End Sub

End Class
