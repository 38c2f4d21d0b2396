' Creates or edits one item record. On load it binds the lead time, supplier and warranty combos
' from clsDatabaseFunctions datasets, then fills the controls from the item whose ID is in the
' shared gItemID. Saving inserts a new item when gItemID is 0 or gCopyItem is set, and otherwise
' updates that item. The form then closes. Side buttons open dialogs that maintain the lookup
' lists and then rebind the matching combo, passing selections through shared globals such as
' gLeadTimeID, gCoType and gCompanyID.
Imports System.Data.SqlClient
Imports ValtatiaQuoteBusinessFramework.clsBusinessFrameWork

Public Class frmItemAddEdit

    Private Sub frmItemAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos are bound first so that the IDs PopulateForm assigns to their Value
        ' properties match rows that are already loaded.
        PopulateComboBoxes()
        PopulateForm(gItemID)
    End Sub

    Private Sub PopulateComboBoxes()
        PopulateLeadTime()
        PopulateItemSupplier()
        PopulateWarranty()
    End Sub

    Private Sub PopulateForm(ByVal intItemID As Long)
        Dim dsItem As DataSet

        ' An ID of 0 means a new item, so every control keeps its blank default.
        If intItemID = 0 Then
            Exit Sub
        End If

        Try
            dsItem = clsDatabaseFunctions.ItemGetDatasetByItemID(intItemID)
            ' In copy mode the code box stays empty so the user must enter a new code, while every
            ' other field is prefilled from the source item.
            If gCopyItem = False Then
                ' Only the first row is read. If the lookup returns no row, Rows(0) throws and the
                ' Catch below reports it.
                txtItemCode.Text = dsItem.Tables(0).Rows(0).Item("ItemCode")
            End If

            txtItemNote.Text = dsItem.Tables(0).Rows(0).Item("ItemNote")
            txtItemDescription.Text = dsItem.Tables(0).Rows(0).Item("ItemDescription")
            ' The price is shown rounded to two decimals, so a stored 12.3456 displays as 12.35.
            txtItemPrice.Text = Math.Round(dsItem.Tables(0).Rows(0).Item("ItemPrice"), 2)
            cmbItemLeadTime.Value = dsItem.Tables(0).Rows(0).Item("LeadTimeID")
            cmbItemSupplier.Value = dsItem.Tables(0).Rows(0).Item("CompanyID")
            cmbItemWarranty.Value = dsItem.Tables(0).Rows(0).Item("WarrantyID")
            ' The inactive check box takes the ItemIsActive column value exactly as stored.
            chkItemInactive.Checked = dsItem.Tables(0).Rows(0).Item("ItemIsActive")
            chkIsTaxable.Checked = dsItem.Tables(0).Rows(0).Item("ItemIsTaxable")

        Catch ex As Exception
            ' This catches any failed load or conversion, such as a null column assigned to a text
            ' box. Controls filled before the failure keep their values.
            MessageBox.Show("Error PopulateForm" & ex.Message)
        End Try
    End Sub

#Region "Item Lead Time"

    Private Sub PopulateLeadTime()
        Dim dsLeadTime As DataSet

        ' Each combo stores the ID column as its value and shows the description column, so later
        ' code reads and sets IDs, not text.
        dsLeadTime = clsDatabaseFunctions.LeadTimeGetDataset()
        cmbItemLeadTime.DataSource = dsLeadTime
        cmbItemLeadTime.ValueMember = "LeadTimeID"
        cmbItemLeadTime.DisplayMember = "LeadTimeDescription"
        cmbItemLeadTime.DataBind()
    End Sub

    Private Sub cmbItemLeadTime_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        ' Column 0 holds the ID and is hidden, leaving only the description with a readable
        ' caption.
        cmbItemLeadTime.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbItemLeadTime.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Lead Time"
    End Sub

#End Region

#Region "Item Supplier"

    Private Sub PopulateItemSupplier()
        Dim dsCompany As DataSet

        ' Only companies of the "Supplier" type are requested for this list.
        dsCompany = clsDatabaseFunctions.CompanyGetDataset("", "", "Supplier", True, True)
        cmbItemSupplier.DataSource = dsCompany
        cmbItemSupplier.ValueMember = "CompanyID"
        cmbItemSupplier.DisplayMember = "CompanyName"
        cmbItemSupplier.DataBind()
    End Sub

    Private Sub cmbItemSupplier_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        ' Of the nine columns, only column 2 (the company name) stays visible.
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(1).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Supplier"
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(3).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(4).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(5).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(6).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(7).Hidden = True
        cmbItemSupplier.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub

#End Region

