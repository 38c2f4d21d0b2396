Option Explicit On

Imports System.Windows.Forms
Imports ValtatiaQuote

''' <summary>
''' What a quote needs around it: an own company with a trading name and an employee contact that
''' the logged-in user is linked to, a customer with a contact, two catalogue items, a lead time,
''' the first stage and a GST rate of 10.
''' </summary>
Friend Class QuoteWorld
    Friend Shared ReadOnly Property Instance As New QuoteWorld
    Friend ReadOnly T As String = Tag()
    Friend ReadOnly UserName As String = "User " & T
    Friend CustomerID, CustomerContactID, EmployeeContactID, TradingNameID, ItemA As Integer

    Private Sub New()
        If clsDatabaseFunctions.StageGetDataset("Current").Tables(0).Rows.Count = 0 Then clsDatabaseFunctions.StageInsert("Current", True)
        If clsDatabaseFunctions.ConfigurationGetDataset("GST", "", "").Tables(0).Rows.Count = 0 Then clsDatabaseFunctions.ConfigurationInsert("GST", "10")
        clsDatabaseFunctions.LeadTimeInsert("L " & T, True)
        Dim intOwn = NewCompany("Own " & T, "Employee")
        clsDatabaseFunctions.TradingNamesInsert("Trading " & T, "Q" & T, intOwn)
        TradingNameID = clsDatabaseFunctions.TradingNamesGetDataset(intOwn).Tables(0).Rows(0).Item(0)
        EmployeeContactID = NewContact(intOwn, "Eve" & T)
        CustomerID = NewCompany("Cust " & T, "Customer")
        CustomerContactID = NewContact(CustomerID, "Carl" & T)
        clsDatabaseFunctions.ItemInsert(T & "A", 100D, "Pump " & T, 0, "", 0, 0, True, True)
        clsDatabaseFunctions.ItemInsert(T & "B", 50D, "Valve " & T, 0, "", 0, 0, True, True)
        ItemA = clsDatabaseFunctions.ItemGetDatasetByItemCode(T & "A").Tables(0).Rows(0).Item(0)
        clsDatabaseFunctions.UsersInsert(UserName, "x", 1, True)
        ' No form of the program links a login to its employee contact.
        Sql("INSERT INTO UserContact (UserID, ContactID) SELECT UserID, " & EmployeeContactID & " FROM Users WHERE Username = '" & UserName & "'")
    End Sub

    Private Shared Function NewContact(intCompany As Integer, strFirstName As String) As Integer
        clsDatabaseFunctions.ContactInsert(intCompany, 0, strFirstName, "Last", "", "Sales", "1", "", "", "2", LCase(strFirstName) & "@example.com", "", 0)
        Return clsDatabaseFunctions.ContactGetDatasetByCompanyID(intCompany).Tables(0).Rows(0).Item("ContactID")
    End Function

    ''' <summary>A quote of the customer with two pumps (200) in section "Option 1"; returns its QuoteNo.</summary>
    Friend Function NewQuote(strDescription As String, dtDate As Date, Optional intStage As Integer = 1, Optional intEmployee As Integer = 0) As String
        Dim strNo = "N" & Tag()
        clsDatabaseFunctions.QuoteInsert(strNo, strDescription, dtDate, "Message", True, True, False, "", "20", intStage, "", "", TradingNameID, 1, 1, "",
                                         CustomerID, CustomerContactID, If(intEmployee = 0, EmployeeContactID, intEmployee), True)
        Dim ds As New qvwGetQuoteIDDataSet
        Call New qvwGetQuoteIDDataAdapter().Fill(ds, strNo, True)
        clsDatabaseFunctions.QuoteSectionInsert(strNo, "Option 1", 200)
        clsDatabaseFunctions.QuoteItemInsert("Pump", 100D, 2, ItemA, ds.Tables(0).Rows(0).Item(0), clsDatabaseFunctions.QuoteSectionGetID(strNo), 0)
        Return strNo
    End Function

    Friend Shared Sub Sql(strText As String)
        Using conn As New SqlClient.SqlConnection(ApplicationVariables.gStringConnection)
            conn.Open()
            Using cmd As New SqlClient.SqlCommand(strText, conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Class

''' <summary>The quote jobs through frmQuoteView, frmQuoteAddEdit and their dialogs.</summary>
Public Class QuoteJobTests

    Private ReadOnly W As QuoteWorld = QuoteWorld.Instance

    Public Sub New()
        gUsername = W.UserName
    End Sub

    Private Shared Function Rows(f As frmQuoteView) As List(Of DataRow)
        Return CType(f.dg.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)().ToList()
    End Function

    Private Shared Function Search(f As frmQuoteView, strQuoteNo As String) As List(Of DataRow)
        f.txtQuoteNo.Text = strQuoteNo
        f.btnSearch.PerformClick()
        Return Rows(f)
    End Function

    ''' <summary>Inserts the catalogue item strCode with the quantity into the current section.</summary>
    Private Shared Sub InsertItem(d As frmQuoteAddEdit, strCode As String, strQty As String)
        WhenShown(Of frmItemSelect)(Sub(s)
                                        s.txtItemCode.Text = strCode
                                        s.btnSearch.PerformClick()
                                        Click(s.uebItems, "Item", "Select")
                                    End Sub)
        WhenShown(Of frmQuoteItemEdit)(Sub(q)
                                           q.txtQuoteItemQty.Text = strQty
                                           q.btnSave.PerformClick()
                                       End Sub)
        Click(d.uebQuote, "Items", "Insert")
    End Sub

    ''' <summary>A new quote for the customer with two sections of catalogue items, saved and found in the list.</summary>
    <Fact>
    Public Sub NewQuoteWithTwoSectionsIsListedWithTheFormsTotal()
        Dim strTotal As String = "", strGST As String = "", strQuoteNo As String = ""
        Using f As New frmQuoteView(New Form)
            f.Show()
            WhenShown(Of frmQuoteAddEdit)(
                Sub(d)
                    d.cmbCustomer.Value = W.CustomerID
                    d.cmbCustomerFirstName.Value = W.CustomerContactID
                    d.txtQuoteDescription.Text = "Pumps " & W.T
                    d.txtSectionDesc.Text = "Option 1"
                    InsertItem(d, W.T & "A", "2")
                    d.btnAddSection.PerformClick()
                    d.txtSectionDesc.Text = "Option 2"
                    InsertItem(d, W.T & "B", "3")
                    Click(d.uebQuote, "Quote", "Save")
                    Assert.Equal("Quote has been updated", d.lblQuoteMsg.Text)
                    strTotal = d.txtEstimatedValue.Text
                    strGST = d.txtGST.Text
                    strQuoteNo = d.txtQuoteNo.Text
                    d.Close()
                End Sub)
            Click(f.uebQuote, "Quote", "New")
            Assert.Equal("350.00", strTotal)
            Assert.Equal("35", strGST)
            f.txtQuoteNo.Text = strQuoteNo
            f.btnSearch.PerformClick()
            Dim r = Rows(f).Single()
            Assert.Equal(350D, CDec(r("QuoteTotalValue")))
            Assert.Equal("Cust " & W.T, r("qQuoteCustomerCompanyCompanyName"))
        End Using
        Dim ds = clsDatabaseFunctions.QuoteSectionGetDatasetByQuoteID(gQuoteID)
        Assert.Equal({"Option 1", "Option 2"}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(s) CStr(s("SectionDesc"))))
        Assert.Equal({200D, 150D}, ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(s) CDec(s("SectionSubTotal"))))
    End Sub

    <Fact>
    Public Sub QuoteListFiltersByNumberCustomerContactStageDatesAndItem()
        Dim strStage = "S " & W.T & Tag()
        clsDatabaseFunctions.StageInsert(strStage, True)
        Dim strOld = W.NewQuote("Old", Today.AddDays(-10), clsDatabaseFunctions.StageGetDataset(strStage).Tables(0).Rows(0).Item(0))
        Dim strNew = W.NewQuote("New", Today)
        Using f As New frmQuoteView(New Form)
            f.Show()
            Dim listed = Function() Rows(f).Select(Function(r) CStr(r("QuoteNo"))).ToList()
            Assert.Equal({strOld}, Search(f, strOld).Select(Function(r) CStr(r("QuoteNo"))))
            f.txtQuoteNo.Text = ""
            f.txtCustomer.Text = "Cust " & W.T
            f.txtFirstName.Text = "Carl" & W.T
            f.btnSearch.PerformClick()
            Assert.Subset(listed().ToHashSet(), {strOld, strNew}.ToHashSet())
            f.cmbStage.Text = strStage
            f.btnSearch.PerformClick()
            Assert.Equal({strOld}, listed())
            f.cmbStage.Text = ""
            f.cmbFrom.Value = Today.AddDays(-5)
            f.btnSearch.PerformClick()
            Assert.Contains(strNew, listed())
            Assert.DoesNotContain(strOld, listed())
            f.cmbFrom.Value = Today.AddDays(-20)
            f.txtItemCode.Text = W.T & "A"
            f.btnSearch.PerformClick()
            Assert.Subset(listed().ToHashSet(), {strOld, strNew}.ToHashSet())
            f.txtItemCode.Text = W.T & "B"
            f.btnSearch.PerformClick()
            Assert.DoesNotContain(strNew, listed())
        End Using
    End Sub

    <Fact>
    Public Sub EditedQuoteIsListedWithItsNewDescription()
        Dim strNo = W.NewQuote("Before", Today)
        Using f As New frmQuoteView(New Form)
            f.Show()
            Search(f, strNo)
            WhenShown(Of frmQuoteAddEdit)(Sub(d)
                                              Assert.Equal(strNo, d.txtQuoteNo.Text)
                                              Assert.Equal(W.CustomerContactID, CInt(d.cmbCustomerFirstName.Value))
                                              Assert.Equal("Option 1", d.txtSectionDesc.Text)
                                              d.txtQuoteDescription.Text = "After"
                                              Click(d.uebQuote, "Quote", "Save")
                                              Assert.Equal("Quote has been updated", d.lblQuoteMsg.Text)
                                              d.Close()
                                          End Sub)
            Click(f.uebQuote, "Quote", "Edit")
            Assert.Equal("After", Search(f, strNo).Single()("QuoteDescription"))
        End Using
    End Sub

    ''' <summary>A copy is a new quote of the same customer; only a copy with items has the items.</summary>
    <Fact>
    Public Sub CopiedQuoteHasItemsOnlyWhenCopiedWithItems()
        Dim strNo = W.NewQuote("Source", Today)
        Using f As New frmQuoteView(New Form)
            f.Show()
            For Each strCopy In {"Copy", "Copy with Items"}
                Dim strNewNo As String = ""
                Search(f, strNo)
                WhenShown(Of frmQuoteAddEdit)(Sub(d)
                                                  Click(d.uebQuote, "Quote", "Save")
                                                  strNewNo = d.txtQuoteNo.Text
                                                  d.Close()
                                              End Sub)
                Click(f.uebQuote, "Quote", strCopy)
                Dim r = Search(f, strNewNo).Single()
                Assert.NotEqual(strNo, strNewNo)
                Assert.Equal("Source", r("QuoteDescription"))
                Assert.Equal(If(strCopy = "Copy", 0D, 200D), CDec(r("QuoteTotalValue")))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DeletedQuoteLeavesTheList()
        Dim strNo = W.NewQuote("Doomed", Today)
        Using f As New frmQuoteView(New Form)
            f.Show()
            Search(f, strNo)
            AnswerMessage(New List(Of String))
            Click(f.uebQuote, "Quote", "Delete")
            Assert.Empty(Search(f, strNo))
        End Using
    End Sub

    <Fact>
    Public Sub PhoneFollowupIsLoggedEditedAndDeleted()
        Dim strNo = W.NewQuote("Calls", Today)
        Using f As New frmQuoteView(New Form)
            f.Show()
            Search(f, strNo)
            WhenShown(Of frmQuoteAddEdit)(
                Sub(d)
                    Dim notes = Function() CType(d.dgFollowup.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("QuoteFollowupNote"))).ToList()
                    Click(d.uebQuote, "Followup", "Phone")
                    Assert.Equal({"Phone Followup was sent"}, notes())
                    WhenShown(Of frmQuoteFollowupEdit)(Sub(e)
                                                           e.txtQuoteFollowupNote.Text = "Called back"
                                                           e.btnSave.PerformClick()
                                                       End Sub)
                    Click(d.uebQuote, "Followup", "Edit")
                    Assert.Equal({"Called back"}, notes())
                    AnswerMessage(New List(Of String))
                    Click(d.uebQuote, "Followup", "Delete")
                    Assert.Empty(notes())
                    d.Close()
                End Sub)
            Click(f.uebQuote, "Quote", "Edit")
        End Using
    End Sub

    Private Shared Sub SetConfiguration(strName As String, strValue As String)
        If clsDatabaseFunctions.ConfigurationGetDataset(strName, "", "").Tables(0).Rows.Count = 0 Then
            clsDatabaseFunctions.ConfigurationInsert(strName, strValue)
        Else
            clsDatabaseFunctions.ConfigurationUpdate(strName, strValue)
        End If
    End Sub

    Private Shared Function ReportFolder() As String
        Dim strFolder = Path.Combine(Path.GetTempPath(), "quotes " & Tag())
        SetConfiguration("Report PDF Path", strFolder)
        Return strFolder
    End Function

    ''' <summary>The drafts saved while action runs.</summary>
    Private Shared Function Drafts(action As Action) As String()
        Dim strFolder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Drafts")
        Directory.CreateDirectory(strFolder)
        Dim before = Directory.GetFiles(strFolder)
        action()
        Return Directory.GetFiles(strFolder).Except(before).Select(Function(x) File.ReadAllText(x)).ToArray()
    End Function

    Private Shared Function Followups(strQuoteNo As String) As IEnumerable(Of String)
        Dim ds As New qvwGetQuoteIDDataSet
        Call New qvwGetQuoteIDDataAdapter().Fill(ds, strQuoteNo, True)
        Return clsDatabaseFunctions.QuoteFollowupGetDatasetByQuoteID(ds.Tables(0).Rows(0).Item(0)).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("QuoteFollowupNote")))
    End Function

    <Fact>
    Public Sub PreviewedQuoteIsExportedToTheReportPath()
        Dim strNo = W.NewQuote("Preview", Today)
        Dim strFolder = ReportFolder()
        Using f As New frmQuoteView(New Form)
            f.Show()
            Search(f, strNo)
            WhenShown(Of frmCrystalReportViewer)(Sub(v) v.Close())
            Click(f.uebQuote, "Quote", "Preview")
        End Using
        Assert.True(File.Exists(Path.Combine(strFolder, "Quote No " & strNo & " - Cust " & W.T & " - Preview.pdf")))
    End Sub

    <Fact>
    Public Sub EmailedQuoteIsADraftToTheContactWithThePdf()
        Dim strNo = W.NewQuote("Mail", Today)
        ReportFolder()
        Dim strSignature = Path.GetTempFileName()
        File.WriteAllText(strSignature, "<p>!MessageBody!</p><p>!EmployeeName!</p>")
        SetConfiguration("Email Signature", strSignature)
        Dim strName = "Quote No " & strNo & " - Cust " & W.T & " - Mail"
        Using f As New frmQuoteView(New Form)
            f.Show()
            Search(f, strNo)
            Dim eml = Drafts(Sub() Click(f.uebQuote, "Quote", "Email Quote")).Single()
            Assert.Contains("To: carl" & W.T & "@example.com", eml)
            Assert.Contains("Subject: " & strName, eml)
            Assert.Contains("filename=""" & strName & ".pdf""", eml)
        End Using
        Assert.Equal({"Quote Email was sent"}, Followups(strNo))
    End Sub

    <Fact>
    Public Sub EmailedFollowupIsADraftAndLogged()
        Dim strNo = W.NewQuote("Chase", Today)
        Using f As New frmQuoteView(New Form)
            f.Show()
            Search(f, strNo)
            WhenShown(Of frmQuoteAddEdit)(Sub(d)
                                              Dim eml = Drafts(Sub() Click(d.uebQuote, "Followup", "Email")).Single()
                                              Assert.Contains("Subject: Followup on Quote No. " & strNo & " - Cust " & W.T & " - Chase", eml)
                                              d.Close()
                                          End Sub)
            Click(f.uebQuote, "Quote", "Edit")
        End Using
        Assert.Equal({"Email Followup was sent"}, Followups(strNo))
    End Sub

    ''' <summary>From the quote form: with nothing chosen the button adds, with a choice it edits.</summary>
    <Fact>
    Public Sub StagePaymentAndReferralAreAddedAndEditedFromTheQuoteForm()
        Dim t = Tag()
        Using f As New frmQuoteView(New Form)
            f.Show()
            WhenShown(Of frmQuoteAddEdit)(
                Sub(d)
                    For Each c In {New With {.Combo = d.cmbStage, .Button = d.btnStage},
                                   New With {.Combo = d.cmbPayment, .Button = d.btnPayment},
                                   New With {.Combo = d.cmbReferral, .Button = d.btnReferral}}
                        For Each strName In {"Add " & t, "Edit " & t}
                            c.Combo.Text = If(strName.StartsWith("Add"), "", "Add " & t)
                            WhenShown(Of Form)(Sub(a)
                                                   Dim txt = a.Controls.Find(a.Name.Replace("frm", "txt").Replace("AddEdit", "Description"), True).Single()
                                                   Assert.Equal(c.Combo.Text, txt.Text)
                                                   txt.Text = strName
                                                   CType(a.Controls.Find("btnSaveExit", True).Single(), Button).PerformClick()
                                               End Sub, Function(a) a IsNot d AndAlso a.Name.EndsWith("AddEdit"))
                            c.Button.PerformClick()
                        Next
                        c.Combo.Text = "Edit " & t
                        Assert.NotNull(c.Combo.Value)
                    Next
                    d.Close()
                End Sub)
            Click(f.uebQuote, "Quote", "New")
        End Using
        Assert.Empty(clsDatabaseFunctions.StageGetDataset("Add " & t).Tables(0).Rows)
    End Sub

    <Fact>
    Public Sub SameStatusTwiceIsRefused()
        Dim strStatus = "Status " & Tag()
        Dim texts As New List(Of String)
        For i = 1 To 2
            Using f As New frmStatusEdit
                f.Show()
                f.txtStatus.Text = strStatus
                If i = 2 Then AnswerMessage(texts)
                f.btnSaveExit.PerformClick()
                Assert.Equal(i = 2, f.Visible)
            End Using
        Next
        Assert.Equal({"Status already exists"}, texts)
    End Sub

    <Fact>
    Public Sub ReorganizeGivesQuotesWithoutSectionsOneOption1Section()
        Dim strNo = W.NewQuote("Old style", Today)
        Dim ds As New qvwGetQuoteIDDataSet
        Call New qvwGetQuoteIDDataAdapter().Fill(ds, strNo, True)
        Dim intQuote As Integer = ds.Tables(0).Rows(0).Item(0)
        For Each r As DataRow In clsDatabaseFunctions.QuoteItemGetByQuoteIDDataset(intQuote).Tables(0).Rows
            clsDatabaseFunctions.QuoteItemUpdateQuoteSectionID(r("QuoteItemID"), 0)
        Next
        clsDatabaseFunctions.QuoteItemInsert("Valve", 50D, 1, 0, intQuote, 0, 0)
        Using f As New frmReorganizeData
            f.Show()
            f.lstbarAction.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Run").PerformClick()
            Assert.Equal("Reorganization Complete 100%", f.lblHeader.Text)
        End Using
        Dim sections = clsDatabaseFunctions.QuoteSectionGetDatasetByQuoteID(intQuote).Tables(0)
        Assert.Equal("Option 1", sections.Rows.Cast(Of DataRow).Single()("SectionDesc"))
        Assert.Equal(250D, CDec(sections.Rows(0)("SectionSubTotal")))
    End Sub

    <Fact>
    Public Sub UnsavedQuotesGetTheCodesMessages()
        Dim strNo = W.NewQuote("Copy me", Today)
        Dim texts As New List(Of String)
        Using f As New frmQuoteView(New Form)
            f.Show()
            WhenShown(Of frmQuoteAddEdit)(Sub(d)
                                              AnswerMessage(texts)
                                              Click(d.uebQuote, "Quote", "Save")
                                              d.Close()
                                          End Sub)
            Click(f.uebQuote, "Quote", "New")
            Search(f, strNo)
            WhenShown(Of frmQuoteAddEdit)(Sub(d)
                                              For Each strItem In {"Preview", "Email"}
                                                  AnswerMessage(texts)
                                                  Click(d.uebQuote, "Quote", strItem)
                                              Next
                                              d.Close()
                                          End Sub)
            Click(f.uebQuote, "Quote", "Copy")
        End Using
        Assert.Equal({"Please enter Customer Name.", "Please Save Quote first !", "Please Save Quote first !"}, texts)
    End Sub

End Class
