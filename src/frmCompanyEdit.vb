' Edits one company record, identified by the shared value gCompanyID, which is declared outside
' this class. On load it binds the company-type combo, then fills the text fields and the address
' and contact grids for that company. A list bar drives every action. Save inserts a new company
' or updates an existing one. The address and contact items set the shared values gAddressID,
' gContactID and gCoType, open an edit dialog modally, and reload the matching grid once the
' dialog closes.
Imports ValtatiaQuoteBusinessFramework
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListBar
Imports Infragistics.Win.UltraWinEditors

Public Class frmCompanyEdit

#Region "Private Methods"


    ''' <summary>
    ''' Copies the first returned row into the editors by column position (1, 2, 3, 6, 7, 8), so the
    ''' order of columns in the dataset must not change. Any failure is caught and shown, and the
    ''' fields keep their current values. For example, if Fill returns no row, Rows(0) throws and a
    ''' message box shows "Error PopulateForm" followed by the exception text.
    ''' </summary>
    Private Sub PopulateForm(ByVal intID As Integer)
        ' Comparing an Integer with Nothing in VB compares it with 0, so an ID of 0 means a
        ' company not yet saved and nothing is loaded.
        If intID = Nothing Then
            Exit Sub
        End If

        Dim dsXCompanies As New ValtatiaQuote.xCompaniesDataSet
        Dim daXCompanies As New ValtatiaQuote.xCompaniesDataAdapter

        Try
            daXCompanies.Fill(dsXCompanies, intID)
            txtCode.Text = dsXCompanies.Tables(0).Rows(0).Item(1)
            txtName.Text = dsXCompanies.Tables(0).Rows(0).Item(2)
            txtABN.Text = dsXCompanies.Tables(0).Rows(0).Item(3)
            txtNote.Text = dsXCompanies.Tables(0).Rows(0).Item(6)
            cmbCoType.Value = dsXCompanies.Tables(0).Rows(0).Item(7)
            txtWebsite.Text = dsXCompanies.Tables(0).Rows(0).Item(8)

        Catch ex As Exception
            MessageBox.Show("Error PopulateForm" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Binds a new dataset on each call, which replaces whatever the grid showed before. Nothing
    ''' here catches errors, so a failure reaches the caller: the load handler, or the catch in the
    ''' list bar handler.
    ''' </summary>
    Private Sub PopulateAddressGrid(ByVal ID As Integer)

        If ID = Nothing Then
            Exit Sub
        End If

        Dim dsXAddresses As New ValtatiaQuote.vwAddressDataSet
        Dim daXAddresses As New ValtatiaQuote.vwAddressDataAdapter

        daXAddresses.Fill(dsXAddresses, ID)

        dgAddresses.DataSource = dsXAddresses
        dgAddresses.DataBind()

        If Not dsXAddresses Is Nothing Then
            If dsXAddresses.Tables(0).Rows.Count > 0 Then
                ' The navigator is handed the grid only when there are rows to move through, and
                ' is hidden when the result is empty.
                gridNavAddress.MyGrid = dgAddresses
                gridNavAddress.Visible = True
            Else
                gridNavAddress.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The layout is set by column position and so depends on the column order of the address view.
    ''' Columns 0 and 8 are hidden. Columns 2 and 3 get a width but keep the captions that come from
    ''' the data.
    ''' </summary>
    Private Sub dgAddresses_InitializeLayout(ByVal sender As System.Object, ByVal e As InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout
        dgAddresses.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded4
        dgAddresses.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgAddresses.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"

        dgAddresses.DisplayLayout.Bands(0).Columns(2).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(3).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Suburb"

        dgAddresses.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Postcode"

        dgAddresses.DisplayLayout.Bands(0).Columns(6).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(6).Header.Caption = "State"

        dgAddresses.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Country"
        dgAddresses.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub

    ''' <summary>
    ''' Works the same way as PopulateAddressGrid, but loads the contact view. Its Fill takes an
    ''' extra True argument after the ID.
    ''' </summary>
    Private Sub PopulateContactGrid(ByVal ID As Integer)

        If ID = Nothing Then
            Exit Sub
        End If

        Dim dsXContacts As New ValtatiaQuote.vwCompanyInfoContactsDataSet
        Dim daXContacts As New ValtatiaQuote.vwCompanyInfoContactsDataAdapter

        ' As with addresses, an exception here is not caught in this method and passes to the
        ' caller.
        daXContacts.Fill(dsXContacts, ID, True)

        dgContacts.DataSource = dsXContacts
        dgContacts.DataBind()

        If Not dsXContacts Is Nothing Then
            If dsXContacts.Tables(0).Rows.Count > 0 Then
                gridNavContact.MyGrid = dgContacts
                gridNavContact.Visible = True
            Else
                gridNavContact.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The layout is set by column position in the contact view. Columns 0, 7 and 12 are hidden.
    ''' </summary>
    Private Sub dgContacts_InitializeLayout(ByVal sender As System.Object, ByVal e As InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout
        dgContacts.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded4
        dgContacts.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgContacts.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"

        dgContacts.DisplayLayout.Bands(0).Columns(2).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Position"
        dgContacts.DisplayLayout.Bands(0).Columns(3).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Salute"
        dgContacts.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(4).Header.Caption = "First Name"
        dgContacts.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Last Name"
        dgContacts.DisplayLayout.Bands(0).Columns(6).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Phone 1"

        dgContacts.DisplayLayout.Bands(0).Columns(7).Hidden = True

        ' Column 7 gets a width and caption after being hidden, but it stays hidden because Hidden
        ' is never reset.
        dgContacts.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Phone 2"
        dgContacts.DisplayLayout.Bands(0).Columns(8).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Mobile"
        dgContacts.DisplayLayout.Bands(0).Columns(9).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Fax"
        dgContacts.DisplayLayout.Bands(0).Columns(10).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(10).Header.Caption = "Email"
        dgContacts.DisplayLayout.Bands(0).Columns(11).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(11).Header.Caption = "Note"
        dgContacts.DisplayLayout.Bands(0).Columns(12).Hidden = True
    End Sub

#End Region

#Region "Event Handling"

    ''' <summary>
    ''' CompanyTypeID values fill the combo's Value. PopulateForm writes into this Value, and Save
    ''' and Update read from it, while users see CompanyTypeName.
    ''' </summary>
    Private Sub PopulateCompanyType()
        Dim ds As DataSet
        ds = clsDatabaseFunctions.CompanyTypeGetDataset("", True)
        cmbCoType.DataSource = ds
        cmbCoType.ValueMember = "CompanyTypeID"
        cmbCoType.DisplayMember = "CompanyTypeName"
        cmbCoType.DataBind()

    End Sub

    Private Sub cmbCoType_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles cmbCoType.InitializeLayout
        ' Hides the ID column so the dropdown shows only the type name, at 200 pixels wide.
        cmbCoType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbCoType.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub

    ''' <summary>
    ''' The combo is bound first so that the type ID set by PopulateForm matches a bound item. When
    ''' gCompanyID is 0, each populate call exits at once and the form opens empty for a new
    ''' company.
    ''' </summary>
    Private Sub frmCompanyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateCompanyType()
        PopulateForm(gCompanyID)
        PopulateAddressGrid(gCompanyID)
        PopulateContactGrid(gCompanyID)
    End Sub

    ''' <summary>
    ''' Dispatches first on the group caption, then on the item caption. An item text that matches
    ''' no Case does nothing. Any exception from the whole handler, including a grid reload, ends in
    ''' the single catch at the bottom.
    ''' </summary>
    Private Sub lstbarAction_ItemSelected(ByVal sender As Object, ByVal e As ItemEventArgs) Handles lstbarAction.ItemSelected
        Try
            Dim ds As DataSet
            Select Case e.Item.Group.Text
                Case "Company"
                    Select Case e.Item.Text
                        Case "Save"
                            ' A new company has no ID returned by the insert, so it is found again
                            ' by code and name, and exactly one match is required. For example, if
                            ' two companies share that code and name, the count is 2, the error
                            ' message is shown, gCompanyID stays 0, and the next Save runs the
                            ' insert again.
                            If gCompanyID = Nothing Then
                                clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text)
                                ds = clsDatabaseFunctions.CompanyGetDataset(txtCode.Text, txtName.Text, "", True, True)
                                If ds.Tables(0).Rows.Count = 1 Then
                                    ' Once the ID is stored, later saves take the update path and
                                    ' the child dialogs can use this company's ID.
                                    gCompanyID = ds.Tables(0).Rows(0).Item(0)
                                    MsgBox("Company Saved", , "Saved Data")
                                Else
                                    MsgBox("Error can not save company", , "Error Saved Data")
                                End If
                            Else
                                clsDatabaseFunctions.CompanyUpdate(gCompanyID, txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text)
                                MsgBox("Company Updated", , "Updated Data")
                            End If
                        Case "Exit"
                            Me.Close()
                    End Select
                Case "Addresses"
                    If gCompanyID = Nothing Then
                        'if user is editing address then need to save company first
                        clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text)
                        ' Uses the same code-and-name lookup as Save. If it fails, the handler
                        ' exits before any address dialog opens.
                        ds = clsDatabaseFunctions.CompanyGetDataset(txtCode.Text, txtName.Text, "", True, True)
                        If ds.Tables(0).Rows.Count = 1 Then
                            gCompanyID = ds.Tables(0).Rows(0).Item(0)
                        Else
                            MsgBox("Error can not save company", , "Error Saved Data")
                            Exit Sub
                        End If
                    End If

                    Dim frmAddressEdit As Form
                    Dim ID
                    Select Case e.Item.Text
                        Case "Insert"

                            ' Clearing gAddressID to 0 before the dialog opens marks the dialog as
                            ' adding an address rather than editing one.
                            gAddressID = Nothing
                            frmAddressEdit = New frmAddressEdit
                            frmAddressEdit.ShowDialog()
                            PopulateAddressGrid(gCompanyID)
                        Case "Update"
                            Try
                                ' ActiveRow is Nothing when no row is selected, so reading Cells
                                ' throws. The catch then sets the ID to Nothing (0), and the
                                ' dialog still opens.
                                If Not dgAddresses.ActiveRow.Cells(0).Value Is Nothing Then
                                    ID = dgAddresses.ActiveRow.Cells(0).Value
                                    gAddressID = ID
                                Else
                                    gAddressID = Nothing
                                End If
                            Catch ex As Exception
                                gAddressID = Nothing
                            End Try

                            frmAddressEdit = New frmAddressEdit
                            frmAddressEdit.ShowDialog()
                            ' The grid is reloaded after ShowDialog returns, so any changes made
                            ' in the dialog show up without the form being reopened.
                            PopulateAddressGrid(gCompanyID)
                        Case "Delete"
                            Dim intYesNo
                            intYesNo = MsgBox("Are you sure you want to delete company address?", MsgBoxStyle.YesNo, "Delete Data")
                    End Select
                ' Unlike Addresses, this branch does not save the company first. If gCompanyID is
                ' 0 the dialog still opens, and PopulateContactGrid then exits without loading
                ' anything.
                Case "Contacts"
                    Dim frmContactEdit As Form
                    Dim ID
                    Select Case e.Item.Text
                        Case "Insert"
                            gContactID = Nothing
                            ' The shared type text is taken from the combo's displayed name, not
                            ' its ID, and is set before the contact dialog opens.
                            gCoType = cmbCoType.Text
                            frmContactEdit = New frmQuoteContactEdit
                            frmContactEdit.ShowDialog()
                            PopulateContactGrid(gCompanyID)
                        Case "Update"
                            gCoType = cmbCoType.Text

                            Try
                                ' Uses the same null-row handling as the address update: with no
                                ' active row, gContactID becomes 0.
                                If Not dgContacts.ActiveRow.Cells(0).Value Is Nothing Then
                                    ID = dgContacts.ActiveRow.Cells(0).Value
                                    gContactID = ID
                                Else
                                    gContactID = Nothing
                                End If
                            Catch ex As Exception
                                gContactID = Nothing
                            End Try

                            frmContactEdit = New frmQuoteContactEdit
                            frmContactEdit.ShowDialog()
                            PopulateContactGrid(gCompanyID)
                        Case "Delete"
                            Dim intYesNo
                            intYesNo = MsgBox("Are you sure you want to delete company contact?", MsgBoxStyle.YesNo, "Delete Data")

                    End Select
            End Select
        Catch ex As Exception
            ' The exception text is appended straight after "Error Accessing Menu", with no
            ' separator between them.
            MessageBox.Show("Error Accessing Menu" + ex.Message)

        End Try

    End Sub

#End Region

End Class
