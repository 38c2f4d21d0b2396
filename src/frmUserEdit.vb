Public Class frmUserEdit

    ' The user's name and password as loaded, which find the user's login when they change.
    Private m_strUsername As String = ""
    Private m_strPassword As String = ""

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' A gUserID of 0 inserts a new user; any other value updates that user.
            If gUserID = 0 Then
                clsDatabaseFunctions.UsersInsert(Me.txtUsername.Text, Me.txtPassword.Text, Me.cmbPrivilege.Value, Me.chkIsActive.Checked)
            Else
                clsDatabaseFunctions.UsersUpdate(gUserID, Me.txtUsername.Text, Me.txtPassword.Text, Me.cmbPrivilege.Value, Me.chkIsActive.Checked)
                clsDatabaseFunctions.LoginDelete(m_strUsername, m_strPassword)
            End If
            ' The login that frmLogin checks follows the user; only an active user has one.
            If Me.chkIsActive.Checked Then clsDatabaseFunctions.LoginInsert(Me.txtUsername.Text, Me.txtPassword.Text)
            ' The employee contact is the one the quote form takes for this user's quotes.
            If Me.cmbContact.Value IsNot Nothing Then
                Dim lngUserID As Long = gUserID
                If lngUserID = 0 Then lngUserID = clsDatabaseFunctions.UsersGetDataset(Me.txtUsername.Text, "", Me.chkIsActive.Checked).Tables(0).Rows(0).Item("UserID")
                clsDatabaseFunctions.UserContactUpdate(lngUserID, Me.cmbContact.Value)
            End If
        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
        End Try
        Me.Close()
    End Sub

    Private Sub frmUserEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsPrivileges As New xPrivilegesDataSet
        Dim daPrivileges As New xPrivilegesDataAdapter
        daPrivileges.Fill(dsPrivileges)
        ' The combo is bound before a user's PrivilegeID is set as its value.
        Me.cmbPrivilege.DataSource = dsPrivileges
        Me.cmbPrivilege.ValueMember = "PrivilegeID"
        Me.cmbPrivilege.DisplayMember = "PrivilegeDescription"
        Me.cmbPrivilege.DataBind()

        ' The employees are the contacts of the "Employee" company, whose trading names number their quotes.
        Dim dsOwn As DataSet = clsDatabaseFunctions.CompanyGetDataset("", "", "Employee", True, True)
        If dsOwn.Tables(0).Rows.Count > 0 Then
            Me.cmbContact.DataSource = clsDatabaseFunctions.ContactGetDatasetByCompanyID(dsOwn.Tables(0).Rows(0).Item("CompanyID"))
            Me.cmbContact.ValueMember = "ContactID"
            Me.cmbContact.DisplayMember = "ContactFirstName"
            Me.cmbContact.DataBind()
        End If

        If gUserID <> 0 Then
            Dim ds As New xUsersDataSet
            Dim da As New xUsersDataAdapter
            da.Fill(ds, gUserID)
            m_strUsername = CStr(ds.xUsers(0).Item("Username"))
            m_strPassword = CStr(ds.xUsers(0).Item("UserPassword"))
            Me.txtUsername.Text = m_strUsername
            Me.txtPassword.Text = m_strPassword
            Me.cmbPrivilege.Value = ds.xUsers(0).Item("PrivilegeID")
            Me.chkIsActive.Checked = CBool(ds.xUsers(0).Item("UserIsActive"))
            Dim dsContact As DataSet = clsDatabaseFunctions.QuoteUserContactGetDatasetByUserID(gUserID)
            If dsContact.Tables(0).Rows.Count > 0 Then Me.cmbContact.Value = dsContact.Tables(0).Rows(0).Item("ContactID")
        End If
    End Sub
End Class
