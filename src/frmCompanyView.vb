''' <summary>
''' Shows companies in an Infragistics grid, filtered by code, name, type and an active flag, and
''' lets the user insert, update or deactivate them from an explorer bar. On load it sizes the grid
''' from the parent form's height, fills the type combo and then fills the grid. Each search click
''' and each explorer-bar action refills the grid with the current filter values, and every refill
''' reapplies the column layout by hand. Insert and update both open frmQuoteCompanyEdit, and the
''' company ID is handed over through the shared gCompanyID. The load handler reads the parent form,
''' so the form needs the constructor that takes one.
''' </summary>
Public Class frmCompanyView

    ''' <summary>
    ''' Parent form whose window state and height set this form's state and the grid height on load.
    ''' </summary>
    Private m_frmParent As Windows.Forms.Form

    Public Sub New(ByRef frm As Windows.Forms.Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        m_frmParent = frm

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


    End Sub

    ''' <summary>
    ''' Binds the dataset returned by CompanyGetDataset for the given filters, then shows the
    ''' navigator only when the first table has rows. An empty result hides it.
    ''' </summary>
    Private Sub PopulateDG(ByVal strCode As String, ByVal strName As String, ByVal strType As String, ByVal blnIsActive As Boolean)
        Dim ds As DataSet

        ds = clsDatabaseFunctions.CompanyGetDataset(strCode, strName, strType, blnIsActive, True)

        dg.DataSource = ds
        dg.DataBind()

        If ds.Tables(0).Rows.Count > 0 Then gridNav.Visible = True Else gridNav.Visible = False

        gridNav.MyGrid = dg

        ' Called directly with Nothing so the captions, widths and hidden columns are applied
        ' again after each rebind. The handler ignores both arguments.
        dg_InitializeLayout(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Layout goes by column position, not name. Column 0 holds the ID read by Update and Delete,
    ''' so it is hidden. If the query's column order changes, captions land on the wrong columns.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        dg.DisplayLayout.Bands(0).Columns(1).Width = 90

        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"

        dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "ABN"
        dg.DisplayLayout.Bands(0).Columns(3).Width = 100

        dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(5).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Note"
        dg.DisplayLayout.Bands(0).Columns(6).Width = 70

        dg.DisplayLayout.Bands(0).Columns(7).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Website"
        dg.DisplayLayout.Bands(0).Columns(8).Width = 100

    End Sub

    Private Sub PopulateCombo()
        Dim ds As ValtatiaQuote.xCompanyTypesDataSet
        Dim da As ValtatiaQuote.xCompanyTypesDataAdapter

        ds = New ValtatiaQuote.xCompanyTypesDataSet
        da = New ValtatiaQuote.xCompanyTypesDataAdapter
        da.Fill(ds)

        ' The search passes cmbTypes.Text, so it filters on the displayed type name rather than
        ' CompanyTypeID.
        cmbTypes.DataSource = ds
        cmbTypes.DisplayMember = "CompanyTypeName"
        cmbTypes.ValueMember = "CompanyTypeID"
        cmbTypes.DataBind()

    End Sub

    Private Sub cmbTypes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbTypes.InitializeLayout
        ' Hides columns 0 and 2 so only column 1, captioned as the type, shows in the drop-down.
        cmbTypes.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbTypes.DisplayLayout.Bands(0).Columns(2).Hidden = True

        cmbTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Company Type"
        cmbTypes.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub

    Private Sub frmCompaniesView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If m_frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized

            ' Grid height is parent height minus group box height minus 130. For example, 800 -
            ' 150 - 130 = 520. The navigator then sits 5 pixels below the grid.
            dg.Size = New Size(dg.Size.Width, m_frmParent.Size.Height - UltraGroupBox1.Height - 130)
            gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)

        Else
            Me.WindowState = FormWindowState.Normal


            dg.Size = New Size(dg.Size.Width, m_frmParent.Size.Height - UltraGroupBox1.Height - 130)
            gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)

        End If

        ' Set before the first fill so that fill passes True for the active flag.
        chkIsActive.Checked = True

        ' Must run before PopulateDG, which reads cmbTypes.Text.
        Call PopulateCombo()

        Call PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)

    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click

        Call PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strAction As String = e.Item.Text
        Dim xCompaniesDS As ValtatiaQuote.xCompaniesDataSet
        Dim xCompaniesAdapter As ValtatiaQuote.xCompaniesDataAdapter
        Dim objCompanyID As Object

        Select Case strAction
            Case "Insert"

                ' Insert passes 0 in gCompanyID, while Update passes the selected row's ID. Both
                ' then show the same edit form modally.
                gCompanyID = 0
                Dim frmC As New frmQuoteCompanyEdit
                frmC.ShowDialog()

                If gCompanyID > 0 Then

                End If

            Case "Update"
                If dg.ActiveRow Is Nothing = False Then
                    objCompanyID = dg.ActiveRow.Cells(0).Value

                    Try
                        ' A null or non-numeric ID cell falls back to 0, the same value Insert
                        ' uses.
                        gCompanyID = CInt(objCompanyID)
                    Catch ex As Exception
                        gCompanyID = 0
                    End Try

                    Dim frmC As New frmQuoteCompanyEdit
                    frmC.ShowDialog()

                Else
                    MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                End If

            Case "Delete"

                If dg.ActiveRow Is Nothing = False Then
                    Dim result As Object = MsgBox("Are you sure you want to delete user?", MsgBoxStyle.OkCancel, "Deleting")
                    If result = MsgBoxResult.Ok Then

                        xCompaniesDS = New ValtatiaQuote.xCompaniesDataSet
                        xCompaniesAdapter = New ValtatiaQuote.xCompaniesDataAdapter


                        ' The ID comes from hidden column 0 of the active row.
                        objCompanyID = dg.ActiveRow.Cells(0).Value

                        Try

                            ' Fills the dataset with the company whose ID is passed.
                            xCompaniesAdapter.Fill(xCompaniesDS, objCompanyID)

                            ' Delete only marks the company inactive and never removes the row.
                            ' Any failure, including no row for the ID, is shown in a message
                            ' box.
                            xCompaniesDS.xCompanies(0).CompanyIsActive = False

                            xCompaniesAdapter.Update(xCompaniesDS)
                        Catch ex As Exception
                            MsgBox("The company could not be deleted: " & ex.Message, MsgBoxStyle.Exclamation, "Deleting")
                        End Try
                    End If
                End If

            Case Else


        End Select

        ' Runs after every item, including unmatched ones and cancelled dialogs, so the grid
        ' always reflects the current filters.
        Call PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)

    End Sub

End Class
