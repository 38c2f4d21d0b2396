' Edits one company address. On load it binds five lookup combos (address type, suburb, postcode,
' state, country) from clsDatabaseFunctions datasets, then fills the fields from the address whose
' ID is in gAddressID. Each lookup has a button that opens that lookup's editor modally and then
' rebinds its combo. Saving looks for an existing address of the chosen type under gCompanyID,
' updates it if found, otherwise inserts one, and then closes the form.
Imports System.Data
Imports System.Data.SqlClient

Public Class frmAddressEdit

    ''' <summary>
    ''' Binds the combo to the dataset returned for an empty argument; AddressTypeID becomes the
    ''' combo's Value, which the save path sends to the database.
    ''' </summary>
    Private Sub PopulateAddressTypes()
        Dim dsCombo As DataSet
        dsCombo = clsDatabaseFunctions.AddressTypeGetDataset("")
        cmbAddressTypes.DataSource = dsCombo
        cmbAddressTypes.DisplayMember = "AddressTypeName"
        cmbAddressTypes.ValueMember = "AddressTypeID"
        cmbAddressTypes.DataBind()
    End Sub

    ''' <summary>
    ''' Runs as the combo's grid layout is built; it hides column 0 and captions column 1, so the
    ''' dataset must keep the ID first and the name second.
    ''' </summary>
    Private Sub cmbAddressTypes_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbAddressTypes.InitializeLayout
        cmbAddressTypes.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbAddressTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Address Type"
        cmbAddressTypes.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub
    ''' <summary>
    ''' Same binding pattern as the address types, with SuburbID as the Value.
    ''' </summary>
    Private Sub PopulateSuburbs()
        Dim dsCombo As DataSet
        dsCombo = clsDatabaseFunctions.SuburbGetDataset("")
        cmbSuburbs.DataSource = dsCombo
        cmbSuburbs.DisplayMember = "SuburbName"
        cmbSuburbs.ValueMember = "SuburbID"
        cmbSuburbs.DataBind()
    End Sub
    Private Sub cmbSuburbs_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSuburbs.InitializeLayout
        cmbSuburbs.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbSuburbs.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Suburbs"
        cmbSuburbs.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub
    ''' <summary>
    ''' Same binding pattern, plus restoring a remembered selection after a rebind.
    ''' </summary>
    Private Sub PopulatePostcodes()
        Dim dsCombo As DataSet
        dsCombo = clsDatabaseFunctions.PostcodeGetDataset("")
        cmbPostcode.DataSource = dsCombo
        cmbPostcode.DisplayMember = "PostcodeNumber"
        cmbPostcode.ValueMember = "PostcodeID"
        cmbPostcode.DataBind()
        ' gPostCodeID is set by btnPostcodes_Click just before the postcode editor opens, so this
        ' reselects the user's choice after rebinding; 0 or less leaves the selection as DataBind
        ' left it.
        If gPostCodeID > 0 Then
            cmbPostcode.Value = gPostCodeID
        End If
    End Sub
    Private Sub cmbPostcode_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPostcode.InitializeLayout
        cmbPostcode.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbPostcode.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Postcodes"
        cmbPostcode.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub
    ''' <summary>
    ''' Same binding pattern, with StateID as the Value.
    ''' </summary>
    Private Sub PopulateStates()
        Dim dsCombo As DataSet
        dsCombo = clsDatabaseFunctions.StateGetDataset("")
        cmbStates.DataSource = dsCombo
        cmbStates.DisplayMember = "StateName"
        cmbStates.ValueMember = "StateID"
        cmbStates.DataBind()
    End Sub

    Private Sub cmbStates_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStates.InitializeLayout
        cmbStates.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbStates.DisplayLayout.Bands(0).Columns(1).Header.Caption = "States"
        cmbStates.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    ''' <summary>
    ''' CountryGetDataset takes two arguments, both passed empty here.
    ''' </summary>
    Private Sub PopulateCountries()
        Dim dsCombo As DataSet
        dsCombo = clsDatabaseFunctions.CountryGetDataset("", "")
        cmbCountries.DataSource = dsCombo
        cmbCountries.DisplayMember = "CountryName"
        cmbCountries.ValueMember = "CountryID"
        cmbCountries.DataBind()
    End Sub
    ''' <summary>
    ''' Unlike the other combos, the country list shows two columns: column 1 is captioned as a code
    ''' and column 2 as the name.
    ''' </summary>
    Private Sub cmbCountries_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCountries.InitializeLayout
        cmbCountries.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbCountries.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        cmbCountries.DisplayLayout.Bands(0).Columns(1).Width = 100
        cmbCountries.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Countries"
        cmbCountries.DisplayLayout.Bands(0).Columns(2).Width = 250
    End Sub
    Private Sub UpdateDefaults()

    End Sub
    ''' <summary>
    ''' intCoID is not read; the address is fetched by intAddID alone.
    ''' </summary>
    Private Sub PopulateForm(ByVal intCoID As Integer, ByVal intAddID As Integer)
        Dim daAdd As xAddressesDataAdapter
        Dim dsAdd As xAddressesDataSet

        ' With an ID of 0 nothing is loaded, so the text boxes stay blank and the combos keep
        ' whatever selection binding left.
        If intAddID = 0 Then Exit Sub

        ' Populate the address
        dsAdd = New xAddressesDataSet
        daAdd = New xAddressesDataAdapter
        ' Row 0 is read straight after the fill, so the ID must match an existing address.
        daAdd.Fill(dsAdd, intAddID)

        ' Columns are read by position: 1 and 2 are the text lines, 3 the type, 4 the suburb, 5
        ' the state, 6 the postcode and 7 the country. A change in the adapter's column order
        ' would put IDs into the wrong combos.
        cmbAddressTypes.Value = dsAdd.Tables(0).Rows(0).Item(3)

        txtLine1.Text = dsAdd.Tables(0).Rows(0).Item(1)
        txtLine2.Text = dsAdd.Tables(0).Rows(0).Item(2)
        cmbSuburbs.Value = dsAdd.Tables(0).Rows(0).Item(4)
        cmbPostcode.Value = dsAdd.Tables(0).Rows(0).Item(6)
        cmbStates.Value = dsAdd.Tables(0).Rows(0).Item(5)
        cmbCountries.Value = dsAdd.Tables(0).Rows(0).Item(7)

    End Sub

    ''' <summary>
    ''' The combos are bound before PopulateForm so that setting their Value can select a matching
    ''' row.
    ''' </summary>
    Private Sub frmAddressEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateDefaults()
        PopulateAddressTypes()
        PopulateSuburbs()
        PopulatePostcodes()
        PopulateStates()
        PopulateCountries()
        PopulateForm(gCompanyID, gAddressID)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the editor closes, so the rebind that follows picks up any rows
    ''' added or changed there.
    ''' </summary>
    Private Sub btnAddressType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddressType.Click
        Dim frmAddressTypeEdit As New frmAddressTypeEdit
        frmAddressTypeEdit.ShowDialog()
        frmAddressTypeEdit.Dispose()
        PopulateAddressTypes()
    End Sub

    Private Sub btnSuburbs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuburbs.Click
        Dim frmSuburbEdit As New frmSuburbEdit
        frmSuburbEdit.ShowDialog()
        frmSuburbEdit.Dispose()
        PopulateSuburbs()
    End Sub

    Private Sub btnPostcodes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPostcodes.Click
        ' Remembered before the postcode editor opens so that PopulatePostcodes can reselect it
        ' after the list is rebound.
        gPostCodeID = cmbPostcode.Value
        ' Same pattern as the other lookup buttons.
        Dim frmPostcodes As New frmPostcodeEdit
        frmPostcodes.ShowDialog()
        frmPostcodes.Dispose()
        PopulatePostcodes()

    End Sub

    Private Sub btnStates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStates.Click
        Dim frmStateEdit As New frmStateEdit
        frmStateEdit.ShowDialog()
        frmStateEdit.Dispose()
        PopulateStates()
    End Sub

    Private Sub btnCountries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCountries.Click
        Dim frmCountryEdit As New frmCountryEdit
        frmCountryEdit.ShowDialog()
        frmCountryEdit.Dispose()
        PopulateCountries()
    End Sub
    ''' <summary>
    ''' Returns the ID (column 0) of the first company address whose column 8 equals intType, or 0
    ''' when none match. For example, with existing types 2 and 5 and intType 3, it returns 0 and
    ''' the caller inserts.
    ''' </summary>
    Private Function ValidateData(ByVal intType As Integer, ByVal intCoID As Integer) As Integer
        ' To find out if we are going to do an update or insert
        Dim dsAddresses As DataSet
        Dim i As Integer
        ValidateData = 0
        ' The company ID is passed as a string.
        dsAddresses = clsDatabaseFunctions.AddressGetDataset(CStr(intCoID))
        For i = 0 To dsAddresses.Tables(0).Rows.Count - 1
            If intType = dsAddresses.Tables(0).Rows(i).Item(8) Then
                ValidateData = dsAddresses.Tables(0).Rows(i).Item(0)
                Exit For
            End If
        Next
    End Function
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim intAdd As Integer
        ' The match is made on address type, not on gAddressID, so each company keeps one address
        ' per type. Saving an address under a type that already exists updates that row, even if a
        ' different address was loaded.
        intAdd = ValidateData(cmbAddressTypes.Value, gCompanyID)
        If intAdd > 0 Then
            ' allright an address  with this address type exists so we will update it
            clsDatabaseFunctions.AddressUpdate(intAdd, txtLine1.Text, txtLine2.Text, cmbAddressTypes.Value, cmbSuburbs.Value, cmbStates.Value, cmbPostcode.Value, cmbCountries.Value, gCompanyID)
        Else
            ' Insert the address
            clsDatabaseFunctions.AddressInsert(txtLine1.Text, txtLine2.Text, cmbAddressTypes.Value, cmbSuburbs.Value, cmbStates.Value, cmbPostcode.Value, cmbCountries.Value, gCompanyID)
        End If
        ' The form closes after either the update or the insert.
        Me.Close()
    End Sub
End Class
