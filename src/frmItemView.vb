''' <summary>
''' Lets the user search an item list and pick, add, copy or edit an item, reporting the choice
''' through the globals gItemID and gCopyItem. On load it sizes the grid to the parent form, reads
''' the GST rate and fills the grid. It then binds the supplier combo. Searches and each add, copy
''' or edit dialog refill the grid through PopulateDG, using the code, description and supplier
''' filter boxes. Selecting an item or cancelling writes gItemID and closes the form, so the caller
''' reads the result after the form closes.
''' </summary>
Public Class frmItemView

    ''' <summary>
    ''' Filled at load from the second column of the first row of the GST configuration dataset; it
    ''' keeps its default of zero when that dataset has no rows.
    ''' </summary>
    Dim dblTaxPercentage As Double
    ''' <summary>
    ''' Load reads this form's window state and height, so it must be set before the form is shown.
    ''' </summary>
    Dim m_frmParent As Form

    ''' <summary>
    ''' Use this constructor for a form that will be shown, because Load reads m_frmParent.
    ''' </summary>
    Public Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        m_frmParent = frm

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Private Sub frmItemView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both branches size the grid the same way and differ only in window state. Example:
        ' parent height 800 and group box height 150 give a grid height of 800 - 150 - 130 = 520,
        ' and the navigator sits 5 pixels below the grid.
        If m_frmParent.WindowState() = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            dg.Size = New Size(dg.Size.Width, m_frmParent.Size.Height - UltraGroupBox1.Height - 130)
            gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)
        Else
            Me.WindowState = FormWindowState.Normal
            dg.Size = New Size(dg.Size.Width, m_frmParent.Size.Height - UltraGroupBox1.Height - 130)
            gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)
        End If

        'GST Setting
        Try

            Dim dsGST As DataSet = clsDatabaseFunctions.ConfigurationGetDataset("GST", "", "")
            If dsGST.Tables(0).Rows.Count > 0 Then
                dblTaxPercentage = CDbl(dsGST.Tables(0).Rows(0).Item(1))
            End If

            ' This runs before PopulateItemSupplier binds the combo, so the first search uses
            ' whatever text the combo starts with as the supplier filter.
            PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try

        ' This call is outside the Try, so a failure while loading suppliers is not caught by this
        ' handler.
        PopulateItemSupplier()

    End Sub

    Private Sub PopulateItemSupplier()

        Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset("", "", "Supplier", True, True)

        cmbItemSupplier.DataSource = ds
        cmbItemSupplier.ValueMember = "CompanyID"
        cmbItemSupplier.DisplayMember = "CompanyName"
        cmbItemSupplier.DataBind()

    End Sub

    ''' <summary>
    ''' Columns are hidden by position, not by name, so this depends on the supplier dataset's
    ''' column order and needs at least nine columns. Only column 2 stays visible, captioned
    ''' Supplier.
    ''' </summary>
    Private Sub cmbItemSupplier_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbItemSupplier.InitializeLayout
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

    ''' <summary>
    ''' Empty filter strings are passed through unchanged to ItemGetDataset. The grid navigator is
    ''' shown only when the query returns rows. Any error is shown in a message box, so the grid
    ''' keeps its previous contents.
    ''' </summary>
    Private Sub PopulateDG(ByVal strItemCode As String, ByVal strItemDescription As String, ByVal strSupplier As String)
        Dim ds As DataSet = Nothing
        Try
            ds = clsDatabaseFunctions.ItemGetDataset(strItemCode, strItemDescription, strSupplier)
            dg.DataSource = ds.Tables(0)
            If ds.Tables(0).Rows.Count > 0 Then
                gridNav.Visible = True
            Else
                gridNav.Visible = False
            End If
            gridNav.MyGrid = dg
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        Finally
            If ds IsNot Nothing Then
                ds.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Columns are addressed by name, so each of these names must exist in the item dataset. Format
    ''' "c" shows the price as currency.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        dg.DisplayLayout.Bands(0).Columns("ItemID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("ItemCode").Header.Caption = "Code"
        dg.DisplayLayout.Bands(0).Columns("ItemCode").Width = 120
        dg.DisplayLayout.Bands(0).Columns("ItemDescription").Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns("ItemDescription").Width = 300
        dg.DisplayLayout.Bands(0).Columns("ItemPrice").Header.Caption = "Price"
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
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
    End Sub

    Private Sub uebItem_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebItem.ItemClick

        Dim strGroupName As String
        strGroupName = e.Item.Group.Text
        ' Only clicks in the "Item" group are handled, and each item is matched by its exact
        ' caption text.
        Select Case strGroupName
            Case "Item"
                Dim strItemName As String
                strItemName = e.Item.Text
                Select Case strItemName
                    Case "Select"
                        If dg.ActiveRow IsNot Nothing Then
                            gCopyItem = False
                            ' Cells(0), the first grid column, is read as the item ID.
                            gItemID = CLng(dg.ActiveRow.Cells(0).Value)
                            ' Comparing with Nothing matches the default value of gItemID's type,
                            ' so an ID equal to that default is treated as no selection and the
                            ' form stays open.
                            If gItemID = Nothing Then
                                MessageBox.Show("Select an Item")
                            Else
                                Me.Close()
                            End If
                        End If
                    Case "New"
                        gCopyItem = False
                        ' Clearing gItemID before the dialog opens signals that no existing item
                        ' is being used.
                        gItemID = Nothing
                        Dim frmIA As New frmItemAddEdit
                        ' The globals are set before ShowDialog, so code that reads them while the
                        ' dialog is open sees this state. A dialog shown modally is not disposed
                        ' when it closes, which is why Dispose is called explicitly.
                        frmIA.ShowDialog()
                        frmIA.Dispose()
                        ' The grid is refilled with the current filters so that it reflects
                        ' changes made in the dialog.
                        PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
                    Case "Copy"
                        If dg.ActiveRow IsNot Nothing Then
                            ' Copy differs from Edit only in setting gCopyItem to True. Both pass
                            ' the selected row's ID through gItemID.
                            gCopyItem = True
                            gItemID = CLng(dg.ActiveRow.Cells(0).Value)
                            Dim frmIA As New frmItemAddEdit
                            frmIA.ShowDialog()
                            frmIA.Dispose()
                            PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
                        End If
                    Case "Edit"
                        If dg.ActiveRow IsNot Nothing Then
                            gCopyItem = False
                            gItemID = CLng(dg.ActiveRow.Cells(0).Value)
                            Dim frmIA As New frmItemAddEdit
                            frmIA.ShowDialog()
                            frmIA.Dispose()
                            PopulateDG(txtItemCode.Text, txtItemDescription.Text, cmbItemSupplier.Text)
                        End If
                    Case "Cancel"
                        ' gItemID is cleared so that a caller reading it after the form closes
                        ' finds no selection.
                        gItemID = Nothing
                        Me.Close()
                    Case "Delete"

                End Select
        End Select

    End Sub

End Class
