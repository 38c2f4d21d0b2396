' Shows departments in a grid so the user can pick one, leaving its key in the shared
' gDepartmentID after the form closes. PopulateDG reloads the grid from the database on load, on
' search and after an add. The explorer bar's Department group drives Select, Add and Exit.
Imports Infragistics.Win.UltraWinGrid

Public Class frmDepartmentSelect
    Private Sub PopulateDG(ByVal strDepartmentCode As String, ByVal strDepartmentName As String)
        Dim myDataSet As DataSet

        Try
            myDataSet = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode, strDepartmentName)
            dg.DataSource = myDataSet.Tables(0)
            ' The grid navigator is shown only when the query returned rows, and it is rebound to
            ' the grid on every reload.
            If myDataSet.Tables(0).Rows.Count > 0 Then
                gridNav.Visible = True
            Else
                gridNav.Visible = False
            End If
            gridNav.MyGrid = dg
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" + ex.Message)
        Finally
            If myDataSet IsNot Nothing Then myDataSet.Dispose()
        End Try
    End Sub

    Private Sub dg_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        ' Column 0 is hidden but holds the ID that Select reads from the active row.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Width = 150

    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        PopulateDG(txtName.Text, "")
    End Sub

    Private Sub frmDepartmentSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            PopulateDG("", "")
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " + ex.Message)
        End Try
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(sender As Object, e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim f As frmDepartmentEdit
        Try

            Dim groupName As String = e.Item.Group.Text
            If groupName = "Department" Then
                Dim itemName As String = e.Item.Text
                If itemName = "Select" Then
                    ' With no active row, Select does nothing and gDepartmentID keeps its previous
                    ' value.
                    If dg.ActiveRow Is Nothing Then
                        Exit Sub
                    End If
                    gDepartmentID = CInt(dg.ActiveRow.Cells(0).Value)
                    ' An ID of 0 counts as no department, so the form stays open.
                    If gDepartmentID = 0 Then
                        MessageBox.Show("Select a Department")
                    Else
                        Me.Close()
                    End If
                ElseIf itemName = "Add" Then
                    ' Resets the shared ID to 0 before the edit dialog opens. The unfiltered
                    ' reload afterwards makes the grid show any changes.
                    gDepartmentID = 0
                    f = New frmDepartmentEdit
                    f.ShowDialog()
                    PopulateDG("", "")
                ElseIf itemName = "Exit" Then
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Error Saving " + ex.Message)
        End Try
    End Sub

End Class
