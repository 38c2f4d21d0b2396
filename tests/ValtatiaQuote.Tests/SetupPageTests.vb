Option Explicit On

Imports System.Linq
Imports System.Windows.Forms
Imports ValtatiaQuote

''' <summary>
''' The set-up pages through their own controls: list and filter, add a record through the page's
''' edit dialog, edit it, delete it (hide a company type; configuration refuses). The dialogs and
''' message boxes are modal, so a timer ticking inside their message loops answers them in turn; a
''' modal form nobody expected is closed and fails the test.
''' </summary>
Public Class SetupPageTests
    Implements IDisposable

    ''' <summary>
    ''' Answers to the modal forms, applied one per form in the order the forms appear.
    ''' </summary>
    Private ReadOnly m_answers As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, also inside a modal dialog's message loop, so
    ''' it can answer forms while PerformClick is blocked; 20 ms between ticks.
    ''' </summary>
    Private ReadOnly m_timer As New Timer With {.Interval = 20}
    ''' <summary>
    ''' An exception in a tick cannot reach the test waiting in PerformClick, so messages are
    ''' collected here and Run asserts that none were.
    ''' </summary>
    Private m_strFailures As String = ""
    ''' <summary>
    ''' The form answered last, so a dialog still open on later ticks isn't answered twice.
    ''' </summary>
    Private m_frmLast As Form

    Public Sub New()
        ' xUnit makes a new instance for each test, so each test gets its own timer and queue;
        ' Dispose stops the timer.
        AddHandler m_timer.Tick, AddressOf AnswerModal
        m_timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_timer.Dispose()
    End Sub

    Private Sub AnswerModal(ByVal sender As Object, ByVal e As EventArgs)
        ' OpenForms lists forms in opening order, so the last visible modal form is the topmost
        ' dialog.
        Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
        If f Is Nothing OrElse f Is m_frmLast Then Return
        m_frmLast = f
        Try
            ' An empty queue means a dialog the test didn't expect; it is recorded and closed.
            If m_answers.Count = 0 Then Throw New Exception("unexpected " & f.Text)
            m_answers.Dequeue()(f)
        Catch ex As Exception
            m_strFailures &= ex.Message & "; "
            ' Closing the form lets the blocked click return, so Run reports the failure instead
            ' of the test hanging.
            f.Close()
        End Try
    End Sub

    ''' <summary>Runs a page action that opens modal forms, which the answers given handle in turn.</summary>
    Private Sub Run(ByVal bar As Control, ByVal strItem As String, ByVal ParamArray answers As Action(Of Form)())
        For Each a In answers
            m_answers.Enqueue(a)
        Next
        ' PerformClick returns only after every modal form it opened has closed.
        bar.Controls.OfType(Of Button).First(Function(b) b.Text = strItem).PerformClick()
        Assert.Equal("", m_strFailures)
        ' Every queued answer must have been used; a dialog that never opened leaves one behind.
        Assert.Empty(m_answers)
    End Sub

    ''' <summary>Checks the dialog's editors show the first values, types the second ones, and saves.</summary>
    Private Shared Function Save(ByVal ParamArray fields As String()) As Action(Of Form)
        Return Sub(f)
                   ' The fields come in threes: control name, expected text, new text;
                   ' Save("txtKey", "", "K1") checks that txtKey is empty, then types K1.
                   For i = 0 To fields.Length - 1 Step 3
                       Assert.Equal(fields(i + 1), f.Controls(fields(i)).Text)
                       f.Controls(fields(i)).Text = fields(i + 2)
                   Next
                   ' The save button is found by name; CType throws if that control is not a
                   ' Button.
                   CType(f.Controls("btnSaveExit"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Setting DialogResult on a form shown modally closes it with that result, which answers a
    ''' confirmation.
    ''' </summary>
    Private Shared ReadOnly OK As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK

    Private Shared Function Unique(ByVal strPrefix As String) As String
        ' The prefix plus 8 hex digits of a new GUID keeps this test's records apart from data
        ' left by other runs.
        Return strPrefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>Adds, finds, edits and deletes one record on a page whose filter is one text box.</summary>
    Private Sub AddEditDelete(ByVal page As Form, ByVal bar As Control, ByVal dg As Infragistics.Win.UltraWinGrid.UltraGrid,
                              ByVal txtFilter As Control, ByVal btnSearch As Button, ByVal strField As String)
        page.Show()
        Dim strName = Unique("T"), strEdited = Unique("E")
        ' A new record's dialog is expected to open with the field empty.
        Run(bar, "Insert", Save(strField, "", strName))
        txtFilter.Text = strName
        btnSearch.PerformClick()
        ' The unique name makes the filter match exactly one row, with the name in cell 1.
        Assert.Equal(1, dg.Rows.Count)
        Assert.Equal(strName, dg.Rows(0).Cells(1).Value)

        Run(bar, "Update", Save(strField, strName, strEdited))
        ' The grid still filters by the old name, which no longer matches, so it empties after the
        ' update.
        Assert.Equal(0, dg.Rows.Count)
        txtFilter.Text = strEdited
        btnSearch.PerformClick()
        ' The search leaves the found row active, and the Delete below removes that row.
        Assert.Equal(strEdited, dg.ActiveRow.Cells(1).Value)

        Run(bar, "Delete", OK)
        Assert.Equal(0, dg.Rows.Count)
    End Sub

    <Fact>
    Public Sub SalutationCompanyTypeAndAttachmentTypePagesAddFindEditAndDelete()
        ' The salutation and company-type pages take a parent form; the attachment-type page takes
        ' none.
        Using main As New Form, sal As New frmSalutationView(main), ct As New frmCompanyTypeView(main), at As New frmAttachmentTypeView
            AddEditDelete(sal, sal.UltraExplorerBar1, sal.dg, sal.txtSalutation, sal.btnSearch, "txtSalutationName")
            ' Deleting a company type hides it: the row stays, no longer shown.
            AddEditDelete(ct, ct.UltraExplorerBar1, ct.dg, ct.txtType, ct.btnSearch, "txtCompanyTypeName")
            ' The filter box still holds the edited name, and with False the lookup still finds
            ' the one row after the delete.
            Assert.Equal(1, clsDatabaseFunctions.CompanyTypeGetDataset(ct.txtType.Text, False).Tables(0).Rows.Count)
            AddEditDelete(at, at.lstbarAction, at.dg, at.txtType, at.btnSearch, "txtAttachmentTypeDescription")
        End Using
    End Sub

    <Fact>
    Public Sub DepartmentPageFiltersByCodeAndNameAndDepartmentSelectAddsOne()
        Using main As New Form, page As New frmDepartmentView(main), sel As New frmDepartmentSelect
            page.Show()
            Dim strCode = Unique("D")
            Run(page.UltraExplorerBar1, "Insert", Save("txtDepartmentCode", "", strCode, "txtDepartmentName", "", "Sales"))
            ' A 5-character prefix of the code and a lower-case "sal" for "Sales" still find the
            ' row, so both filters match part of the text regardless of case.
            page.txtDepartmentCode.Text = strCode.Substring(0, 5)
            page.txtDepartmentName.Text = "sal"
            page.btnSearch.PerformClick()
            Assert.Equal(1, page.dg.Rows.Count)
            page.txtDepartmentName.Text = "Service"
            page.btnSearch.PerformClick()
            ' A name that doesn't match empties the grid although the code still matches, so the
            ' two filters apply together.
            Assert.Equal(0, page.dg.Rows.Count)

            page.txtDepartmentName.Text = ""
            page.btnSearch.PerformClick()
            ' Clearing the name filter brings the row back, so the Update below works on it.
            Run(page.UltraExplorerBar1, "Update", Save("txtDepartmentCode", strCode, strCode, "txtDepartmentName", "Sales", "Service"))
            ' Cell 2 holds the department name.
            Assert.Equal("Service", page.dg.ActiveRow.Cells(2).Value)
            Run(page.UltraExplorerBar1, "Delete", OK)
            Assert.Equal(0, page.dg.Rows.Count)

            ' The department select dialog has its own Add, which opens the same edit dialog; the
            ' new department then appears in its grid.
            sel.Show()
            Dim strOther = Unique("S")
            Run(sel.UltraExplorerBar1, "Add", Save("txtDepartmentCode", "", strOther, "txtDepartmentName", "", "Stores"))
            ' Equals is called on the string, so a cell holding Nothing gives False rather than
            ' throwing.
            Assert.Contains(sel.dg.Rows, Function(r) strOther.Equals(r.Cells(1).Value))
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurationPageFiltersByKeyAndValueEditsTheValueAndRefusesDelete()
        Using page As New frmConfigurationView
            page.Show()
            Dim strKey = Unique("Key ")
            Run(page.lstbarAction, "Insert", Save("txtKey", "", strKey, "txtValue", "", "blue"))
            page.txtKey.Text = strKey
            page.txtValue.Text = "bl"
            page.btnSearch.PerformClick()
            Assert.Equal(1, page.dg.Rows.Count)
            page.txtValue.Text = ""
            ' A PC filter of "elsewhere" finds nothing, so the new setting isn't filed under that
            ' value.
            page.txtPC.Text = "elsewhere"
            page.btnSearch.PerformClick()
            Assert.Equal(0, page.dg.Rows.Count)

            page.txtPC.Text = ""
            page.btnSearch.PerformClick()
            ' The key names the setting, so the dialog shows it read-only.
            Run(page.lstbarAction, "Update", Sub(f)
                                                 Assert.True(CType(f.Controls("txtKey"), TextBox).ReadOnly)
                                                 Save("txtKey", strKey, strKey, "txtValue", "blue", "green")(f)
                                             End Sub)
            ' Cell 1 holds the setting's value.
            Assert.Equal("green", page.dg.ActiveRow.Cells(1).Value)
            Run(page.lstbarAction, "Delete", Sub(f)
                                                 ' The confirmation's title is checked before it is
                                                 ' answered with OK.
                                                 Assert.Equal("Deleting Configuration", f.Text)
                                                 OK(f)
                                             End Sub)
            ' Even after OK the setting stays in the grid.
            Assert.Equal(1, page.dg.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DefaultPageListsAddsEditsAndDeletes()
        Using page As New frmDefaultView
            page.Show()
            Dim strName = Unique("Default ")
            ' This page has no filter, so find scans the whole grid for the name in cell 1 and
            ' gives Nothing when it is absent.
            Dim find = Function() page.dg.Rows.FirstOrDefault(Function(r) strName.Equals(r.Cells(1).Value))
            Run(page.lstbarAction, "Insert", Save("txtDefaultName", "", strName, "txtDefaultValue", "", "1"))
            ' The new row is made active before Update and again before Delete, and each acts on
            ' it.
            page.dg.ActiveRow = find()
            Run(page.lstbarAction, "Update", Save("txtDefaultName", strName, strName, "txtDefaultValue", "1", "2"))
            ' find runs again to read the row as it stands after the update.
            Assert.Equal("2", find().Cells(2).Value)
            page.dg.ActiveRow = find()
            Run(page.lstbarAction, "Delete", OK)
            Assert.Null(find())
        End Using
    End Sub

    <Fact>
    Public Sub UserAddedOnUsersPageLogsInUntilEditedAndDeleted()
        ' The dialog's privilege box is set to "Administrator" by its text, so a level-1 row with
        ' that name is inserted only when missing, keeping reruns from duplicating it.
        If clsDatabaseFunctions.PrivilegeGetDatasetByLevelByDesc(1, "Administrator").Tables(0).Rows.Count = 0 Then
            clsDatabaseFunctions.PrivilegeInsert(1, "Administrator")
        End If
        Using page As New frmUsersView
            page.Show()
            Dim strUser = Unique("user")
            Run(page.lstbarAction, "Insert", Sub(f)
                                                 CType(f.Controls("cmbPrivilege"), ComboBox).Text = "Administrator"
                                                 Save("txtUsername", "", strUser, "txtPassword", "", "pw1")(f)
                                             End Sub)
            page.txtUserName.Text = strUser
            page.cmbPrivileges.Text = "Administrator"
            page.btnSearch.PerformClick()
            Assert.Equal(1, page.dg.Rows.Count)
            Using login As New frmLogin(False)
                login.Show()
                login.txtUsername.Text = strUser
                login.txtPassword.Text = "pw1"
                ' gResult is reset so the check sees the value this login sets, not one left from
                ' an earlier test.
                ApplicationVariables.gResult = 0
                login.btnLogin.PerformClick()
                Assert.Equal(1, ApplicationVariables.gResult)
                ' The logged-in user's ID must equal the found row's first cell.
                Assert.Equal(page.dg.ActiveRow.Cells(0).Value, ApplicationVariables.gUserID)
            End Using

            ' The login follows the user's new password.
            Run(page.lstbarAction, "Update", Save("txtUsername", strUser, strUser, "txtPassword", "pw1", "pw2"))
            ' After the edit the old password no longer logs in and the new one does.
            Assert.Equal(0, clsDatabaseFunctions.LoginGetDataset(strUser, "pw1").Tables(0).Rows.Count)
            Assert.Equal(1, clsDatabaseFunctions.LoginGetDataset(strUser, "pw2").Tables(0).Rows.Count)
            ' Cell 3 shows the privilege, which the edit leaves unchanged.
            Assert.Equal("Administrator", page.dg.ActiveRow.Cells(3).Value)

            Run(page.lstbarAction, "Delete", OK)
            Assert.Equal(0, page.dg.Rows.Count)
            ' Once deleted, the user can't log in with the last password.
            Assert.Equal(0, clsDatabaseFunctions.LoginGetDataset(strUser, "pw2").Tables(0).Rows.Count)
        End Using
    End Sub

End Class
