''' <summary>
''' Lists Defaults records in a grid and lets the user insert, update or delete them from a list
''' bar. Insert and Update pass the chosen ID to frmDefaultEdit through the shared
''' ApplicationVariables.gDefaultID. Delete removes the row through a typed adapter. The grid
''' reloads after every action.
''' </summary>
Public Class frmDefaultView
    ''' <summary>
    ''' Rebinds the grid to a freshly fetched dataset, so it is called on load and after each list
    ''' bar action.
    ''' </summary>
    Private Sub PopulateDG()
        Dim ds As DataSet = clsDatabaseFunctions.DefaultGetDataset()
        dg.DataSource = ds
        dg.DataBind()
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

    End Sub

    Private Sub frmDefaultView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG()
    End Sub

    Private Sub lstbarAction_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs) Handles lstbarAction.ItemSelected
        Dim oId As Object
        Dim oResp As Object
        ' Matching is on the item's caption, so other captions reach Case Else and only refresh.
        Select Case e.Item.Text
            Case "Insert"
                ApplicationVariables.gDefaultID = 0
                Dim f As New frmDefaultEdit
                f.ShowDialog()
            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Sub
                ' The first cell of the active row is the ID; if assigning it fails, the Catch
                ' sets 0 instead.
                oId = dg.ActiveRow.Cells(0).Value
                Try
                    ApplicationVariables.gDefaultID = oId
                Catch ex As Exception
                    ApplicationVariables.gDefaultID = 0
                End Try
                Dim f As New frmDefaultEdit
                f.ShowDialog()
            Case "Delete"
                If dg.ActiveRow Is Nothing Then Exit Sub
                oResp = MsgBox("Are you sure you want to delete Defaults?", vbOKCancel, "Deleting Defaults")
                Select Case oResp
                    Case vbOK
                        Dim ds As New xDefaultsDataSet
                        Dim da As New xDefaultsDataAdapter
                        oId = dg.ActiveRow.Cells(0).Value
                        Try
                            da.Fill(ds, oId)
                            ' If no row matched the ID, xDefaults(0) throws and the error message
                            ' is shown.
                            ds.xDefaults(0).Delete()
                            da.Update(ds)
                        Catch ex As Exception
                            MsgBox("The entry could not be deleted: " & ex.Message, vbExclamation, "Deleting Defaults")
                        End Try
                End Select
            Case Else

        End Select
        ' ShowDialog blocks, so this reload runs only after the edit form closes, or after Delete
        ' is cancelled.
        PopulateDG()
    End Sub

End Class
