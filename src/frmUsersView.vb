''' <summary>
''' Shows users in a grid filtered by user name, privilege text and an active flag, and lets the
''' operator insert, update or delete users from a list bar. On load, the privilege combo is filled
''' and the grid shows active users with blank name and privilege filters. The Search button reloads
''' the grid with the current filter values. Insert and Update open the edit dialog after setting
''' the shared ApplicationVariables.gUserID. Every list bar action ends by reloading the grid.
''' </summary>
Public Class frmUsersView

#Region "Form Variables"


#End Region

    ''' <summary>
    ''' Each call binds a new dataset to the grid and then passes the grid to gridNav, so the
    ''' navigator works on the rows just bound.
    ''' </summary>
    Private Sub PopulateDG(ByVal strUserName As String, ByVal strPrivilege As String, ByVal blnIsActive As Boolean)

        Dim dsUsersList As DataSet

        dsUsersList = clsDatabaseFunctions.UsersGetDataset(strUserName, strPrivilege, blnIsActive)
        dg.DataSource = dsUsersList
        dg.DataBind()
        gridNav.MyGrid = dg

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        ' It is best to set the properties in the InitializeLayout event.  
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)

        ' Column 0 holds the user ID that Update and Delete read, so it is hidden from view but
        ' must stay first in the query's column order.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(5).Width = 100

    End Sub
    Private Sub PopulateCombo()

        Dim dsPrivileges As New ValtatiaQuote.xPrivilegesDataSet
        Dim da As New ValtatiaQuote.xPrivilegesDataAdapter

        da.Fill(dsPrivileges)

        cmbPrivileges.DataSource = dsPrivileges
        ' The combo's Text, which shows PrivilegeDescription, is the privilege filter that Search
        ' passes to PopulateDG.
        cmbPrivileges.DisplayMember = "PrivilegeDescription"

        cmbPrivileges.DataBind()

    End Sub

    Private Sub cmbPrivileges_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)

        cmbPrivileges.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbPrivileges.DisplayLayout.Bands(0).Columns(1).Width = 100
        cmbPrivileges.DisplayLayout.Bands(0).Columns(2).Width = 250

    End Sub

    Private Sub frmUsersView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PopulateCombo()
        ' The box is checked before the first load, so the initial list holds only active users.
        chkIsActive.Checked = True
        PopulateDG("", "", chkIsActive.Checked)

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(txtUserName.Text, cmbPrivileges.Text, chkIsActive.Checked)
    End Sub

    Private Sub lstbarAction_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs) Handles lstbarAction.ItemSelected

        Select Case e.Item.Text

            Case "Insert"

                ' ShowDialog blocks until the dialog closes, so the grid refresh at the end runs
                ' only after editing finishes.
                ApplicationVariables.gUserID = 0
                Dim frmUserEdit As New frmUserEdit
                frmUserEdit.ShowDialog()
                frmUserEdit.Dispose()

            Case "Update"

                If dg.ActiveRow Is Nothing Then Exit Sub
                Dim varUserID As Object
                varUserID = dg.ActiveRow.Cells(0).Value

                Try
                    ' If the ID cell can't convert to an Integer, for example when it holds
                    ' DBNull, CInt throws and gUserID becomes 0, the same value Insert uses.
                    ApplicationVariables.gUserID = CInt(varUserID)
                Catch ex As Exception
                    ApplicationVariables.gUserID = 0
                End Try

                Dim frmUserEdit As New frmUserEdit
                frmUserEdit.ShowDialog()
                frmUserEdit.Dispose()

            Case "Delete"

                If dg.ActiveRow Is Nothing Then Exit Sub

                Dim varOK As Object = MsgBox("Are you sure you want to delete user?", MsgBoxStyle.OkCancel, "Deleting User")
                Select Case varOK
                    Case MsgBoxResult.Ok

                        Dim dsUsers As New ValtatiaQuote.xUsersDataSet
                        Dim daUsers As New ValtatiaQuote.xUsersDataAdapter

                        Dim varUserID As Object
                        varUserID = dg.ActiveRow.Cells(0).Value

                        Try
                            ' If no row matches the ID, xUsers(0) throws, and the message below
                            ' reports the error without stopping the refresh.
                            daUsers.Fill(dsUsers, varUserID)
                            dsUsers.xUsers(0).Delete()
                            daUsers.Update(dsUsers)
                        Catch ex As Exception
                            MsgBox("The user could not be deleted." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Deleting User")
                        End Try

                End Select

            Case Else

        End Select

        ' The refresh runs after every item, including Case Else and cancelled deletes, but not
        ' when Update or Delete exit early because no row is active.
        PopulateDG(txtUserName.Text, cmbPrivileges.Text, chkIsActive.Checked)

    End Sub

End Class
