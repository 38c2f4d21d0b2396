''' <summary>
''' Shows the one default company in text boxes and lists its addresses and contacts in two grids.
''' On load, PopulateForm fills the text boxes and returns the company ID. That ID is stored in the
''' shared gCompanyID and passed to both grid loaders. List bar actions read gCompanyID to save the
''' company or to reload a grid after a modal edit dialog closes. Before each Insert or Update
''' dialog opens, gAddressID or gContactID is set.
''' </summary>
Public Class frmCompanyInfoView
    ''' <summary>
    ''' Returns the company ID only when exactly one row comes back. For zero or several rows the
    ''' text boxes keep their values and no Return runs, so the Integer result is its default of 0.
    ''' </summary>
    Private Function PopulateForm() As Integer
        Dim ds As vwCompaniesDataSet
        Dim da As vwCompaniesDataAdapter
        ds = New vwCompaniesDataSet
        da = New vwCompaniesDataAdapter
        da.Fill(ds, "", "", "Default", True, False)
        ' Only an exact count of 1 counts as a default company. Two matching rows are handled the
        ' same as none.
        If ds.Tables(0).Rows.Count = 1 Then
            ' Fields are read by position, so the view's column order must stay fixed: 0 ID, 1
            ' code, 2 name, 3 tax number, 6 note, 8 website.
            Me.txtCode.Text = ds.Tables(0).Rows(0).Item(1)
            Me.txtName.Text = ds.Tables(0).Rows(0).Item(2)
            Me.txtABN.Text = ds.Tables(0).Rows(0).Item(3)
            Me.txtNote.Text = ds.Tables(0).Rows(0).Item(6)
            Me.txtWebsite.Text = ds.Tables(0).Rows(0).Item(8)
            ' The ID in column 0 is converted implicitly to Integer. It becomes the key for both
            ' grids and for every later save.
            Return ds.Tables(0).Rows(0).Item(0)
        Else
        End If
    End Function

    ''' <summary>
    ''' Builds a new dataset on every call, so calling it again after an edit dialog replaces the
    ''' grid contents instead of adding to them. With ID 0, the grid is filled with whatever the
    ''' adapter returns for 0.
    ''' </summary>
    Private Sub PopulateAddressGrid(ByVal ID As Integer)
        Dim ds As vwAddressDataSet
        Dim da As vwAddressDataAdapter
        ds = New vwAddressDataSet
        da = New vwAddressDataAdapter
        da.Fill(ds, ID)
        Me.dgAddresses.DataSource = ds
        Me.dgAddresses.DataBind()
        If Not IsNothing(ds) Then
            ' The navigator is bound to the grid and shown only when there is at least one
            ' address. With no rows it is hidden, not unbound.
            If ds.Tables(0).Rows.Count > 0 Then
                Me.gridNavAddress.MyGrid = Me.dgAddresses
                Me.gridNavAddress.Visible = True
            Else
                Me.gridNavAddress.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lays out columns by position, so the address view must have at least 9 columns. Columns 0
    ''' and 8 are hidden. Columns 1 to 7 are 100 wide. Columns 2 and 3 keep the captions that come
    ''' from the data source.
    ''' </summary>
    Private Sub dgAddresses_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout
        Me.dgAddresses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Custom
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(2).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(3).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(4).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Suburb"
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(5).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Postcode"
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(6).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(6).Header.Caption = "State"
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(7).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Country"
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub

    ''' <summary>
    ''' Uses the same pattern as PopulateAddressGrid, with the adapter's extra True argument fixed.
    ''' Each call rebuilds the contact grid from scratch.
    ''' </summary>
    Private Sub PopulateContactGrid(ByVal ID As Integer)
        Dim ds As vwCompanyInfoContactsDataSet
        Dim da As vwCompanyInfoContactsDataAdapter
        ds = New vwCompanyInfoContactsDataSet
        da = New vwCompanyInfoContactsDataAdapter
        da.Fill(ds, ID, True)
        Me.dgContacts.DataSource = ds
        Me.dgContacts.DataBind()
        If Not IsNothing(ds) Then
            ' As with addresses, the contact navigator appears only when at least one contact row
            ' exists.
            If ds.Tables(0).Rows.Count > 0 Then
                Me.gridNavContact.MyGrid = Me.dgContacts
                Me.gridNavContact.Visible = True
            Else
                Me.gridNavContact.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works by position, so the contact view needs at least 13 columns. Columns 0 and 12 are
    ''' hidden and the rest are 100 wide with set captions.
    ''' </summary>
    Private Sub dgContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout
        Me.dgContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Custom
        Me.dgContacts.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.dgContacts.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        Me.dgContacts.DisplayLayout.Bands(0).Columns(2).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Position"
        Me.dgContacts.DisplayLayout.Bands(0).Columns(3).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Salute"
        Me.dgContacts.DisplayLayout.Bands(0).Columns(4).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(4).Header.Caption = "First Name"
        Me.dgContacts.DisplayLayout.Bands(0).Columns(5).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Last Name"
        Me.dgContacts.DisplayLayout.Bands(0).Columns(6).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Phone 1"
        ' Column 7 is hidden, but its width and caption are still set, so it shows as "Phone 2" if
        ' unhidden later.
        Me.dgContacts.DisplayLayout.Bands(0).Columns(7).Hidden = True
        Me.dgContacts.DisplayLayout.Bands(0).Columns(7).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Phone 2"
        Me.dgContacts.DisplayLayout.Bands(0).Columns(8).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Mobile"
        Me.dgContacts.DisplayLayout.Bands(0).Columns(9).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Fax"
        Me.dgContacts.DisplayLayout.Bands(0).Columns(10).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(10).Header.Caption = "Email"
        Me.dgContacts.DisplayLayout.Bands(0).Columns(11).Width = 100
        Me.dgContacts.DisplayLayout.Bands(0).Columns(11).Header.Caption = "Note"
        Me.dgContacts.DisplayLayout.Bands(0).Columns(12).Hidden = True
    End Sub

    ''' <summary>
    ''' PopulateForm must run first because its return value feeds gCompanyID and both grids. When
    ''' no single default company exists, 0 flows into all three.
    ''' </summary>
    Private Sub frmCompanyInfoView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim lngCompanyID As Integer
        lngCompanyID = PopulateForm()
        gCompanyID = lngCompanyID
        PopulateAddressGrid(lngCompanyID)
        PopulateContactGrid(lngCompanyID)
    End Sub

    ''' <summary>
    ''' Dispatches first on the item's group caption, then on the item caption. These strings must
    ''' match the list bar captions exactly. An item that matches no case does nothing.
    ''' </summary>
    Private Sub lstbarAction_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs) Handles lstbarAction.ItemSelected
        Dim strButtonGroup As String
        Dim frmFormToOpen As Form
        strButtonGroup = e.Item.[Group].Text
        Dim result
        Select Case strButtonGroup
            Case "Company Information"
                Dim strButtonText As String
                strButtonText = e.Item.Text
                Select Case strButtonText
                    Case "Save"
                        Dim ds As DataSet
                        ' A value of 0 here means the load step found no single default company,
                        ' so there is no record to update.
                        If gCompanyID = 0 Then
                            MsgBox("Default Company doesnot exists", MsgBoxStyle.OkOnly, "Default Company")
                            Exit Sub
                        End If
                        ' The first column of the single "Default" company type row is passed as
                        ' the type argument to CompanyUpdate. If that lookup returns anything
                        ' other than one row, nothing is saved.
                        ds = clsDatabaseFunctions.CompanyTypeGetDataset("Default", False)
                        If ds.Tables(0).Rows.Count = 1 Then
                            result = ds.Tables(0).Rows(0).Item(0)
                            ' Writes the current text box contents back under gCompanyID, with the
                            ' fourth argument fixed to True.
                            clsDatabaseFunctions.CompanyUpdate(gCompanyID, Me.txtCode.Text, Me.txtName.Text, Me.txtABN.Text, True, Me.txtNote.Text, CInt(result), Me.txtWebsite.Text)
                            MsgBox("Company Information Saved", MsgBoxStyle.OkOnly, "Saved Data")
                        Else
                            MsgBox("Default Address Type doesnot exists", MsgBoxStyle.OkOnly, "Dafault Address Type")
                        End If

                End Select

            Case "Addresses"
                Dim strButtonText As String
                strButtonText = e.Item.Text
                Select Case strButtonText
                    Case "Insert"
                        ' gAddressID is set before the dialog opens. Insert uses 0, while Update
                        ' uses the selected row's ID.
                        gAddressID = 0
                        frmFormToOpen = New frmAddressEdit
                        frmFormToOpen.ShowDialog()
                        ' ShowDialog blocks until the editor closes, so the form is disposed and
                        ' the grid reloaded only after editing finishes.
                        frmFormToOpen.Dispose()
                        PopulateAddressGrid(gCompanyID)
                    Case "Update"
                        ' Without a selected row, Update does nothing and no dialog opens.
                        If Me.dgAddresses.ActiveRow Is Nothing Then Exit Sub
                        Try
                            ' Cell 0 holds the hidden ID column. A missing value, or one that CInt
                            ' cannot convert (DBNull, for example, raises InvalidCastException),
                            ' falls back to 0. In that case the dialog is opened with the same ID
                            ' as Insert.
                            If Not Me.dgAddresses.ActiveRow.Cells(0).Value Is Nothing Then
                                result = Me.dgAddresses.ActiveRow.Cells(0).Value
                                gAddressID = CInt(result)
                            Else
                                gAddressID = 0
                            End If
                        Catch ex As Exception
                            gAddressID = 0
                        End Try
                        frmFormToOpen = New frmAddressEdit
                        frmFormToOpen.ShowDialog()
                        frmFormToOpen.Dispose()
                        ' The grid is reloaded with gCompanyID, not the address ID, so edited rows
                        ' appear in the company's list.
                        PopulateAddressGrid(gCompanyID)
                    Case "Delete"
                        result = MsgBox("Are you sure you want to delete company address?", MsgBoxStyle.YesNo, "Delete Data")
                End Select
            Case "Contacts"
                Dim strButtonText As String
                strButtonText = e.Item.Text
                Select Case strButtonText
                    Case "Insert"
                        ' Works like the address Insert path, with gContactID as the shared value
                        ' that frmContactEdit is opened under.
                        gContactID = 0
                        frmFormToOpen = New frmContactEdit
                        frmFormToOpen.ShowDialog()
                        frmFormToOpen.Dispose()
                        PopulateContactGrid(gCompanyID)
                    Case "Update"
                        If Me.dgContacts.ActiveRow Is Nothing Then Exit Sub
                        Try
                            ' Same fallback as for addresses: a null or unconvertible ID in cell 0
                            ' leaves gContactID at 0.
                            If Not Me.dgContacts.ActiveRow.Cells(0).Value Is Nothing Then
                                result = Me.dgContacts.ActiveRow.Cells(0).Value
                                gContactID = CInt(result)
                            Else
                                gContactID = 0
                            End If
                        Catch ex As Exception
                            gContactID = 0
                        End Try
                        frmFormToOpen = New frmContactEdit
                        frmFormToOpen.ShowDialog()
                        frmFormToOpen.Dispose()
                        ' Reloading after the modal dialog closes rebuilds the contact grid and
                        ' shows or hides its navigator again based on the new row count.
                        PopulateContactGrid(gCompanyID)
                    Case "Delete"

                End Select

        End Select
    End Sub
End Class
