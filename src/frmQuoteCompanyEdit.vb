' Edits one company and its trading names, addresses and contacts, all keyed by the shared
' gCompanyID, where 0 means a company not yet saved. Load binds the company-type combo, fills the
' text fields, then fills three grids; each grid filler shows its navigator only when rows come
' back and hands it the grid. Explorer-bar clicks dispatch on group and item caption. Save inserts
' or updates, and the trading-name and address actions first save a new company and recover its ID
' with a code-and-name lookup. Child records are edited in modal dialogs through shared globals,
' and the matching grid is refilled once the dialog closes.
Imports Infragistics.Win.UltraWinGrid

Public Class frmQuoteCompanyEdit
    ''' <summary>
    ''' Order matters here: the type combo is bound before PopulateForm sets its Value, so the
    ''' stored type has bound rows to match against. The form and grid fillers all read gCompanyID,
    ''' so it must be set before the form loads; with 0 they return early and the form opens blank.
    ''' </summary>
    Private Sub frmQuoteCompanyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateCompanyType()
        PopulateForm(gCompanyID)
        PopulateTradingNamesGrid(gCompanyID)
        PopulateAddressGrid(gCompanyID)
        PopulateContactGrid(gCompanyID)
    End Sub
    ''' <summary>
    ''' Reads the one company row for the ID through the typed adapter and copies it into the
    ''' controls. A zero ID means a new company, so nothing is loaded. If the fill returns no row,
    ''' Rows(0) throws, and the Catch only shows a message, leaving the fields as they were.
    ''' </summary>
    Private Sub PopulateForm(ByVal intID As Integer)
        If intID = 0 Then Exit Sub
        Dim dsCompany As New ValtatiaQuote.xCompaniesDataSet
        Dim adpCompany As New ValtatiaQuote.xCompaniesDataAdapter

        Try
            adpCompany.Fill(dsCompany, intID)
            ' Fields are read by column position, not by name. Columns 4 and 5 are skipped. A
            ' DBNull in ABN or note reads as blank; in any other read column it fails the String
            ' conversion, jumps to the Catch and leaves the remaining fields unset.
            txtCode.Text = dsCompany.Tables(0).Rows(0).Item(1)
            txtName.Text = dsCompany.Tables(0).Rows(0).Item(2)
            txtABN.Text = dsCompany.Tables(0).Rows(0).Item(3).ToString()
            txtNote.Text = dsCompany.Tables(0).Rows(0).Item(6).ToString()

            ' Column 7 is assigned as the combo's Value, so it is matched against the
            ' CompanyTypeID value member bound in PopulateCompanyType.
            cmbCoType.Value = dsCompany.Tables(0).Rows(0).Item(7)
            txtWebsite.Text = dsCompany.Tables(0).Rows(0).Item(8)


        Catch ex As Exception
            MessageBox.Show("Error PopulateForm" & ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Binds the DataSet returned by the database helper to the trading-name grid. On an Integer,
    ''' ID = Nothing compares equal to 0, so a new company gets no lookup. Errors in the fill or
    ''' bind are caught and shown rather than raised to the caller.
    ''' </summary>
    Private Sub PopulateTradingNamesGrid(ByVal ID As Integer)
        Dim ds As DataSet = Nothing
        If ID = Nothing Then Exit Sub
        Try

            ds = clsDatabaseFunctions.TradingNamesGetDataset(ID)
            dgTradingNames.DataSource = ds
            dgTradingNames.DataBind()

            ' The navigator is hidden for an empty result, but it is still pointed at the grid
            ' below after every successful fill.
            If ds.Tables(0).Rows.Count > 0 Then
                gridNavTrading.Visible = True
            Else
                gridNavTrading.Visible = False
            End If
            gridNavTrading.MyGrid = dgTradingNames


        Catch ex As Exception
            MessageBox.Show("Error PopulateTradingNamesGrid" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 is hidden because it carries the record ID that ItemClick reads from Cells(0) for
    ''' Update and Delete. The captions depend on the dataset's column order.
    ''' </summary>
    Private Sub dgTradingNames_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgTradingNames.InitializeLayout
        dgTradingNames.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        dgTradingNames.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgTradingNames.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        dgTradingNames.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Trading Name"

    End Sub
    ''' <summary>
    ''' Follows the same pattern as the trading-name filler but uses a typed view adapter and has no
    ''' Try. A fill failure therefore passes to the caller; from ItemClick, that is the menu's outer
    ''' Catch.
    ''' </summary>
    Private Sub PopulateAddressGrid(ByVal ID As Integer)
        If ID = Nothing Then Exit Sub
        Dim dsAddress As New ValtatiaQuote.vwAddressDataSet
        Dim adpAddress As New ValtatiaQuote.vwAddressDataAdapter

        adpAddress.Fill(dsAddress, ID)

        dgAddresses.DataSource = dsAddress
        dgAddresses.DataBind()

        If dsAddress.Tables(0).Rows.Count > 0 Then
            gridNavAddress.Visible = True
        Else
            gridNavAddress.Visible = False
        End If
        gridNavAddress.MyGrid = dgAddresses
    End Sub

    ''' <summary>
    ''' Column 0 holds the ID read by ItemClick, and column 8 is also hidden. Columns 2 and 3 keep
    ''' their dataset names as headers.
    ''' </summary>
    Private Sub dgAddresses_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout
        dgAddresses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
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
    ''' Fills the contacts for the company through the typed view adapter, which receives the extra
    ''' True argument directly. Like the address filler, it has no Try of its own.
    ''' </summary>
    Private Sub PopulateContactGrid(ByVal ID As Integer)
        If ID = Nothing Then Exit Sub
        Dim dsContact As New ValtatiaQuote.vwCompanyInfoContactsDataSet
        Dim adpContact As New ValtatiaQuote.vwCompanyInfoContactsDataAdapter

        adpContact.Fill(dsContact, ID, True)

        dgContacts.DataSource = dsContact
        dgContacts.DataBind()

        If dsContact.Tables(0).Rows.Count > 0 Then
            gridNavContact.Visible = True
        Else
            gridNavContact.Visible = False
        End If
        gridNavContact.MyGrid = dgContacts
    End Sub

    Private Sub dgContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout
        dgContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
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
        ' Column 7 is hidden, so its width and caption have no visible effect unless it is shown
        ' again.
        dgContacts.DisplayLayout.Bands(0).Columns(7).Hidden = True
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

    ''' <summary>
    ''' Binds the company types from the helper. CompanyTypeID is the stored value and
    ''' CompanyTypeName the shown text, and both must match columns in the returned dataset.
    ''' </summary>
    Private Sub PopulateCompanyType()
        Dim ds As DataSet
        ds = clsDatabaseFunctions.CompanyTypeGetDataset("", True)
        cmbCoType.DataSource = ds
        cmbCoType.ValueMember = "CompanyTypeID"
        cmbCoType.DisplayMember = "CompanyTypeName"
        cmbCoType.DataBind()
    End Sub

    ''' <summary>
    ''' Hides column 0 and widens column 1 in the drop-down. Selection still resolves through
    ''' ValueMember and DisplayMember by name, not by position.
    ''' </summary>
    Private Sub cmbCoType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCoType.InitializeLayout
        cmbCoType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbCoType.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub

    ''' <summary>
    ''' Dispatches on the group caption and then the item caption, so these strings must match the
    ''' explorer bar's captions exactly; a pair that matches no case does nothing. The outer Catch
    ''' turns any error in a branch, including errors from the grid fillers and dialogs, into a
    ''' single message box.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try


            Select Case e.Item.Group.Text
                Case "Company"
                    Select Case e.Item.Text
                        Case "Save"

                            ' A zero ID means the company was never saved. After the insert, its
                            ' ID is recovered by looking it up by code and name, and only a single
                            ' match is accepted. For example, if two rows share that code and
                            ' name, the count is 2, the error shows, and gCompanyID stays 0, so
                            ' the next Save inserts again.
                            If gCompanyID = 0 Then
                                clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text)
                                Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset(txtCode.Text, txtName.Text, "", True, True)
                                If ds.Tables(0).Rows.Count = 1 Then
                                    gCompanyID = ds.Tables(0).Rows(0).Item(0)
                                    MsgBox("Company Saved", MsgBoxStyle.OkOnly, "Saved Data")
                                Else
                                    MsgBox("Error can not save company", MsgBoxStyle.OkOnly, "Error Saved Data")
                                End If
                            Else
                                ' The update sends every field back, including the same True flag
                                ' that the insert passes.
                                clsDatabaseFunctions.CompanyUpdate(gCompanyID, txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text)
                                MsgBox("Company Updated", MsgBoxStyle.OkOnly, "Updated Data")
                            End If


                        Case "Exit"
                            Me.Close()
                    End Select
                Case "Trading Names"
                    ' A child row needs a parent ID, so a new company is first saved with the same
                    ' insert-and-lookup as Save. If the lookup fails, the handler leaves before
                    ' any dialog opens.
                    If gCompanyID = 0 Then
                        clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text)
                        Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset(txtCode.Text, txtName.Text, "", True, True)
                        If ds.Tables(0).Rows.Count = 1 Then
                            gCompanyID = ds.Tables(0).Rows(0).Item(0)
                        Else
                            MsgBox("Error can not save company", MsgBoxStyle.OkOnly, "Error Saved Data")
                            Exit Sub
                        End If
                    End If
                    Select Case e.Item.Text
                        Case "Insert"
                            ' The shared ID is reset to 0 before the dialog opens. The grid is
                            ' refilled after ShowDialog returns so that changes made in the dialog
                            ' appear.
                            gTradingNameID = 0
                            Dim frm As System.Windows.Forms.Form = New frmTradingNameAddEdit
                            frm.ShowDialog()
                            PopulateTradingNamesGrid(gCompanyID)

                        Case "Update"
                            ' Rows.Count only shows that the grid is not empty. With no active
                            ' row, ActiveRow is Nothing, and the resulting exception is shown by
                            ' the outer Catch.
                            If dgTradingNames.Rows.Count <> 0 Then

                                If Not dgTradingNames.ActiveRow.Cells(0).Value Is Nothing Then

                                    gTradingNameID = dgTradingNames.ActiveRow.Cells(0).Value
                                    Dim frm As System.Windows.Forms.Form = New frmTradingNameAddEdit
                                    frm.ShowDialog()
                                    PopulateTradingNamesGrid(gCompanyID)

                                Else
                                    MsgBox("Need to select a record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                                End If
                            Else
                                MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                            End If

                        Case "Delete"
                            If dgTradingNames.Rows.Count <> 0 Then
                                If Not dgTradingNames.ActiveRow.Cells(0).Value Is Nothing Then

                                    Dim response As Object
                                    ' Only Ok deletes; Cancel, or closing the box, falls through
                                    ' to Case Else.
                                    response = MsgBox("Are you sure you want to delete trading name?", MsgBoxStyle.OkCancel, "Delete Trading Name")
                                    Select Case response
                                        Case MsgBoxResult.Ok
                                            ' The hidden ID cell is converted to Long for the
                                            ' delete, and the grid is then refilled.
                                            Dim intID As Long = dgTradingNames.ActiveRow.Cells(0).Value
                                            clsDatabaseFunctions.TradingNamesDelete(intID)
                                            PopulateTradingNamesGrid(gCompanyID)
                                        Case Else
                                            ' Do Nothing 

                                    End Select
                                Else
                                    MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                                End If
                            Else
                                MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                            End If

                    End Select
                Case "Addresses"
                    ' Saves a new company first, the same way as the Trading Names branch, so the
                    ' address has a parent ID.
                    If gCompanyID = 0 Then
                        clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text)
                        Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset(txtCode.Text, txtName.Text, "", True, True)
                        If ds.Tables(0).Rows.Count = 1 Then
                            gCompanyID = ds.Tables(0).Rows(0).Item(0)
                        Else
                            MsgBox("Error can not save company", MsgBoxStyle.OkOnly, "Error Saved Data")
                            Exit Sub
                        End If
                    End If
                    Select Case e.Item.Text
                        Case "Insert"
                            gAddressID = 0
                            Dim frm As System.Windows.Forms.Form = New frmAddressEdit
                            frm.ShowDialog()
                            PopulateAddressGrid(gCompanyID)
                        Case "Update"
                            ' Unlike Trading Names, this Update always opens the dialog. A missing
                            ' active row, an empty cell or a value CInt cannot convert, such as
                            ' DBNull, all leave gAddressID set to Nothing.
                            Dim xx As Object
                            Try
                                If Not dgAddresses.ActiveRow.Cells(0).Value Is Nothing Then

                                    xx = dgAddresses.ActiveRow.Cells(0).Value
                                    gAddressID = CInt(xx)
                                Else
                                    gAddressID = Nothing
                                End If
                            Catch ex As Exception
                                gAddressID = Nothing
                            End Try
                            Dim frm As System.Windows.Forms.Form = New frmAddressEdit
                            frm.ShowDialog()

                            PopulateAddressGrid(gCompanyID)

                        Case "Delete"
                            If dgAddresses.Rows.Count <> 0 Then

                                If Not dgAddresses.ActiveRow.Cells(0).Value Is Nothing Then


                                    Dim response As Object
                                    ' This prompt uses Yes/No, so only Yes deletes.
                                    response = MsgBox("Are you sure you want to delete company address?", MsgBoxStyle.YesNo, "Delete Data")
                                    Select Case response
                                        Case MsgBoxResult.Yes
                                            Dim intID As Long = dgAddresses.ActiveRow.Cells(0).Value
                                            clsDatabaseFunctions.AddressDelete(intID)
                                            PopulateAddressGrid(gCompanyID)
                                        Case Else
                                            ' Do Nothing
                                    End Select
                                Else
                                    MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                                End If
                            Else
                                MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                            End If

                    End Select
                ' This group does not save a new company first, so with gCompanyID at 0 the grid
                ' refill after the dialog returns early.
                Case "Contacts"
                    Select Case e.Item.Text
                        Case "Insert"
                            gContactID = 0
                            ' gCoType receives the combo's display text, not its ID value.
                            gCoType = cmbCoType.Text
                            Dim frm As System.Windows.Forms.Form = New frmQuoteContactEdit
                            frm.ShowDialog()
                            PopulateContactGrid(gCompanyID)
                        Case "Update"
                            gCoType = cmbCoType.Text
                            Dim xx As Object
                            ' As with addresses, any failure reading the active row leaves
                            ' gContactID as Nothing, and the dialog still opens.
                            Try
                                If Not dgContacts.ActiveRow.Cells(0).Value Is Nothing Then

                                    xx = dgContacts.ActiveRow.Cells(0).Value
                                    gContactID = CInt(xx)
                                Else
                                    gContactID = Nothing
                                End If
                            Catch ex As Exception
                                gContactID = Nothing
                            End Try

                            Dim frm As System.Windows.Forms.Form = New frmQuoteContactEdit
                            frm.ShowDialog()

                            PopulateContactGrid(gCompanyID)

                        Case "Delete"
                            Dim response As Object
                            response = MsgBox("Are you sure you want to delete company contact?", MsgBoxStyle.YesNo, "Delete Data")

                    End Select
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Accessing Menu" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a grid selects the explorer-bar group with the matching key, so the selected group
    ''' follows the area being edited.
    ''' </summary>
    Private Sub dgTradingNames_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTradingNames.Click
        Me.UltraExplorerBar1.Groups.Item("Trading Names").Selected = True
    End Sub

    Private Sub dgContacts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgContacts.Click
        Me.UltraExplorerBar1.Groups.Item("Contacts").Selected = True
    End Sub

    Private Sub dgAddresses_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAddresses.Click
        Me.UltraExplorerBar1.Groups.Item("Addresses").Selected = True
    End Sub

    ''' <summary>
    ''' Entering any company field, or clicking the type combo, selects the Company group; each of
    ''' these handlers uses the same lookup by key.
    ''' </summary>
    Private Sub txtCode_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode.Enter
        Me.UltraExplorerBar1.Groups.Item("Company").Selected = True
    End Sub

    Private Sub cmbCoType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCoType.Click
        Me.UltraExplorerBar1.Groups.Item("Company").Selected = True
    End Sub

    Private Sub txtABN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtABN.Enter
        Me.UltraExplorerBar1.Groups.Item("Company").Selected = True
    End Sub

    Private Sub txtName_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.Enter
        Me.UltraExplorerBar1.Groups.Item("Company").Selected = True
    End Sub

    Private Sub txtNote_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNote.Enter
        Me.UltraExplorerBar1.Groups.Item("Company").Selected = True
    End Sub

    Private Sub txtWebsite_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWebsite.Enter
        Me.UltraExplorerBar1.Groups.Item("Company").Selected = True
    End Sub
End Class
