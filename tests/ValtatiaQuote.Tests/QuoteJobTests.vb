Option Explicit On

Imports System.Configuration
Imports System.Text
Imports System.Windows.Forms
Imports ValtatiaQuote
Imports ValtatiaQuote.ApplicationVariables
Imports ValtatiaQuote.clsDatabaseFunctions

''' <summary>
''' The quote jobs through the forms as the program joins them: the quote list (frmQuoteView) opens the
''' quote form, which opens the item picker, the line and follow-up editors and the stage, payment and
''' referral dialogs; the main window opens the status and reorganisation dialogs. Modal windows get
''' their answers in the order they open (DialogAnswers); a failed answer is reported by the test.
''' </summary>
Public Class QuoteJobTests

    ' Made once per run: the own company's employee, linked to the run's user, and a trading name; a
    ' customer with a contact; two catalogue items with a lead time; GST at 10% and the report path.
    Private Shared ReadOnly strRun As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Private Shared ReadOnly strPdfFolder As String = Path.Combine(Path.GetTempPath(), "ValtatiaQuote reports")
    Private Shared s_blnReady As Boolean
    Private Shared s_intOwnID, s_intEmployeeID, s_intCustomerID, s_intContactID, s_intItemA, s_intItemB, s_intLeadTimeID As Integer
    Private m_strErrors As String = ""

    Public Sub New()
        If Not s_blnReady Then Prepare()
        s_blnReady = True
        gUsername = "quoter" & strRun
    End Sub

    Private Shared Sub Config(ByVal strKey As String, ByVal strValue As String)
        If ConfigurationGetDataset(strKey, "", "").Tables(0).Rows.Count = 0 Then ConfigurationInsert(strKey, strValue) Else ConfigurationUpdate(strKey, strValue)
    End Sub

    Private Shared Function CompanyID(ByVal strCode As String, ByVal strType As String, ByVal blnShow As Boolean) As Integer
        If CompanyTypeGetDataset(strType, blnShow).Tables(0).Rows.Count = 0 Then CompanyTypeInsert(strType, blnShow)
        If CompanyGetDataset(strCode, "", strType, True, blnShow).Tables(0).Rows.Count = 0 Then
            CompanyInsert(strCode, "Company " & strCode, "", True, "", CompanyTypeGetDataset(strType, blnShow).Tables(0).Rows(0)("CompanyTypeID"), "")
        End If
        Return CompanyGetDataset(strCode, "", strType, True, blnShow).Tables(0).Rows(0)("CompanyID")
    End Function

    Private Shared Function ContactID(ByVal intCompanyID As Integer, ByVal strFirst As String, ByVal strLast As String, ByVal strEmail As String) As Integer
        ContactInsert(intCompanyID, 0, strFirst, strLast, "", "Sales", "555 0100", "", "", "555 0199", strEmail, "", 0)
        Return ContactGetDatasetByCompanyID(intCompanyID).Tables(0).Select("ContactLastName = '" & strLast & "'")(0)("ContactID")
    End Function

    Private Shared Function ItemID(ByVal strCode As String, ByVal decPrice As Decimal) As Integer
        ItemInsert(strCode, decPrice, "Item " & strCode, s_intLeadTimeID, "", 0, 0, True, True)
        Return ItemGetDatasetByItemCode(strCode).Tables(0).Rows(0)("ItemID")
    End Function

    Private Shared Sub Prepare()
        Config("GST", "10")
        Config("Report PDF Path", strPdfFolder)
        For Each s In {"Current", "Won"}
            If StageGetDataset(s).Tables(0).Rows.Count = 0 Then StageInsert(s, True)
        Next
        ' The own company is the one "Default" company, as the company information page shows it.
        If CompanyGetDataset("", "", "Default", True, False).Tables(0).Rows.Count = 0 Then CompanyID("OWN", "Default", False)
        s_intOwnID = CompanyGetDataset("", "", "Default", True, False).Tables(0).Rows(0)("CompanyID")
        If TradingNamesGetDataset(s_intOwnID).Tables(0).Rows.Count = 0 Then TradingNamesInsert("Own Trading", "TQ", s_intOwnID)
        s_intEmployeeID = ContactID(s_intOwnID, "Eve", "Quoter" & strRun, "eve@example.com")
        UsersInsert("quoter" & strRun, "pw", 0, True)
        UserContactUpdate(UsersGetDataset("quoter" & strRun, "", True).Tables(0).Rows(0)("UserID"), s_intEmployeeID)
        s_intCustomerID = CompanyID("C" & strRun, "Customer", True)
        s_intContactID = ContactID(s_intCustomerID, "Carl", "Buyer" & strRun, "carl@example.com")
        LeadTimeInsert("Lead " & strRun, True)
        s_intLeadTimeID = LeadTimeGetDataset().Tables(0).Select("LeadTimeDescription = 'Lead " & strRun & "'")(0)("LeadTimeID")
        s_intItemA = ItemID("A" & strRun, 100D)
        s_intItemB = ItemID("B" & strRun, 25.5D)
    End Sub

    ' A saved quote of the run's customer dated dtDate, with sections "Option A" (2 x item A) and
    ' "Option B" (4 x item B) unless blnItems is False; gives the quote's ID.
    Private Shared Function NewQuote(ByVal strNo As String, Optional ByVal dtDate As Date = Nothing, Optional ByVal intStageID As Integer = 1,
                                     Optional ByVal blnItems As Boolean = True) As Integer
        QuoteInsert(strNo, "Pumps", If(dtDate = Nothing, Today, dtDate), "Hello", True, True, False, 30.2, 12, intStageID, "", "",
                    TradingNamesGetDataset(s_intOwnID).Tables(0).Rows(0)("TradingNameID"), 1, 1, "", s_intCustomerID, s_intContactID, s_intEmployeeID, True)
        Dim ds As New qvwGetQuoteIDDataSet
        Call New qvwGetQuoteIDDataAdapter().Fill(ds, strNo, True)
        Dim intQuoteID As Integer = ds.Tables(0).Rows(0)(0)
        If blnItems Then
            For Each opt In {New With {.Code = strNo & "A", .Desc = "Option A", .Item = s_intItemA, .Price = 100D, .Qty = 2},
                             New With {.Code = strNo & "B", .Desc = "Option B", .Item = s_intItemB, .Price = 25.5D, .Qty = 4}}
                QuoteSectionInsert(opt.Code, opt.Desc, opt.Price * opt.Qty)
                QuoteItemInsert("Item " & opt.Desc, opt.Price, opt.Qty, opt.Item, intQuoteID, QuoteSectionGetID(opt.Code), s_intLeadTimeID)
            Next
        End If
        Return intQuoteID
    End Function

    Private Shared Function Unique() As String
        Return "Q" & Guid.NewGuid().ToString("N").Substring(0, 9)
    End Function

    ' The quote list page in a parent window of its own, filtered on this quote number.
    Private Shared Function QuoteView(ByVal strNo As String) As frmQuoteView
        Dim f As New frmQuoteView(New Form With {.Size = New Drawing.Size(1024, 768)})
        f.txtQuoteNo.Text = strNo
        f.Show()
        Return f
    End Function

    Private Shared Function Column(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal strColumn As String) As Object()
        Return grid.Rows.Select(Function(r) r.Cells(strColumn).Value).ToArray()
    End Function

    ' Clicks an item of an explorer bar: its group's header first, which shows the group's items.
    Private Shared Sub Click(ByVal bar As Control, ByVal strGroup As String, ByVal strItem As String)
        bar.Controls.OfType(Of Button).First(Function(b) b.Text = strGroup).PerformClick()
        Dim btns = bar.Controls.OfType(Of Button).ToList()
        btns.Skip(btns.FindIndex(Function(b) b.Text = strGroup) + 1).First(Function(b) b.Text = strItem).PerformClick()
    End Sub

    ' An answer for a modal form of type T; a failure is kept for the test, and the form is closed.
    Private Function Answer(Of T As Form)(ByVal act As Action(Of T)) As Action(Of Form)
        Return Sub(f)
                   Try
                       act(DirectCast(f, T))
                   Catch ex As Exception
                       m_strErrors &= ex.ToString() & "; "
                   End Try
                   If f.Visible Then f.Close()
               End Sub
    End Function

    Private Shared ReadOnly OK As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK

    ' Runs a job whose modal windows get the answers in turn; gives what opened (message texts, form types).
    Private Function Run(ByVal job As Action, ByVal ParamArray answers As Action(Of Form)()) As List(Of String)
        Using a As New DialogAnswers(answers)
            a.Run(job)
            Assert.Equal("", m_strErrors)
            Return a.Seen
        End Using
    End Function

    ' Answers for the item picker and the line editor: the catalogue item strCode, intQty of it.
    Private Function Pick(ByVal strCode As String, ByVal intQty As Integer) As Action(Of Form)()
        Return {Answer(Of frmItemSelect)(Sub(f)
                                             f.txtItemCode.Text = strCode
                                             f.btnSearch.PerformClick()
                                             Click(f.uebItems, "Item", "Select")
                                         End Sub),
                Answer(Of frmQuoteItemEdit)(Sub(f)
                                                f.txtQuoteItemQty.Text = CStr(intQty)
                                                f.btnSave.PerformClick()
                                            End Sub)}
    End Function

    <Fact>
    Public Sub NewQuoteWithTwoSectionsOfCatalogueItemsIsListedWithTheTotalsTheFormShowed()
        Dim strNo As String = "", strShown As String = "", strMsg As String = ""
        Dim quote = Answer(Of frmQuoteAddEdit)(Sub(f)
                                                   f.cmbCustomer.Value = s_intCustomerID
                                                   f.cmbCustomerFirstName.Value = s_intContactID
                                                   f.txtQuoteDescription.Text = "Two options"
                                                   f.txtSectionDesc.Text = "Option A"
                                                   Click(f.uebQuote, "Quote", "Save")
                                                   strMsg = f.lblQuoteMsg.Text
                                                   Click(f.uebQuote, "Items", "Insert")
                                                   f.btnAddSection.PerformClick()
                                                   f.txtSectionDesc.Text = "Option B"
                                                   Click(f.uebQuote, "Items", "Insert")
                                                   Click(f.uebQuote, "Quote", "Save")
                                                   strNo = f.txtQuoteNo.Text
                                                   strShown = f.txtEstimatedValue.Text & "|" & f.txtGST.Text & "|" & f.lblSubTotal.Text & "|" & f.lblSectionStatus.Text & "|" & f.lblQuoteMsg.Text
                                               End Sub)
        Using view = QuoteView("")
            Run(Sub() Click(view.uebQuote, "Quote", "New"), {quote}.Concat(Pick("A" & strRun, 2)).Concat(Pick("B" & strRun, 4)).ToArray())
            Assert.Equal("New quote has been saved", strMsg)
            Assert.Equal("302.00|30.2|102.00|Section 2 of 2|Quote has been updated", strShown)
            Assert.StartsWith(TradingNamesGetDataset(s_intOwnID).Tables(0).Rows(0)("TradingNameCode") & Today.ToString("yyMMdd") & "EQ", strNo)

            view.txtQuoteNo.Text = strNo
            view.btnSearch.PerformClick()
            Assert.Equal({CObj(strNo)}, Column(view.dg, "QuoteNo"))
            Assert.Equal({CObj(302D), 30.2D, "Company C" & strRun, "Carl", "Two options"},
                         {"QuoteTotalValue", "QuoteGST", "qQuoteCustomerCompanyCompanyName", "qCustomerContactContactFirstName", "QuoteDescription"}.Select(Function(c) view.dg.Rows(0).Cells(c).Value))
            Dim dtSections = QuoteSectionGetDatasetByQuoteID(view.dg.Rows(0).Cells("QuoteID").Value).Tables(0)
            Assert.Equal({"Option A:200.00", "Option B:102.00"}, dtSections.Rows.Cast(Of DataRow).Select(Function(r) r("SectionDesc") & ":" & r("SectionSubTotal")))
        End Using
    End Sub

End Class