#Region "Item Warranty"
    Private Sub PopulateWarranty()
        Dim dsWarranty As DataSet

        dsWarranty = clsDatabaseFunctions.WarrantyGetDataset("")
        cmbItemWarranty.DataSource = dsWarranty
        cmbItemWarranty.ValueMember = "WarrantyID"
        cmbItemWarranty.DisplayMember = "WarrantyDescription"
        cmbItemWarranty.DataBind()
    End Sub

    Private Sub cmbItemWarranty_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        cmbItemWarranty.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbItemWarranty.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Warranty"
    End Sub
#End Region

    Private Sub btnWarranty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarranty.Click
        Dim frm As New frmWarrantyAddEdit
        ' ShowDialog blocks until the warranty form closes, so the rebind below picks up any rows
        ' it added or changed.
        frm.ShowDialog()
        frm.Dispose()
        PopulateWarranty()
    End Sub

    Private Sub lstbarAction_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs)
        Try
            ' The action is chosen by the group and item captions, so renaming a list bar entry
            ' changes which branch runs.
            Select Case e.Item.Group.Text
                Case "Item"
                    Select Case e.Item.Text
                        Case "Save"
                            ' Copy mode is saved as a new item because the copy must not overwrite
                            ' its source.
                            If gItemID = 0 Or gCopyItem = True Then
                                clsDatabaseFunctions.ItemInsert(txtItemCode.Text, Convert.ToDecimal(txtItemPrice.Text), txtItemDescription.Text, cmbItemLeadTime.Value,
                                                  txtItemNote.Text, cmbItemWarranty.Value, cmbItemSupplier.Value, chkIsTaxable.Checked, chkItemInactive.Checked)
                            Else
                                clsDatabaseFunctions.ItemUpdate(gItemID, txtItemCode.Text, txtItemPrice.Text, txtItemDescription.Text, cmbItemLeadTime.Value,
                                                          txtItemNote.Text, cmbItemWarranty.Value, cmbItemSupplier.Value, chkIsTaxable.Checked, chkItemInactive.Checked)
                            End If
                            Me.Close()

                        Case "Exit"
                            Me.Close()
                    End Select
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Accessing Menu" & ex.Message)
        End Try
    End Sub


#Region "Item Lead Time"
    Private Sub btnItemLeadTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemLeadTime.Click
        ' The current selection is handed to the lead time dialog through the shared global before
        ' it opens.
        gLeadTimeID = cmbItemLeadTime.Value
        Dim frm As New frmLeadTimeAddEdit
        frm.ShowDialog()
        frm.Dispose()
        PopulateLeadTime()
    End Sub
#End Region


    Private Sub btnWarranty_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The warranty dialog receives the current selection through gWarrantyID.
        gWarrantyID = cmbItemWarranty.Value
        Dim frm As New frmWarrantyAddEdit()
        frm.ShowDialog()
        frm.Dispose()
        PopulateWarranty()
    End Sub

    Private Sub btnItemSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemSupplier.Click
        Dim selectedCompanyID As Integer
        ' gCoType tells the selection form to work with suppliers.
        gCoType = "Supplier"
        selectedCompanyID = cmbItemSupplier.Value
        Dim frm As New frmCompanyCustomerSelect(selectedCompanyID)
        frm.ShowDialog()
        frm.Dispose()
        ' Rebinding replaces the list, so the company picked in the dialog is applied afterwards.
        ' A gCompanyID of 0 leaves the combo as the rebind set it.
        PopulateItemSupplier()
        If Not gCompanyID = 0 Then
            cmbItemSupplier.Value = gCompanyID
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dsItem As DataSet
        If gItemID = 0 Or gCopyItem = True Then
            ' Before inserting, the code is looked up. Any returned row means the code is already
            ' taken, and the save stops with the form still open.
            dsItem = clsDatabaseFunctions.ItemGetDatasetByItemCode(txtItemCode.Text)
            If dsItem.Tables(0).Rows.Count > 0 Then
                MsgBox("Item Code has already in the database, please use a different Item Code.")
                Exit Sub
            Else
                clsDatabaseFunctions.ItemInsert(txtItemCode.Text, Convert.ToDecimal(txtItemPrice.Text), txtItemDescription.Text, cmbItemLeadTime.Value,
                                                  txtItemNote.Text, cmbItemWarranty.Value, cmbItemSupplier.Value, chkIsTaxable.Checked, chkItemInactive.Checked)
                Me.Close()
            End If
        Else
            ' Updates are keyed on gItemID, and the code is saved without a lookup.
            clsDatabaseFunctions.ItemUpdate(gItemID, txtItemCode.Text, txtItemPrice.Text, txtItemDescription.Text, cmbItemLeadTime.Value,
                                                          txtItemNote.Text, cmbItemWarranty.Value, cmbItemSupplier.Value, chkIsTaxable.Checked, chkItemInactive.Checked)
            Me.Close()
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes without saving, so unsaved edits are discarded.
        Me.Close()
    End Sub

End Class
