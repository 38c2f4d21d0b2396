' Lets the user filter items by code, description and supplier, browse them in a grid, and either
' pick one or open the add/edit form for a new, copied or edited item. On load it reads a tax
' percentage from configuration, fills the supplier dropdown, then loads the grid; the Search
' button and each dialog round trip reload the grid with whatever the filter controls hold at that
' moment. The choice leaves this form only through the shared gItemID, with gCopyItem set before
' the add/edit form opens: Select leaves the row's ID there, while Exit and the end of each Copy
' or Edit reset it to zero.
Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar


Public Class frmItemSelect

#Region "Atrributes"
    ''' <summary>
    ''' Set only during load from the second column of the first GST configuration row; it stays
    ''' zero when that query returns no rows.
    ''' </summary>
    Private dblTaxPercentage As Double
#End Region

    Private Sub frmItemSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'Get Tax Percentage
            Dim ds As DataSet
            ds = clsDatabaseFunctions.ConfigurationGetDataset("GST", "", "")

            If ds.Tables(0).Rows.Count > 0 Then
                ' CDbl throws on a null or non-numeric value, and the load handler's Catch then
                ' reports it, skipping the supplier and grid loading below.
                dblTaxPercentage = CDbl(ds.Tables(0).Rows(0).Item(1))
            End If

            ' The supplier list is bound first, so the initial grid query uses the combo's text as
            ' it stands after binding.
            Call PopulateItemSupplier()
            Call PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)

        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try
    End Sub


#Region "PopulateItemSupplier"
    Private Sub PopulateItemSupplier()
        Dim ds As DataSet

        ds = clsDatabaseFunctions.CompanyGetDataset("", "", "Supplier", True, True)

        ' Binding the dataset raises InitializeLayout, where every column except the third is
        ' hidden.
        cmbItemSupplier.DataSource = ds
        cmbItemSupplier.ValueMember = "CompanyID"
        cmbItemSupplier.DisplayMember = "CompanyName"
        cmbItemSupplier.DataBind()
    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so this needs at least nine columns with the supplier
    ''' name third; a shorter or reordered result throws or shows the wrong column.
    ''' </summary>
    Private Sub cmbItemSupplier_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbItemSupplier.InitializeLayout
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

#Region "PopulateGrid"
    Private Sub PopulateDG(ByVal strItemCode As String, ByVal strItemDescription As String, ByVal strSupplier As String)
        Dim ds As DataSet = Nothing
        Try
            ' DoEvents lets the wait cursor paint before the query blocks the UI thread.
            Cursor.Current = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            ds = clsDatabaseFunctions.ItemGetDataset(strItemCode, strItemDescription, strSupplier)

            ' Assigning the table raises dg_InitializeLayout, which looks up columns by name.
            dg.DataSource = ds.Tables(0)

            'Set the Navigation Grid
            gridNav.MyGrid = dg
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            System.Windows.Forms.Application.DoEvents()

            ' ds is still Nothing here if the query threw before returning.
            If Not ds Is Nothing Then
                ds.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each named column must exist in the item query's result, or the lookup throws.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.Bands(0).Columns("ItemID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("ItemCode").Header.Caption = "Code"
        dg.DisplayLayout.Bands(0).Columns("ItemCode").Width = 120

        dg.DisplayLayout.Bands(0).Columns("ItemDescription").Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns("ItemDescription").Width = 300

        dg.DisplayLayout.Bands(0).Columns("ItemPrice").Header.Caption = "Price"
        ' The "c" format shows prices as currency in the current culture.
        dg.DisplayLayout.Bands(0).Columns("ItemPrice").Format = "c"
        dg.DisplayLayout.Bands(0).Columns("ItemPrice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        dg.DisplayLayout.Bands(0).Columns("ItemNote").Header.Caption = "Note"
        dg.DisplayLayout.Bands(0).Columns("ItemNote").Width = 100

        dg.DisplayLayout.Bands(0).Columns("ItemIsActive").Hidden = True

        dg.DisplayLayout.Bands(0).Columns("LeadTimeDescription").Header.Caption = "Lead Time"
        dg.DisplayLayout.Bands(0).Columns("WarrantyDescription").Header.Caption = "Warranty"
        dg.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Supplier"

        dg.DisplayLayout.Bands(0).Columns("ItemIsTaxable").Hidden = True
    End Sub

    Private Sub dg_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dg.InitializeRow

    End Sub
#End Region

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
    End Sub

#Region "Explorer BarItem Clicks"
    ''' <summary>
    ''' Dispatch matches the group and item captions exactly, so renaming a bar item silently
    ''' disables its action.
    ''' </summary>
    Private Sub uebItems_ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs) Handles uebItems.ItemClick
        Select Case e.Item.Group.Text
            Case "Item"
                Select Case e.Item.Text
                    Case "Select"
                        ' With no active row, Select does nothing and the form stays open.
                        If Not dg.ActiveRow Is Nothing Then
                            gCopyItem = False
                            ' Cells(0) is taken as the item ID, so ItemID must stay the first
                            ' column of the item query; an ID of 0 keeps the form open with a
                            ' prompt.
                            gItemID = CLng(dg.ActiveRow.Cells(0).Value)
                            If gItemID = 0 Then
                                MessageBox.Show("Select an Item")
                            Else
                                Me.Close()
                            End If
                        End If

                    Case "New"
                        ' Clearing both shared values before opening the dialog means no earlier
                        ' selection carries into it.
                        gCopyItem = False
                        gItemID = 0
                        Dim objfrmItemAddEdit As New frmItemAddEdit
                        objfrmItemAddEdit.ShowDialog()
                        objfrmItemAddEdit.Dispose()
                        Call PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
                    Case "Copy"
                        If Not dg.ActiveRow Is Nothing Then
                            gCopyItem = True
                            ' gCopyItem True with the active row's ID is what distinguishes Copy
                            ' from Edit for the add/edit form.
                            gItemID = CLng(dg.ActiveRow.Cells(0).Value)
                            Dim objfrmItemAddEdit As New frmItemAddEdit
                            objfrmItemAddEdit.ShowDialog()
                            objfrmItemAddEdit.Dispose()
                            ' Reset after the dialog so closing this form later does not leave the
                            ' copied row's ID as the selection.
                            gItemID = 0
                            Call PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
                        End If

                    Case "Edit"
                        If Not dg.ActiveRow Is Nothing Then
                            gCopyItem = False
                            gItemID = CLng(dg.ActiveRow.Cells(0).Value)
                            Dim objfrmItemAddEdit As New frmItemAddEdit
                            objfrmItemAddEdit.ShowDialog()
                            objfrmItemAddEdit.Dispose()
                            ' Same reset as Copy; only Select leaves a nonzero gItemID when this
                            ' form closes.
                            gItemID = 0
                            Call PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
                        End If

                    Case "Exit"
                        ' Clearing the ID means Exit reports no selection.
                        gItemID = 0
                        Me.Close()

                    Case "Delete"

                End Select


        End Select
    End Sub
#End Region

End Class
