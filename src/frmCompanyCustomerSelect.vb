Imports ValtatiaQuoteBusinessFramework

Public Class frmCompanyCustomerSelect
    Private m_intSelectCompanyID As Integer = 0

    Public Sub New(ByVal intSelectedCompany As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_intSelectCompanyID = intSelectedCompany
    End Sub

    'Load Form Initialise 
    Private Sub frmCompanyCustomerSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The grid must be filled first because SelectCompany reads the rows back from
        ' dg.DataSource.
        Try
            'Populate the datagrid
            PopulateDG(txtCode.Text, txtName.Text)
            'Select current selected company
            SelectCompany(gCompanyID)
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try

    End Sub

    'populate the datagrid
    Private Sub PopulateDG(ByVal strCode As String, ByVal strName As String)
        Dim ds As New DataSet
        Try
            ds = clsDatabaseFunctions.CompanyGetDataset(strCode, strName, gCoType, True, True)
            ' The result is bound even when Nothing, before the null check.
            dg.DataSource = ds
            If ds IsNot Nothing Then
                If ds.Tables(0).Rows.Count > 0 Then
                    gridNav.MyGrid = dg
                    gridNav.Visible = True
                Else
                    gridNav.Visible = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try
    End Sub
    'Select the company in the active row
    Private Sub SelectCompany(ByVal intCompanyID As Integer)
        Dim ds As DataSet = Nothing
        Try
            ds = dg.DataSource
            If ds IsNot Nothing Then
                If ds.Tables(0).Rows.Count > 0 Then
                    For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                        ' Column 0 holds the company ID; with duplicate IDs the last matching row
                        ' becomes active.
                        If ds.Tables(0).Rows(i).Item(0) = m_intSelectCompanyID Then
                            dg.ActiveRow = dg.Rows(i)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' Failures are only logged, so the form still opens with no row highlighted.
            clsGeneralMethods.WriteToEventLog("SelectCompany", ex.Message, EventLogEntryType.Information, "Application")
        End Try
    End Sub

    'Initialise the grid
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        ' Columns are addressed by position, so the column order returned by CompanyGetDataset
        ' must match these indexes; fewer than nine columns throws here.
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

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        'Search the db with the given criteria and repopulate the datagrid
        PopulateDG(txtCode.Text, txtName.Text)
    End Sub


    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        ' Items are matched on group and item Text, not Key, so renaming a caption in the designer
        ' silently disables that action.
        Select Case e.Item.Group.Text
            Case "Customer"
                Select Case e.Item.Text
                    Case "Select" 'If grid is populated set the global company variable to the chosen active row cell and close
                        ' With no active row the click does nothing.
                        If Not dg.ActiveRow Is Nothing Then
                            ' Cell 0 is the hidden ID column; the global is written before the
                            ' check, so a zero ID still overwrites it while the dialog stays open.
                            gCompanyID = dg.ActiveRow.Cells(0).Value
                            If gCompanyID = 0 Then
                                MessageBox.Show("Select a Customer")
                            Else
                                Me.Close()
                            End If
                        End If
                    Case "Add" ' open frmQuoteCompanyEdit with company id = 0 to create a new company record and set current global company var to new record and repopulate grid
                        gCompanyID = 0
                        Dim frmQuoteCompany As New frmQuoteCompanyEdit
                        frmQuoteCompany.ShowDialog()
                        frmQuoteCompany.Dispose()
                        ' The grid reloads with empty criteria, so any typed search filter is
                        ' dropped.
                        PopulateDG("", "")
                    Case "Edit" ' open frmQuoteCompanyEdit with company id = active row cell
                        If Not dg.ActiveRow Is Nothing Then
                            gCompanyID = dg.ActiveRow.Cells(0).Value
                            Dim frmQuoteCompany As New frmQuoteCompanyEdit
                            frmQuoteCompany.ShowDialog()
                            frmQuoteCompany.Dispose()
                        End If
                    Case "Exit" 'close
                        Me.Close()
                End Select
        End Select
    End Sub

End Class
