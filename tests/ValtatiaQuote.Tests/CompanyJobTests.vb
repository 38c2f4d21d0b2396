Option Explicit On

Imports System.Windows.Forms
Imports ValtatiaQuote
Imports ValtatiaQuote.clsDatabaseFunctions

''' <summary>
''' The company side's jobs through its forms (companies, trading names, addresses, contacts, the own
''' company, the customer picker) against the SQL Server stand-in.
''' </summary>
Public Class CompanyJobTests

    ''' <summary>
    ''' Answers the modal windows a job opens: message boxes are recorded and answered OK; a dialog
    ''' whose type has a queued action gets that action once; any other dialog is cancelled.
    ''' </summary>
    Private Class Modals
        Implements IDisposable
        ''' <summary>
        ''' Holds the text of each message box, plus an "unexpected" entry for each dialog nobody
        ''' queued an answer for, in the order they were met. Tests compare it with exact lists, so
        ''' any extra box makes them fail.
        ''' </summary>
        Public ReadOnly Messages As New List(Of String)
        ''' <summary>
        ''' Queued answers are keyed by the dialog's type name. The first action queued for a type
        ''' answers the first dialog of that type to appear, and the next answers the next. A type
        ''' whose queue is used up falls to the cancel branch.
        ''' </summary>
        Private ReadOnly m_actions As New Dictionary(Of String, Queue(Of Action(Of Form)))
        ''' <summary>
        ''' A handled dialog stays open and modal across further ticks until it closes, so this set
        ''' keeps each form from being answered or recorded twice.
        ''' </summary>
        Private ReadOnly m_seen As New HashSet(Of Form)
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread through the message loop, and a modal
        ''' dialog's own loop keeps that running. So ticks arrive while the test is blocked inside
        ''' the call that opened the dialog.
        ''' </summary>
        Private WithEvents m_timer As New Timer With {.Interval = 50, .Enabled = True}

        ''' <summary>
        ''' Wraps the typed action so all types share one queue type. It must be called before the
        ''' click that opens the dialog, since a dialog is only looked up when a tick finds it open.
        ''' </summary>
        Public Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
            If Not m_actions.ContainsKey(GetType(T).Name) Then m_actions(GetType(T).Name) = New Queue(Of Action(Of Form))
            m_actions(GetType(T).Name).Enqueue(Sub(f) act(DirectCast(f, T)))
        End Sub

        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_timer.Tick
            ' Works on a copied list, so forms opening or closing during the loop don't change
            ' what it enumerates.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' Only visible modal windows count, so the modeless forms under test and
                ' CompanyView's unshown parent are never answered.
                If Not f.Modal OrElse Not f.Visible OrElse m_seen.Contains(f) Then Continue For
                m_seen.Add(f)
                Dim q As Queue(Of Action(Of Form)) = Nothing
                ' A message box is recognised by its form's type name, and its text is read from a
                ' non-public field by reflection. Both names must match the Windows Forms
                ' implementation in use.
                If f.GetType().Name = "MessageBoxForm" Then
                    Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                    ' Every message box gets OK, including the delete confirmations the tests
                    ' trigger.
                    f.DialogResult = DialogResult.OK
                ElseIf m_actions.TryGetValue(f.GetType().Name, q) AndAlso q.Count > 0 Then
                    Dim act = q.Dequeue()
                    ' The action is posted rather than run here, so it runs after this tick
                    ' returns, inside the dialog's modal loop. It may open nested dialogs that
                    ' later ticks answer, as the address and contact tests do.
                    f.BeginInvoke(Sub() act(f))
                Else
                    ' Recorded and cancelled rather than left open, so a dialog nobody expected
                    ' ends its modal loop and shows up in Messages instead of blocking the test.
                    Messages.Add("unexpected " & f.GetType().Name)
                    f.DialogResult = DialogResult.Cancel
                End If
            Next
        End Sub

        ''' <summary>
        ''' Stops the answers. Each test that uses Modals names it first in its Using, so it is
        ''' disposed after the form under test.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            m_timer.Dispose()
        End Sub
    End Class

    ' Clicks an item of a group on an explorer or list bar (the stand-in draws items as buttons after their group's header).
    Private Shared Sub Click(ByVal bar As Control, ByVal strGroup As String, ByVal strItem As String)
        ' An explorer bar shows the items of the group whose header was clicked last.
        If TypeOf bar Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar Then bar.Controls.OfType(Of Button)().First(Function(b) b.Text = strGroup).PerformClick()
        ' Turns on at the group header and stays on, so the item taken is the first control with
        ' that text anywhere after the header, even one in a later group. A control whose text
        ' equals the group's is never clicked as an item.
        Dim blnInGroup As Boolean = False
        For Each c As Control In bar.Controls
            If c.Text = strGroup Then
                blnInGroup = True
            ElseIf blnInGroup AndAlso c.Text = strItem Then
                ' The matching control must be a Button, or DirectCast throws.
                DirectCast(c, Button).PerformClick()
                Return
            End If
        Next
        ' Reached when the header, or the item after it, is missing; the message then reads like
        ' "Company/Save".
        Throw New ArgumentException(strGroup & "/" & strItem)
    End Sub

    ''' <summary>
    ''' Returns the prefix plus the first 10 hex digits of a new GUID, so Unique("F") gives 11
    ''' characters starting with F. The data stays in the database between runs, so the tests filter
    ''' on such codes to see only their own rows.
    ''' </summary>
    Private Shared Function Unique(ByVal strPrefix As String) As String
        Return strPrefix & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ' The ID of a company type, inserted first when missing (as the start's LoadProgramDefaults does).
    Private Shared Function TypeID(ByVal strName As String, Optional ByVal blnShow As Boolean = True) As Integer
        ' Looks up the type by name and show flag and inserts it only when nothing matches, so
        ' repeated calls reuse one type. The second query reads the ID, taking the first row if
        ' several match.
        If CompanyTypeGetDataset(strName, blnShow).Tables(0).Rows.Count = 0 Then CompanyTypeInsert(strName, blnShow)
        Return CompanyTypeGetDataset(strName, blnShow).Tables(0).Rows(0).Item("CompanyTypeID")
    End Function

    Private Shared Function NewCompany(ByVal strCode As String, ByVal strName As String, ByVal strType As String, Optional ByVal blnShow As Boolean = True) As Integer
        ' Uses a fixed ABN, note and website "www", which EditedCompanyShowsItsNewName expects to
        ' see loaded. The ID returned is column 0 of the first row found for this code and name,
        ' so callers pass a unique code.
        CompanyInsert(strCode, strName, "ABN", True, "note", TypeID(strType, blnShow), "www")
        Return CompanyGetDataset(strCode, strName, "", True, blnShow).Tables(0).Rows(0).Item(0)
    End Function

    Private Shared Function Column(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal intColumn As Integer) As List(Of Object)
        ' Returns the values of one column of the grid's bound DataSet, by position; the tests
        ' read column 0 as the ID, 1 as the code and 2 as the name. It throws if DataSource is not
        ' a DataSet.
        Return CType(grid.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) r(intColumn)).ToList()
    End Function

    ' Opens the company list page inside a parent window of its own, with the filter on this code.
    Private Shared Function CompanyView(ByVal strCode As String) As frmCompanyView
        Dim frmParent As Form = New Form With {.Size = New Drawing.Size(900, 700)}
        Dim f As New frmCompanyView(frmParent)
        ' Shown modelessly, so the Modals timer skips it. The filter is typed after Show, so the
        ' form's loading has already run when the code is set and searched.
        f.Show()
        f.txtCode.Text = strCode
        f.btnSearch.PerformClick()
        Return f
    End Function

    Private Shared Function CompanyEdit(ByVal intCompanyID As Integer) As frmQuoteCompanyEdit
        ' The company to edit is handed over in the global gCompanyID, which is set before the
        ' form is created and shown.
        gCompanyID = intCompanyID
        Dim f As New frmQuoteCompanyEdit
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub CompanyListFiltersByCodeNameTypeAndActive()
        Dim strCode As String = Unique("F")
        ' Creates two active companies of different types, and a third that is made inactive below
        ' through CompanyUpdate.
        NewCompany(strCode & "C", "Cust " & strCode, "Customer")
        Dim intSupplier As Integer = NewCompany(strCode & "S", "Supp " & strCode, "Supplier")
        NewCompany(strCode & "X", "Gone " & strCode, "Customer")
        CompanyUpdate(CompanyGetDataset(strCode & "X", "", "", True, True).Tables(0).Rows(0).Item(0), strCode & "X", "Gone " & strCode, "", False, "", TypeID("Customer"), "")

        Using f = CompanyView(strCode)
            ' With only the code filter, the search is expected to return the customer and the
            ' supplier but not the inactive company. The results are sorted because grid order is
            ' not part of the test.
            Assert.Equal({strCode & "C", strCode & "S"}, Column(f.dg, 1).OrderBy(Function(o) o).ToArray())
            ' Filtering by the Supplier type should leave just the supplier's ID in column 0.
            f.cmbTypes.Text = "Supplier"
            f.btnSearch.PerformClick()
            Assert.Equal({CObj(intSupplier)}, Column(f.dg, 0))
            f.cmbTypes.Text = ""
            f.txtName.Text = "Cust"
            f.btnSearch.PerformClick()
            Assert.Equal({CObj(strCode & "C")}, Column(f.dg, 1))
            f.txtName.Text = ""
            ' Unchecking Active is expected to show only inactive companies, so the single row is
            ' the deactivated one rather than one of all three.
            f.chkIsActive.Checked = False
            f.btnSearch.PerformClick()
            Assert.Equal({CObj("Gone " & strCode)}, Column(f.dg, 2))
        End Using
    End Sub

    <Fact>
    Public Sub AddedCustomerIsFoundInTheList()
        Dim strCode As String = Unique("A")
        ' Makes sure the Customer type exists before the dialog's type list is loaded.
        TypeID("Customer")
        Using m As New Modals, f = CompanyView(strCode)
            ' Queued before Insert is clicked. The dialog saves, which shows one message box, then
            ' exits, after which the list should hold the new company with the Customer type ID in
            ' column 7.
            m.OnDialog(Of frmQuoteCompanyEdit)(Sub(d)
                                                   d.txtCode.Text = strCode
                                                   d.txtName.Text = "New " & strCode
                                                   d.cmbCoType.Text = "Customer"
                                                   Click(d.UltraExplorerBar1, "Company", "Save")
                                                   Click(d.UltraExplorerBar1, "Company", "Exit")
                                               End Sub)
            Click(f.UltraExplorerBar1, "Company", "Insert")
            Assert.Equal({"Company Saved"}, m.Messages)
            Assert.Equal({CObj("New " & strCode)}, Column(f.dg, 2))
            Assert.Equal({CObj(TypeID("Customer"))}, Column(f.dg, 7))
        End Using
    End Sub

    <Fact>
    Public Sub EditedCompanyShowsItsNewName()
        Dim strCode As String = Unique("E")
        NewCompany(strCode, "Old " & strCode, "Customer")
        Dim strLoaded As String = ""
        Using m As New Modals, f = CompanyView(strCode)
            m.OnDialog(Of frmQuoteCompanyEdit)(Sub(d)
                                                   ' Captures the name, type and "www" website as the
                                                   ' edit dialog loaded them, before the name is
                                                   ' changed.
                                                   strLoaded = d.txtName.Text & "/" & d.cmbCoType.Text & "/" & d.txtWebsite.Text
                                                   d.txtName.Text = "Renamed " & strCode
                                                   Click(d.UltraExplorerBar1, "Company", "Save")
                                                   Click(d.UltraExplorerBar1, "Company", "Exit")
                                               End Sub)
            Click(f.UltraExplorerBar1, "Company", "Update")
            Assert.Equal("Old " & strCode & "/Customer/www", strLoaded)
            Assert.Equal({"Company Updated"}, m.Messages)
            Assert.Equal({CObj("Renamed " & strCode)}, Column(f.dg, 2))
        End Using
    End Sub

    <Fact>
    Public Sub DeletedCompanyIsOnlyDeactivated()
        Dim strCode As String = Unique("D")
        NewCompany(strCode, "Del " & strCode, "Customer")
        Using m As New Modals, f = CompanyView(strCode)
            ' Modals answers the confirmation box with OK, and the company then leaves the active
            ' list.
            Click(f.UltraExplorerBar1, "Company", "Delete")
            Assert.Equal({"Are you sure you want to delete user?"}, m.Messages)
            Assert.Empty(Column(f.dg, 0))
        End Using
        ' Queried with the active flag False after the form is gone, it still finds exactly one
        ' row, so Delete only deactivated the company.
        Assert.Equal(1, CompanyGetDataset(strCode, "", "", False, True).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdateWithNoRowChosenAsksToSelectARecord()
        ' A fresh code matches no company, so the grid is empty and no row is selected when Update
        ' is clicked.
        Using m As New Modals, f = CompanyView(Unique("none"))
            Click(f.UltraExplorerBar1, "Company", "Update")
            Assert.Equal({"Need to select record to update."}, m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TradingNameIsAddedEditedAndDeleted()
        Dim strCode As String = Unique("T")
        Dim strLoaded As String = ""
        Using m As New Modals, f = CompanyEdit(NewCompany(strCode, "Trading " & strCode, "Customer"))
            ' Two answers are queued for the same dialog type and used in order: the first by
            ' Insert, the second by Update.
            m.OnDialog(Of frmTradingNameAddEdit)(Sub(d)
                                                     d.txtTradingNameCode.Text = "TN"
                                                     d.txtTradingNameDescription.Text = "Trading As One"
                                                     d.btnSaveExit.PerformClick()
                                                 End Sub)
            m.OnDialog(Of frmTradingNameAddEdit)(Sub(d)
                                                     strLoaded = d.txtTradingNameCode.Text & "/" & d.txtTradingNameDescription.Text
                                                     d.txtTradingNameDescription.Text = "Trading As Two"
                                                     d.btnSaveExit.PerformClick()
                                                 End Sub)
            f.dgTradingNames.Focus()     ' as a user does: the grid first, so its group stays open
            Click(f.UltraExplorerBar1, "Trading Names", "Insert")
            Assert.Equal({CObj("Trading As One")}, Column(f.dgTradingNames, 2))
            Click(f.UltraExplorerBar1, "Trading Names", "Update")
            Assert.Equal("TN/Trading As One", strLoaded)
            Assert.Equal({CObj("Trading As Two")}, Column(f.dgTradingNames, 2))
            ' The delete confirmation is answered OK, after which the grid should be empty.
            Click(f.UltraExplorerBar1, "Trading Names", "Delete")
            Assert.Equal({"Are you sure you want to delete trading name?"}, m.Messages)
            Assert.Empty(Column(f.dgTradingNames, 0))
        End Using
    End Sub

    <Fact>
    Public Sub AddressWithNewSuburbPostcodeStateAndCountryIsAddedAndEdited()
        ' Ten hex digits with no prefix, used as the postcode itself and, cut to 8 characters, as
        ' the country code.
        Dim strNew As String = Unique("")
        Dim strLoaded As String = ""
        Using m As New Modals, f = CompanyEdit(NewCompany(strNew, "Address " & strNew, "Customer"))
            m.OnDialog(Of frmAddressTypeEdit)(Sub(d)
                                                  d.txtAddressType.Text = "Type " & strNew
                                                  d.btnSaveExit.PerformClick()
                                              End Sub)
            m.OnDialog(Of frmSuburbEdit)(Sub(d)
                                             d.txtSuburb.Text = "Suburb " & strNew
                                             d.btnSaveExit.PerformClick()
                                         End Sub)
            ' Added new, chosen again by its text with none chosen, then edited.
            For Each strPostcode In {strNew, strNew, strNew & "X"}
                Dim strTyped As String = strPostcode
                ' Three postcode answers are queued in loop order, typing strNew, strNew again and
                ' then strNew & "X".
                m.OnDialog(Of frmPostcodeEdit)(Sub(d)
                                                   d.txtPostcode.Text = strTyped
                                                   d.btnSaveExit.PerformClick()
                                               End Sub)
            Next
            m.OnDialog(Of frmStateEdit)(Sub(d)
                                            d.txtState.Text = "State " & strNew
                                            d.btnSaveExit.PerformClick()
                                        End Sub)
            m.OnDialog(Of frmCountryEdit)(Sub(d)
                                              d.txtCode.Text = strNew.Substring(0, 8)
                                              d.txtCountry.Text = "Country " & strNew
                                              d.btnSaveExit.PerformClick()
                                          End Sub)
            ' Each lookup button opens one small dialog, answered from its queue in the order the
            ' buttons are pressed. The postcode button is pressed twice, the second time with the
            ' combo cleared, which uses up the first two postcode answers.
            m.OnDialog(Of frmAddressEdit)(Sub(d)
                                              d.btnAddressType.PerformClick()
                                              d.btnSuburbs.PerformClick()
                                              d.btnPostcodes.PerformClick()
                                              d.cmbPostcode.Text = ""
                                              d.btnPostcodes.PerformClick()
                                              d.btnStates.PerformClick()
                                              d.btnCountries.PerformClick()
                                              ' Each new entry is then chosen by its text in its
                                              ' combo before saving.
                                              d.cmbAddressTypes.Text = "Type " & strNew
                                              d.cmbSuburbs.Text = "Suburb " & strNew
                                              d.cmbStates.Text = "State " & strNew
                                              d.cmbCountries.Text = "Country " & strNew
                                              d.txtLine1.Text = "1 First St"
                                              d.btnSaveExit.PerformClick()
                                          End Sub)
            m.OnDialog(Of frmAddressEdit)(Sub(d)
                                              strLoaded = d.txtLine1.Text & "/" & d.cmbPostcode.Text & "/" & d.cmbCountries.Text
                                              d.txtLine1.Text = "2 Second St"
                                              ' Pressed with the saved postcode chosen, so it
                                              ' takes the third answer, strNew & "X".
                                              d.btnPostcodes.PerformClick()
                                              d.btnSaveExit.PerformClick()
                                          End Sub)
            f.dgAddresses.Focus()
            Click(f.UltraExplorerBar1, "Addresses", "Insert")
            Dim row As DataRow = CType(f.dgAddresses.DataSource, DataSet).Tables(0).Rows(0)
            ' Columns 1 to 7 of the new address: type, first line, an empty column, suburb,
            ' postcode, state and country.
            Assert.Equal({"Type " & strNew, "1 First St", "", "Suburb " & strNew, strNew, "State " & strNew, "Country " & strNew},
                         row.ItemArray.Skip(1).Take(7).ToArray())
            Click(f.UltraExplorerBar1, "Addresses", "Update")
            Assert.Equal("1 First St/" & strNew & "/Country " & strNew, strLoaded)
            Assert.Equal({CObj("2 Second St")}, Column(f.dgAddresses, 2))
            Assert.Equal({CObj(strNew & "X")}, Column(f.dgAddresses, 5))
            ' No postcode row is left under the old text, so the edit changed the existing
            ' postcode rather than adding a new one.
            Assert.Equal(0, PostcodeGetDataset(strNew).Tables(0).Rows.Count)
            ' No message box or unexpected dialog should have appeared anywhere in the job.
            Assert.Empty(m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ContactWithDepartmentIsAddedAndEdited()
        Dim strCode As String = Unique("K")
        ' Prepares a department that is found later by searching for its code, and the Mr
        ' salutation. The salutation is added only when missing, since it persists between runs.
        DepartmentInsert(strCode, "Dept " & strCode)
        If SalutationGetDataset("Mr").Tables(0).Rows.Count = 0 Then SalutationInsert("Mr")
        Dim strLoaded As String = ""
        Using m As New Modals, f = CompanyEdit(NewCompany(strCode, "Contact " & strCode, "Customer"))
            ' Answers the department picker that btnDepartment opens from inside the first contact
            ' dialog.
            m.OnDialog(Of frmDepartmentSelect)(Sub(d)
                                                   d.txtName.Text = strCode
                                                   d.btnSearch.PerformClick()
                                                   Click(d.UltraExplorerBar1, "Department", "Select")
                                               End Sub)
            m.OnDialog(Of frmQuoteContactEdit)(Sub(d)
                                                   d.txtCode.Text = "K1"
                                                   d.cmbSalutation.Text = "Mr"
                                                   d.txtFirstName.Text = "Kim"
                                                   d.txtLastName.Text = "Lee"
                                                   d.txtEmail.Text = "kim@example.com"
                                                   d.btnDepartment.PerformClick()
                                                   d.btnSaveExit.PerformClick()
                                               End Sub)
            m.OnDialog(Of frmQuoteContactEdit)(Sub(d)
                                                   ' Captures the first name, salutation and department
                                                   ' as loaded, including the department chosen through
                                                   ' the picker.
                                                   strLoaded = d.txtFirstName.Text & "/" & d.cmbSalutation.Text & "/" & d.cmbDepartment.Text
                                                   d.txtPosition.Text = "Buyer"
                                                   d.btnSaveExit.PerformClick()
                                               End Sub)
            f.dgContacts.Focus()
            Click(f.UltraExplorerBar1, "Contacts", "Insert")
            Dim row As DataRow = CType(f.dgContacts.DataSource, DataSet).Tables(0).Rows(0)
            ' Columns 1 to 5 of the new contact: code, an empty column, salutation, first name and
            ' last name.
            Assert.Equal({"K1", "", "Mr", "Kim", "Lee"}, row.ItemArray.Skip(1).Take(5).ToArray())
            Click(f.UltraExplorerBar1, "Contacts", "Update")
            Assert.Equal("Kim/Mr/Dept " & strCode, strLoaded)
            Assert.Equal({CObj("Buyer")}, Column(f.dgContacts, 2))
            ' The department is checked through the data layer, using the new contact's ID from
            ' column 0.
            Assert.Equal("Dept " & strCode, ContactGetDatasetByContactID(row(0)).Tables(0).Rows(0)("DepartmentName"))
            Assert.Empty(m.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OwnCompanyDetailsAreSaved()
        ' The own company is looked up as the Default-type company with the show flag False, and
        ' is created once if absent.
        If CompanyGetDataset("", "", "Default", True, False).Tables(0).Rows.Count = 0 Then NewCompany("OWN", "Own Company", "Default", False)
        Dim strName As String = Unique("Own ")
        Dim own As DataRow = CompanyGetDataset("", "", "Default", True, False).Tables(0).Rows(0)
        ' Sets a unique website first, so the check after saving shows that the form's save kept a
        ' field the test never touched.
        CompanyUpdate(own(0), own(1), own(2), own(3), True, own(6), own(7), "www." & strName)
        Using m As New Modals, f As New frmCompanyInfoView
            f.Show()
            ' The form is expected to load the own company's code.
            Assert.Equal(CompanyGetDataset("", "", "Default", True, False).Tables(0).Rows(0).Item("CompanyCode"), f.txtCode.Text)
            f.txtName.Text = strName
            ' lstbarAction is not an explorer bar, so Click presses the item directly without
            ' clicking the group header first.
            Click(f.lstbarAction, "Company Information", "Save")
            Assert.Equal({"Company Information Saved"}, m.Messages)
        End Using
        ' Read from the database after the form is disposed.
        Dim saved As DataRow = CompanyGetDataset("", "", "Default", True, False).Tables(0).Rows(0)
        Assert.Equal(strName, saved("CompanyName"))
        Assert.Equal("www." & strName, saved("CompanyWebsite"))
    End Sub

    <Fact>
    Public Sub PickedCustomerComesBackInGCompanyID()
        Dim strCode As String = Unique("P")
        Dim intCompanyID As Integer = NewCompany(strCode, "Pick " & strCode, "Customer")
        ' gCompanyID is cleared first, so the check below can only pass if selecting writes the
        ' picked ID into it.
        gCoType = "Customer"
        gCompanyID = 0
        Using f As New frmCompanyCustomerSelect(0)
            f.Show()
            f.txtCode.Text = strCode
            f.btnSearch.PerformClick()
            Assert.Equal({CObj(intCompanyID)}, Column(f.dg, 0))
            Click(f.UltraExplorerBar1, "Customer", "Select")
            Assert.Equal(intCompanyID, gCompanyID)
            ' Selecting is expected to hide the picker.
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AttachmentEditLoadsTheChosenAttachment()
        ' Only the name is used; no file is created at this path.
        Dim strFile As String = Unique("/tmp/attachment-")
        AttachmentInsert(strFile, 0, 424242)
        ' The newest AttachmentID is taken as the one just inserted, which holds because the tests
        ' run one at a time.
        Using conn As New SqlClient.SqlConnection(gStringConnection), cmd As New SqlClient.SqlCommand("SELECT max(AttachmentID) FROM Attachment", conn)
            conn.Open()
            gAttachmentID = cmd.ExecuteScalar()
        End Using
        ' The attachment and its owner are handed over in globals, which are set before the form
        ' is created.
        gContactID = 424242
        gAttachmentForeignID = gContactID
        Using f As New frmAttachmentEdit
            f.Show()
            Assert.Equal(strFile, f.txtFileName.Text)
            f.txtFileName.Text = strFile & ".pdf"
            f.btnSaveExit.PerformClick()
        End Using
        ' The renamed file name is read back by the attachment's ID.
        Assert.Equal(strFile & ".pdf", AttachmentGetDataset(gAttachmentID).Tables(0).Rows(0)("AttachmentFileName"))
    End Sub

End Class
