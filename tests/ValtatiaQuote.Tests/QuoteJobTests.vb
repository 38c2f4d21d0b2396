Option Explicit On

Imports System.Configuration
Imports System.Text
Imports System.Windows.Forms
Imports ValtatiaQuote
Imports ValtatiaQuote.ApplicationVariables
Imports ValtatiaQuote.clsDatabaseFunctions

''' <summary>
''' The quote jobs through the forms as the program joins them (the quote list opens the quote form,
''' which opens its dialogs). Modal windows get their answers in the order they open (DialogAnswers).
''' </summary>
Public Class QuoteJobTests

    ' Made once per run: the own company's employee Eve, linked to the run's user, and a trading name;
    ' the customer's contact Carl; items A (100) and B (25.50) with a lead time; GST 10%; the PDF folder.
    Private Shared ReadOnly strRun As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    ''' <summary>
    ''' Written to configuration in Prepare. The email test looks for the preview PDF in this
    ''' folder.
    ''' </summary>
    Private Shared ReadOnly strPdfFolder As String = Path.Combine(Path.GetTempPath(), "ValtatiaQuote reports")
    ''' <summary>
    ''' Shared across instances. xUnit builds a new instance for each test, so Prepare runs only in
    ''' the first constructor, and the Shared IDs serve every later test.
    ''' </summary>
    Private Shared s_blnReady As Boolean
    Private Shared s_intOwnID, s_intEmployeeID, s_intCustomerID, s_intContactID, s_intItemA, s_intItemB, s_intLeadTimeID As Integer
    ''' <summary>
    ''' Per test. Answer appends any failure raised inside a modal window here, and Run asserts it
    ''' is still empty after each job.
    ''' </summary>
    Private m_strErrors As String = ""

    ''' <summary>
    ''' gUsername is set on every construction because one test switches to another user. The next
    ''' test then runs again as the user linked to the run's employee.
    ''' </summary>
    Public Sub New()
        If Not s_blnReady Then Prepare()
        s_blnReady = True
        gUsername = "quoter" & strRun
    End Sub

    ''' <summary>
    ''' Updates the setting if the key already exists, otherwise inserts it.
    ''' </summary>
    Private Shared Sub Config(ByVal strKey As String, ByVal strValue As String)
        If ConfigurationGetDataset(strKey, "", "").Tables(0).Rows.Count = 0 Then ConfigurationInsert(strKey, strValue) Else ConfigurationUpdate(strKey, strValue)
    End Sub

    ''' <summary>
    ''' Makes the company type if missing, inserts the company, and returns the first company found
    ''' by that code and type.
    ''' </summary>
    Private Shared Function CompanyID(ByVal strCode As String, ByVal strType As String, ByVal blnShow As Boolean) As Integer
        If CompanyTypeGetDataset(strType, blnShow).Tables(0).Rows.Count = 0 Then CompanyTypeInsert(strType, blnShow)
        CompanyInsert(strCode, "Company " & strCode, "", True, "", CompanyTypeGetDataset(strType, blnShow).Tables(0).Rows(0)("CompanyTypeID"), "")
        Return CompanyGetDataset(strCode, "", strType, True, blnShow).Tables(0).Rows(0)("CompanyID")
    End Function

    ''' <summary>
    ''' The new contact is found among the company's contacts by last name. Callers pass names
    ''' carrying the run tag, so the match is unique.
    ''' </summary>
    Private Shared Function ContactID(ByVal intCompanyID As Integer, ByVal strFirst As String, ByVal strLast As String, ByVal strEmail As String) As Integer
        ContactInsert(intCompanyID, 0, strFirst, strLast, "", "Sales", "555 0100", "", "", "555 0199", strEmail, "", 0)
        Return ContactGetDatasetByCompanyID(intCompanyID).Tables(0).Select("ContactLastName = '" & strLast & "'")(0)("ContactID")
    End Function

    ''' <summary>
    ''' Uses s_intLeadTimeID, so Prepare must set the lead time before it makes any items.
    ''' </summary>
    Private Shared Function ItemID(ByVal strCode As String, ByVal decPrice As Decimal) As Integer
        ItemInsert(strCode, decPrice, "Item " & strCode, s_intLeadTimeID, "", 0, 0, True, True)
        Return ItemGetDatasetByItemCode(strCode).Tables(0).Rows(0)("ItemID")
    End Function

    ''' <summary>
    ''' The order matters: the trading name needs the own company, and the user is linked to the
    ''' employee contact. The items take the lead time, so that is made before them.
    ''' </summary>
    Private Shared Sub Prepare()
        ' With GST at 10, a quote totalling 302 shows GST 30.2.
        Config("GST", "10")
        Config("Report PDF Path", strPdfFolder)
        For Each s In {"Current", "Won"}
            If StageGetDataset(s).Tables(0).Rows.Count = 0 Then StageInsert(s, True)
        Next
        ' The employees are contacts of the "Employee" company, whose trading names number the quotes.
        If CompanyGetDataset("", "", "Employee", True, True).Tables(0).Rows.Count = 0 Then CompanyID("STAFF", "Employee", True)
        ' The own company is the first "Employee" company, whether just made or already stored.
        s_intOwnID = CompanyGetDataset("", "", "Employee", True, True).Tables(0).Rows(0)("CompanyID")
        ' A trading name is made only if there is none. The tests read the first trading name's
        ' code rather than assuming "TQ".
        If TradingNamesGetDataset(s_intOwnID).Tables(0).Rows.Count = 0 Then TradingNamesInsert("Own Trading", "TQ", s_intOwnID)
        s_intEmployeeID = ContactID(s_intOwnID, "Eve", "Quoter" & strRun, "eve@example.com")
        UsersInsert("quoter" & strRun, "pw", 0, True)
        ' Links the run's user to the employee contact, so new quotes take that employee and their
        ' initials.
        UserContactUpdate(UsersGetDataset("quoter" & strRun, "", True).Tables(0).Rows(0)("UserID"), s_intEmployeeID)
        s_intCustomerID = CompanyID("C" & strRun, "Customer", True)
        s_intContactID = ContactID(s_intCustomerID, "Carl", "Buyer" & strRun, "carl@example.com")
        LeadTimeInsert("Lead " & strRun, True)
        s_intLeadTimeID = LeadTimeGetDataset().Tables(0).Select("LeadTimeDescription = 'Lead " & strRun & "'")(0)("LeadTimeID")
        s_intItemA = ItemID("A" & strRun, 100D)
        s_intItemB = ItemID("B" & strRun, 25.5D)
    End Sub

    ' A saved "Pumps" quote of Carl's, with sections "Option A" (2 x A) and "Option B" (4 x B) when blnItems.
    Private Shared Function NewQuote(ByVal strNo As String, Optional ByVal dtDate As Date = Nothing, Optional ByVal intStageID As Integer = 1,
                                     Optional ByVal blnItems As Boolean = True) As Integer
        ' An omitted Date stays at its default, which equals Nothing, so the quote is dated Today.
        QuoteInsert(strNo, "Pumps", If(dtDate = Nothing, Today, dtDate), "Hello", True, True, False, 30.2, 12, intStageID, "", "",
                    TradingNamesGetDataset(s_intOwnID).Tables(0).Rows(0)("TradingNameID"), 1, 1, "", s_intCustomerID, s_intContactID, s_intEmployeeID, True)
        Dim ds As New qvwGetQuoteIDDataSet
        ' Reads the new quote's ID by its number. The delete test passes False here instead and
        ' still finds a quote it deleted.
        Call New qvwGetQuoteIDDataAdapter().Fill(ds, strNo, True)
        Dim intQuoteID As Integer = ds.Tables(0).Rows(0)(0)
        ' Each section is coded strNo & option, and its subtotal is price × quantity: A gives 100
        ' × 2 = 200 and B gives 25.50 × 4 = 102, so a quote with items totals 302. The line is
        ' tied to the section whose ID is looked up by that code.
        Dim section = Sub(strOption As String, intItemID As Integer, decPrice As Decimal, intQty As Integer)
            QuoteSectionInsert(strNo & strOption, "Option " & strOption, decPrice * intQty)
            QuoteItemInsert("Item Option " & strOption, decPrice, intQty, intItemID, intQuoteID, QuoteSectionGetID(strNo & strOption), s_intLeadTimeID)
        End Sub
        If blnItems Then
            section("A", s_intItemA, 100D, 2)
            section("B", s_intItemB, 25.5D, 4)
        End If
        Return intQuoteID
    End Function

    ''' <summary>
    ''' "Q" followed by 9 hex characters of a new GUID, unique enough to filter the quote list on.
    ''' </summary>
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

    ''' <summary>
    ''' The named cell of every row, in grid order.
    ''' </summary>
    Private Shared Function Column(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal strColumn As String) As Object()
        Return grid.Rows.Select(Function(r) r.Cells(strColumn).Value).ToArray()
    End Function

    ''' <summary>
    ''' Cells of the first row only, in the order the columns are named.
    ''' </summary>
    Private Shared Function Cells(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal ParamArray columns As String()) As Object()
        Return columns.Select(Function(c) grid.Rows(0).Cells(c).Value).ToArray()
    End Function

    ''' <summary>
    ''' Each section as "description:subtotal", for example "Option A:200.00" for two of A.
    ''' </summary>
    Private Shared Function Sections(ByVal intQuoteID As Integer) As IEnumerable(Of String)
        Return QuoteSectionGetDatasetByQuoteID(intQuoteID).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("SectionDesc")) & ":" & CStr(r("SectionSubTotal")))
    End Function

    ' Clicks an item of an explorer bar: its group's header first, which shows the group's items.
    Private Shared Sub Click(ByVal bar As Control, ByVal strGroup As String, ByVal strItem As String)
        ' Clicks the group's header first, which shows that group's items.
        bar.Controls.OfType(Of Button).First(Function(b) b.Text = strGroup).PerformClick()
        Dim btns = bar.Controls.OfType(Of Button).ToList()
        ' Only buttons after the header are searched, so an item caption found in several groups
        ' resolves to the named group's own. For example, "Followup","Edit" picks the Edit under
        ' Followup rather than the one under Quote.
        btns.Skip(btns.FindIndex(Function(b) b.Text = strGroup) + 1).First(Function(b) b.Text = strItem).PerformClick()
    End Sub

    ' An answer for a modal form of type T; a failure is kept for the test, and the form is closed.
    Private Function Answer(Of T As Form)(ByVal act As Action(Of T)) As Action(Of Form)
        ' Exceptions are caught so a failing assertion inside a modal loop cannot escape it. They
        ' are kept for Run to report, and a form still visible is closed so the job can finish.
        Return Sub(f)
            Try
                act(DirectCast(f, T))
            Catch ex As Exception
                m_strErrors &= ex.ToString() & "; "
            End Try
            If f.Visible Then f.Close()
        End Sub
    End Function

    ''' <summary>
    ''' Accepts a message box, such as a delete confirmation, by ending it with OK.
    ''' </summary>
    Private Shared ReadOnly OK As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK

    ' Runs a job whose modal windows get the answers in turn; gives what opened (message texts, form types).
    Private Function Run(ByVal job As Action, ByVal ParamArray answers As Action(Of Form)()) As List(Of String)
        Using a As New DialogAnswers(answers)
            a.Run(job)
            Assert.Equal("", m_strErrors)
            Return a.Seen
        End Using
    End Function

    ' The item picker's and the line editor's answers: intQty of catalogue item strCode.
    Private Function Pick(ByVal strCode As String, ByVal intQty As Integer) As Action(Of Form)()
        ' Two answers in the order their windows open: the picker finds and selects the item, then
        ' the line editor sets the quantity and saves.
        Return {Answer(Of frmItemSelect)(Sub(f)
            f.txtItemCode.Text = strCode
            f.btnSearch.PerformClick()
            Click(f.uebItems, "Item", "Select")
        End Sub), Answer(Of frmQuoteItemEdit)(Sub(f)
            f.txtQuoteItemQty.Text = CStr(intQty)
            f.btnSave.PerformClick()
        End Sub)}
    End Function

    <Fact>
    Public Sub UserEditLinksTheEmployeeANewQuoteTakesAndAnUnsavedQuoteIsRefused()
        Dim strUser As String = "u" & Unique()
        ' A second contact of the own company, whose initials should appear in the quote number.
        Dim intAnn As Integer = ContactID(s_intOwnID, "Ann", "Other" & strRun, "ann@example.com")
        Using page As New frmUsersView
            page.Show()
            ' The Insert click opens frmUserEdit. Setting the contact combo's Value links the new
            ' user to that contact.
            Run(Sub() page.lstbarAction.Controls.OfType(Of Button).First(Function(b) b.Text = "Insert").PerformClick(), Answer(Of frmUserEdit)(Sub(f)
                f.txtUsername.Text = strUser
                f.txtPassword.Text = "pw"
                f.cmbContact.Value = intAnn
                f.btnSaveExit.PerformClick()
            End Sub))
        End Using
        ' Switched for the rest of this test only; the constructor sets the run's user again for
        ' the next one.
        gUsername = strUser
        Dim strShown As String = ""
        Using view = QuoteView("")
            Dim seen = Run(Sub() Click(view.uebQuote, "Quote", "New"), Answer(Of frmQuoteAddEdit)(Sub(f)
                strShown = f.cmbEmployeeFirstName.Text & " " & f.txtEmployeeLastName.Text & "|" & f.txtQuoteNo.Text
                Click(f.uebQuote, "Quote", "Save")
                Click(f.uebQuote, "Quote", "Preview")
                Click(f.uebQuote, "Quote", "Email")
            End Sub))
            ' The form's type name is followed by three refusals: Save without a customer, then
            ' Preview and Email on a quote never saved.
            Assert.Equal({"frmQuoteAddEdit", "Please enter Customer Name.", "Please save a quote to first !", "Please save a quote first !"}, seen)
        End Using
        ' The form shows the linked contact as employee. The number ends with today's yyMMdd, that
        ' contact's initials AO, and digits.
        Assert.Matches("^Ann Other" & strRun & "\|\w+" & Today.ToString("yyMMdd") & "AO\d+$", strShown)
    End Sub

    <Fact>
    Public Sub NewQuoteWithTwoSectionsOfCatalogueItemsIsListedWithTheTotalsTheFormShowed()
        Dim strNo As String = "", strShown As String = ""
        ' A customer with no contacts, used to check that the contact list empties.
        Dim intNoContactsID As Integer = CompanyID("N" & Unique(), "Customer", True), intContactsListed As Integer
        Dim quote = Answer(Of frmQuoteAddEdit)(Sub(f)
            ' A customer without contacts lists none of the customer chosen before.
            f.cmbCustomer.Value = s_intCustomerID
            f.cmbCustomer.Value = intNoContactsID
            ' Read while the contactless customer is chosen.
            intContactsListed = f.cmbCustomerFirstName.Items.Count
            f.cmbCustomer.Value = s_intCustomerID
            f.cmbCustomerFirstName.Value = s_intContactID
            f.txtQuoteDescription.Text = "Two options"
            f.txtSectionDesc.Text = "Option A"
            ' The first Save happens before any line is added, which produces "New quote has been
            ' saved".
            Click(f.uebQuote, "Quote", "Save")
            strShown = f.lblQuoteMsg.Text
            ' Insert opens the item picker and then the line editor, answered by the first Pick
            ' pair.
            Click(f.uebQuote, "Items", "Insert")
            ' Starts section 2, so the second Insert fills "Option B".
            f.btnAddSection.PerformClick()
            f.txtSectionDesc.Text = "Option B"
            Click(f.uebQuote, "Items", "Insert")
            Click(f.uebQuote, "Quote", "Save")
            strNo = f.txtQuoteNo.Text
            ' Worked values: 302.00 = 200 + 102 over both sections, GST 30.2 is 10% of it, and
            ' 102.00 is the current section B's subtotal.
            strShown = String.Join("|", strShown, f.txtEstimatedValue.Text, f.txtGST.Text, f.lblSubTotal.Text, f.lblSectionStatus.Text, f.lblQuoteMsg.Text)
        End Sub)
        Using view = QuoteView("")
            ' The answers follow the opening order: the quote form, then the picker and line
            ' editor for 2 × A, then the same pair for 4 × B.
            Run(Sub() Click(view.uebQuote, "Quote", "New"), {quote}.Concat(Pick("A" & strRun, 2)).Concat(Pick("B" & strRun, 4)).ToArray())
            Assert.Equal(0, intContactsListed)
            Assert.Equal("New quote has been saved|302.00|30.2|102.00|Section 2 of 2|Quote has been updated", strShown)
            ' The number is the first trading name's code, today's date, then the employee's
            ' initials "EQ".
            Assert.StartsWith(TradingNamesGetDataset(s_intOwnID).Tables(0).Rows(0)("TradingNameCode") & Today.ToString("yyMMdd") & "EQ", strNo)
            view.txtQuoteNo.Text = strNo
            view.btnSearch.PerformClick()
            ' CObj makes the expected array Object(), so it matches what Cells returns.
            Assert.Equal({CObj(strNo), 302D, 30.2D, "Company C" & strRun, "Carl", "Two options"},
                         Cells(view.dg, "QuoteNo", "QuoteTotalValue", "QuoteGST", "qQuoteCustomerCompanyCompanyName", "qCustomerContactContactFirstName", "QuoteDescription"))
            Assert.Equal({"Option A:200.00", "Option B:102.00"}, Sections(view.dg.Rows(0).Cells("QuoteID").Value))
        End Using
    End Sub

    <Fact>
    Public Sub QuoteListFiltersByNumberCustomerContactStageDatesAndItem()
        Dim strNo As String = Unique()
        NewQuote(strNo & "1")
        ' Quote 2 is ten days old, at stage "Won", with no items; quote 3 is two months old.
        NewQuote(strNo & "2", Today.AddDays(-10), StageGetDataset("Won").Tables(0).Rows(0)("StageID"), False)
        NewQuote(strNo & "3", Today.AddMonths(-2), blnItems:=False)
        Using view = QuoteView(strNo)
            Dim search = Function(filter As Action)
                filter()
                view.btnSearch.PerformClick()
                ' Strips the shared prefix from each listed number and sorts, so the quotes read
                ' as "1,2" and so on.
                Return String.Join(",", Column(view.dg, "QuoteNo").Select(Function(o) CStr(o).Substring(strNo.Length)).OrderBy(Function(x) x))
            End Function
            ' The list starts a month back.
            Assert.Equal("1,2", search(Sub() Return))
            ' Moving From three months back brings quote 3 in.
            Assert.Equal("1,2,3", search(Sub() view.cmbFrom.Value = Today.AddMonths(-3)))
            ' To five days back drops quote 1, dated today.
            Assert.Equal("2,3", search(Sub() view.cmbTo.Value = Today.AddDays(-5)))
            ' From and To are still set, so "Won" leaves only quote 2.
            Assert.Equal("2", search(Sub() view.cmbStage.Text = "Won"))
            ' Resets To and Stage while From stays three months back, so the later searches start
            ' from all three.
            view.cmbTo.Value = Today
            view.cmbStage.Text = ""
            ' A lower-case "c" with the run tag still matches the customer of all three quotes.
            Assert.Equal("1,2,3", search(Sub() view.txtCustomer.Text = "c" & strRun))
            Assert.Equal("", search(Sub() view.txtCustomer.Text = "Nobody"))
            view.txtCustomer.Text = ""
            Assert.Equal("1,2,3", search(Sub() view.txtLastName.Text = "Buyer" & strRun))
            ' That first name belongs to the employee, not the customer contact, so nothing
            ' matches.
            Assert.Equal("", search(Sub() view.txtFirstName.Text = "Eve"))
            view.txtFirstName.Text = ""
            ' Only quote 1 has lines, so only it matches an item.
            Assert.Equal("1", search(Sub() view.txtItemCode.Text = "B" & strRun))
            view.txtItemCode.Text = ""
            ' The lower-case "option a" finds quote 1 through its line "Item Option A".
            Assert.Equal("1", search(Sub() view.txtItemDesc.Text = "option a"))
        End Using
    End Sub

    <Fact>
    Public Sub EditedQuoteLoadsItsSectionsAndIsListedWithTheNewLineAndDescriptionAlsoAfterADoubleClick()
        Dim strNo As String = Unique()
        NewQuote(strNo)
        Dim strLoaded As String = "", strLine As String = ""
        Dim quote = Answer(Of frmQuoteAddEdit)(Sub(f)
            strLoaded = String.Join("|", f.txtQuoteNo.Text, f.cmbCustomer.Text, f.txtEmail.Text, f.cmbStage.Text, f.txtEstimatedValue.Text,
                                    f.lblSectionStatus.Text, f.txtSectionDesc.Text, f.lblSubTotal.Text, f.dgItems.Rows.Count)
            ' Moves to section 2, whose single line is then the one Edit opens.
            f.btnNextSection.PerformClick()
            strLoaded &= "|" & f.txtSectionDesc.Text & "|" & f.lblSubTotal.Text
            Click(f.uebQuote, "Items", "Edit")
            f.txtQuoteDescription.Text = "Pumps and valves"
            ' Picking the trading name again keeps the number of the quote being updated.
            Dim objTradingName As Object = f.cmbTradingName.Value
            f.cmbTradingName.Text = ""
            f.cmbTradingName.Value = objTradingName
            Click(f.uebQuote, "Quote", "Save")
            strLoaded &= "|" & f.lblSubTotal.Text & "|" & f.txtEstimatedValue.Text & "|" & f.lblQuoteMsg.Text
        End Sub)
        Dim line = Answer(Of frmQuoteItemEdit)(Sub(f)
            strLine = f.txtQuoteItemDescription.Text & "|" & f.txtQuoteItemQty.Text & "|" & f.txtQuoteItemPrice.Text & "|" & f.cmbQuoteItemLeadTime.Text
            ' A quantity that is not a number is reported and the line stays open.
            f.txtQuoteItemQty.Text = "ten"
            ' Saving with "ten" as the quantity is refused, and the editor stays visible, recorded
            ' as True.
            f.btnSave.PerformClick()
            strLine &= "|" & f.Visible
            f.txtQuoteItemQty.Text = "10"
            ' 10 × 25.50 gives section B 255.00, so the quote becomes 200 + 255 = 455.00 with GST
            ' 45.5.
            f.btnSave.PerformClick()
        End Sub)
        Using view = QuoteView(strNo)
            Run(Sub() Click(view.uebQuote, "Quote", "Edit"), quote, line)
            ' Worked trace: section 1 of 2 is "Option A" at 200.00 with one line; the next section
            ' is "Option B" at 102.00. After the edit it is 255.00 and the quote 455.00.
            Assert.Equal(strNo & "|Company C" & strRun & "|carl@example.com|Current|302.00|Section 1 of 2|Option A|200.00|1|Option B|102.00|255.00|455.00|Quote has been updated", strLoaded)
            Assert.Equal("Item Option B|4|25.50|Lead " & strRun & "|True", strLine)
            Assert.Equal({CObj("Pumps and valves"), 455D, 45.5D}, Cells(view.dg, "QuoteDescription", "QuoteTotalValue", "QuoteGST"))

            ' A double-click on the list edits the quote too.
            Run(Sub() GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(view.dg, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)}),
                Answer(Of frmQuoteAddEdit)(Sub(f)
                    f.txtQuoteDescription.Text = "Valves"
                    Click(f.uebQuote, "Quote", "Save")
                    strLoaded = f.txtQuoteNo.Text & "|" & f.lblQuoteMsg.Text
                End Sub))
            Assert.Equal(strNo & "|Quote has been updated", strLoaded)
            ' The list is still filtered on the number, so exactly one row shows the new
            ' description.
            Assert.Equal({CObj("Valves")}, Column(view.dg, "QuoteDescription"))
        End Using
    End Sub

    <Fact>
    Public Sub CopiedQuoteIsRefusedPreviewAndEmailUntilSavedUnderANewNumberWithOrWithoutItsItems()
        Dim strNo As String = Unique()
        NewQuote(strNo)
        Dim copies As New List(Of String)
        ' Saves the copy and records the number it was given.
        Dim save = Sub(f As frmQuoteAddEdit)
            Click(f.uebQuote, "Quote", "Save")
            copies.Add(f.txtQuoteNo.Text)
        End Sub
        Using view = QuoteView(strNo)
            Assert.Equal({"frmQuoteAddEdit", "Please Save Quote first !", "Please Save Quote first !"}, Run(Sub() Click(view.uebQuote, "Quote", "Copy"), Answer(Of frmQuoteAddEdit)(Sub(f)
                Click(f.uebQuote, "Quote", "Preview")
                Click(f.uebQuote, "Quote", "Email")
                save(f)
            End Sub)))
            Run(Sub() Click(view.uebQuote, "Quote", "Copy with Items"), Answer(Of frmQuoteAddEdit)(save))
            ' The plain copy, the copy with items and the original all carry different numbers.
            Assert.Equal(3, copies.Append(strNo).Distinct().Count())
            ' The plain copy has no items; the copy with items has both sections with their lines.
            For Each c In {(copies(0), 0D), (copies(1), 302D)}
                view.txtQuoteNo.Text = c.Item1
                view.btnSearch.PerformClick()
                Assert.Equal({CObj(c.Item1), "Pumps", "Carl", c.Item2}, Cells(view.dg, "QuoteNo", "QuoteDescription", "qCustomerContactContactFirstName", "QuoteTotalValue"))
            Next
            ' After the loop the grid shows the copy with items, so these are its sections.
            Assert.Equal({"Option A:200.00", "Option B:102.00"}, Sections(view.dg.Rows(0).Cells("QuoteID").Value))
        End Using
    End Sub

    <Fact>
    Public Sub DeletedQuoteLeavesTheListAndAnEmptyListHasNothingToDelete()
        Dim strNo As String = Unique()
        NewQuote(strNo)
        Using view = QuoteView(strNo)
            Assert.Equal(1, view.dg.Rows.Count)
            ' The confirmation is answered with OK, and the only row leaves the list.
            Assert.Equal({"Are you sure you want to delete quote?"}, Run(Sub() Click(view.uebQuote, "Quote", "Delete"), OK))
            Assert.Empty(view.dg.Rows)
            ' Delete on the empty list shows this message and asks nothing more.
            Assert.Equal({"There is no record for the action to be done"}, Run(Sub() Click(view.uebQuote, "Quote", "Delete")))
        End Using
        Dim ds As New qvwGetQuoteIDDataSet
        ' Filled with False, the adapter still finds the deleted quote's row.
        Call New qvwGetQuoteIDDataAdapter().Fill(ds, strNo, False)
        Assert.Equal(1, ds.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub PhoneFollowupIsLoggedEditedAndDeleted()
        Dim strNo As String = Unique()
        NewQuote(strNo)
        Dim notes As New List(Of String)
        ' Records the follow-up grid as "note/person" rows, one string per step.
        Dim shown = Sub(f As frmQuoteAddEdit) notes.Add(String.Join(",", f.dgFollowup.Rows.Select(Function(r) r.Cells("QuoteFollowupNote").Value & "/" & r.Cells("QuoteFollowupPerson").Value)))
        Dim quote = Answer(Of frmQuoteAddEdit)(Sub(f)
            ' Phone logs a follow-up, Edit opens the follow-up editor, and Delete asks for
            ' confirmation. The answers are supplied in that order: the editor, then OK.
            For Each strItem In {"Phone", "Edit", "Delete"}
                Click(f.uebQuote, "Followup", strItem)
                shown(f)
            Next
        End Sub)
        Dim edit = Answer(Of frmQuoteFollowupEdit)(Sub(f)
            notes.Add(f.txtQuoteFollowupNote.Text)
            f.txtQuoteFollowupNote.Text = "Called back"
            f.btnSave.PerformClick()
        End Sub)
        Using view = QuoteView(strNo)
            Assert.Equal({"frmQuoteAddEdit", "frmQuoteFollowupEdit", "Are you sure you want to delete followup?"}, Run(Sub() Click(view.uebQuote, "Quote", "Edit"), quote, edit, OK))
        End Using
        ' Worked sequence: the logged phone note with the user, the note the editor loaded, the
        ' edited note, then an empty grid after the delete.
        Assert.Equal({"Phone Followup was sent/" & gUsername, "Phone Followup was sent", "Called back/" & gUsername, ""}, notes)
    End Sub

    <Fact>
    Public Sub QuoteFormPreviewsAndEmailsTheQuoteAndAFollowupAsTheListEmailsAFollowup()
        Dim strSignature As String = Path.Combine(Path.GetTempPath(), "quote-signature.html")
        Dim strShipped As String = ConfigurationGetDataset("Email Signature", "", "").Tables(0).Rows(0)(1)
        ' A template with the two placeholders the emails fill in. The shipped setting is saved
        ' above and restored after each part.
        File.WriteAllText(strSignature, "<p>!MessageBody!</p><p>!EmployeeName!, employee@company.example</p>")
        Config("Email Signature", strSignature)
        Dim strNo As String = Unique()
        Dim strName As String = strNo & " - Company C" & strRun & " - Pumps"
        Dim strPdf As String = Path.Combine(strPdfFolder, "Quote No " & strName & ".pdf")
        ' The drafts folder is taken from the test's app settings, under the base directory.
        Dim strDrafts As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("OutlookDraftsFolder"))
        Directory.CreateDirectory(strDrafts)
        ' Snapshot of the folder, so only drafts written by this test are compared.
        Dim astrBefore As String() = Directory.GetFiles(strDrafts)
        Dim blnPdfAtPreview As Boolean, strNotes As String = ""
        NewQuote(strNo)
        Using view = QuoteView(strNo)
            Run(Sub() Click(view.uebQuote, "Quote", "Edit"), Answer(Of frmQuoteAddEdit)(Sub(f)
                Click(f.uebQuote, "Quote", "Preview")
                blnPdfAtPreview = File.Exists(strPdf)
                Click(f.uebQuote, "Quote", "Email")
                Click(f.uebQuote, "Followup", "Email")
                strNotes = String.Join(",", Column(f.dgFollowup, "QuoteFollowupNote"))
            End Sub))
            Run(Sub() Click(view.uebQuote, "Quote", "Email Followup"))
        End Using
        Config("Email Signature", strShipped)
        Assert.True(blnPdfAtPreview)
        Assert.Equal("Quote Email was sent,Email Followup was sent", strNotes)

        ' The quote's draft, then the form's and the list's follow-up drafts, all to Carl.
        Dim emls = Directory.GetFiles(strDrafts).Except(astrBefore).OrderBy(Function(x) x).Select(Function(x) File.ReadAllText(x)).ToList()
        ' Decodes the first base64 part: the text after the first "base64" header and blank line,
        ' up to the next '-'.
        Dim body = Function(eml As String) Encoding.UTF8.GetString(Convert.FromBase64String(eml.Split({"base64" & vbCrLf & vbCrLf}, StringSplitOptions.None)(1).Split("-"c)(0)))
        Assert.Equal(3, emls.Count)
        Assert.All(emls, Sub(eml) Assert.Contains("To: carl@example.com" & vbCrLf, eml))
        Assert.Contains("Subject: Quote No " & strName & vbCrLf, emls(0))
        ' Line breaks are removed because the attached PDF's base64 is wrapped across lines.
        Assert.Contains(Convert.ToBase64String(File.ReadAllBytes(strPdf)), emls(0).Replace(vbCrLf, ""))
        ' The employee's name and email replace the placeholders in the template.
        Assert.Contains("Eve Quoter" & strRun & "</font>, eve@example.com</p>", body(emls(0)))
        Assert.All(emls.Skip(1), Sub(eml) Assert.Contains("Subject: Followup on Quote No. " & strName & vbCrLf, eml))

        ' A template that can't be read leaves the follow-up text without the signature, from the form and the list.
        Config("Email Signature", Path.Combine(Path.GetTempPath(), "missing-" & strRun & ".html"))
        ' A new snapshot, so only the two drafts made without the template are checked.
        astrBefore = Directory.GetFiles(strDrafts)
        Using view = QuoteView(strNo)
            Run(Sub() Click(view.uebQuote, "Quote", "Edit"), Answer(Of frmQuoteAddEdit)(Sub(f) Click(f.uebQuote, "Followup", "Email")))
            Run(Sub() Click(view.uebQuote, "Quote", "Email Followup"))
        End Using
        Config("Email Signature", strShipped)
        emls = Directory.GetFiles(strDrafts).Except(astrBefore).Select(Function(x) File.ReadAllText(x)).ToList()
        Assert.Equal(2, emls.Count)
        Assert.All(emls, Sub(eml) Assert.Contains("Just a quick follow-up on the quote I have presented to you.", body(eml)))
    End Sub

    <Fact>
    Public Sub StagePaymentAndReferralAreAddedAndEditedFromTheQuoteForm()
        Dim strName As String = Unique()
        Dim loaded As New List(Of String)
        ' Answers any add or edit dialog with one text editor and one check editor. It records the
        ' loaded "text/checked", then saves under strNew.
        Dim describe = Function(strNew As String) Answer(Of Form)(Sub(d)
            Dim txt = d.Controls.OfType(Of Infragistics.Win.UltraWinEditors.UltraTextEditor).Single()
            Dim chk = d.Controls.OfType(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor).Single()
            loaded.Add(txt.Text & "/" & chk.Checked)
            ' Added inactive, so the edit must load it and keep it inactive.
            If txt.Text = "" Then chk.Checked = False
            txt.Text = strNew
            DirectCast(d.Controls("btnSaveExit"), Button).PerformClick()
        End Sub)
        Dim quote = Answer(Of frmQuoteAddEdit)(Sub(f)
            ' Each pair is a combo and the button beside it.
            For Each c In {(f.cmbStage, f.btnStage), (f.cmbPayment, f.btnPayment), (f.cmbReferral, f.btnReferral)}
                ' With nothing chosen the button adds; with a row chosen it edits that row.
                c.Item1.Text = ""
                c.Item2.PerformClick()
                c.Item1.Text = strName & "1"
                c.Item2.PerformClick()
            Next
        End Sub)
        Using view = QuoteView("")
            ' Six answers named 1, 2, 1, 2, 1, 2 (1 + i Mod 2). For each pair, the add creates
            ' name1 and the edit renames it to name2.
            Dim seen = Run(Sub() Click(view.uebQuote, "Quote", "New"), {quote}.Concat(Enumerable.Range(0, 6).Select(Function(i) describe(strName & (1 + i Mod 2)))).ToArray())
            Assert.Equal({"frmQuoteAddEdit", "frmStageAddEdit", "frmStageAddEdit", "frmPaymentAddEdit", "frmPaymentAddEdit", "frmReferralAddEdit", "frmReferralAddEdit"}, seen)
        End Using
        ' Each add opens with empty text, checked. Each edit loads name1, unchecked.
        Assert.Equal({"/True", strName & "1/False", "/True", strName & "1/False", "/True", strName & "1/False"}, loaded)
        For Each get1 In New Func(Of String, DataSet)() {AddressOf StageGetDataset, AddressOf PaymentGetDataset, AddressOf ReferralGetDataset}
            ' After the renames, name1 has no row and name2 has exactly one.
            Assert.Equal({0, 1}, {get1(strName & "1"), get1(strName & "2")}.Select(Function(ds) ds.Tables(0).Rows.Count))
            ' The third column keeps the False set when the row was added.
            Assert.False(CBool(get1(strName & "2").Tables(0).Rows(0)(2)))
        Next
    End Sub

    <Fact>
    Public Sub StatusIsAddedOnceAndRefusedTheSecondTime()
        Dim strStatus As String = Unique()
        Dim blnStillOpen As Boolean
        Dim save = Function() Answer(Of frmStatusEdit)(Sub(f)
            f.txtStatus.Text = strStatus
            f.btnSaveExit.PerformClick()
            ' Read after Save, to see whether the form closed.
            blnStillOpen = f.Visible
        End Sub)
        Using main As New frmMainQuote
            main.Show()
            Assert.Equal({"frmStatusEdit"}, Run(Sub() StartJobTests.ClickEntry(main, "Setup", "Statuses"), save()))
            Assert.False(blnStillOpen)
            ' The same status a second time is refused, and the form stays open.
            Assert.Equal({"frmStatusEdit", "Status already exists"}, Run(Sub() StartJobTests.ClickEntry(main, "Setup", "Statuses"), save()))
            Assert.True(blnStillOpen)
        End Using
        Dim ds As New vwStatusDataSet
        Call New vwStatusDataAdapter().Fill(ds, strStatus)
        Assert.Equal(1, ds.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub ReorganizeGivesEachQuoteWithoutSectionsOneOption1SectionAndItsItemsTheirLeadTime()
        ' Both quotes get lines with section 0 and lead time 0, so each needs reorganizing.
        Dim quoteIDs = {NewQuote(Unique(), blnItems:=False), NewQuote(Unique(), blnItems:=False)}
        For Each intQuoteID In quoteIDs
            QuoteItemInsert("Old line A", 10D, 3, s_intItemA, intQuoteID, 0, 0)
            QuoteItemInsert("Old line B", 5D, 2, s_intItemB, intQuoteID, 0, 0)
        Next
        Dim strHeader As String = ""
        Using main As New frmMainQuote
            main.Show()
            Run(Sub() StartJobTests.ClickEntry(main, "Setup", "Reorganize Data"), Answer(Of frmReorganizeData)(Sub(f)
                f.lstbarAction.Controls.OfType(Of Button).First(Function(b) b.Text = "Run").PerformClick()
                strHeader = f.lblHeader.Text
            End Sub))
        End Using
        Assert.Equal("Reorganization Complete 100%", strHeader)
        For Each intQuoteID In quoteIDs
            ' Worked value: 3 × 10 + 2 × 5 = 40.00 in a single "Option 1" section.
            Assert.Equal({"Option 1:40.00"}, Sections(intQuoteID))
            Dim dtItems = QuoteItemGetByQuoteIDDataset(intQuoteID).Tables(0)
            ' Every line now has the lead time its catalogue item was created with.
            Assert.All(dtItems.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(s_intLeadTimeID, CInt(r("LeadTimeID"))))
        Next
    End Sub

End Class
