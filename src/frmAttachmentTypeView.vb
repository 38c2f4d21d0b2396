''' <summary>
''' Lists attachment types in a grid, filtered by a description, and drives insert, update and
''' delete from a list bar. On load the grid is filled with an empty filter; Search refills it with
''' the text box value. Insert and Update pass the record ID to the edit form through the shared
''' ApplicationVariables.gAttachmentTypeID, with 0 for a new record, and then show the form modally.
''' After each list bar selection that doesn't exit early, the grid is reloaded.
''' </summary>
Public Class frmAttachmentTypeView

    ''' <summary>
    ''' The grid is bound before the Nothing check, so a missing dataset still replaces the grid's
    ''' contents but leaves the navigator's visibility as it was.
    ''' </summary>
    Private Sub PopulateDG(ByVal strTypeDescription As String)
        Dim ds As System.Data.DataSet = clsDatabaseFunctions.AttachmentTypeGetDataset(strTypeDescription)
        dg.DataSource = ds
        dg.DataBind()
        If ds Is Nothing Then
            Exit Sub
        End If

        ' The navigator is attached and shown only when the first table has rows.
        If ds.Tables(0).Rows.Count > 0 Then
            gridNav.MyGrid = dg
            gridNav.Visible = True
        Else
            gridNav.Visible = False
        End If
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

    End Sub

    Private Sub frmAttachmentTypeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG("")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtType.Text)
    End Sub

    Private Sub lstbarAction_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs) Handles lstbarAction.ItemSelected
        Select Case e.Item.Text
            Case "Insert"
                ApplicationVariables.gAttachmentTypeID = 0
                Dim f As New frmAttachmentTypeEdit
                f.ShowDialog()
            Case "Update"
                If dg.ActiveRow Is Nothing Then
                    Exit Sub
                End If
                Dim intAttachmentTypeId As Object = dg.ActiveRow.Cells(0).Value
                Try
                    ' If the first cell can't be converted, for example when it is empty, the ID
                    ' falls back to 0, the same value Insert uses.
                    ApplicationVariables.gAttachmentTypeID = CInt(intAttachmentTypeId)
                Catch ex As Exception
                    ApplicationVariables.gAttachmentTypeID = 0
                End Try
                Dim f As New frmAttachmentTypeEdit
                f.ShowDialog()
            Case "Delete"
                If dg.ActiveRow Is Nothing Then
                    Exit Sub
                End If
                Dim str As Object = MsgBox("Are you sure you want to delete Attachment Type?", MsgBoxStyle.OkCancel, "Deleting Attachment Type")
                Select Case str
                    Case MsgBoxResult.Ok
                        Dim ds As New xAttachmentTypeDataSet
                        Dim ta As New xAttachmentTypeDataAdapter
                        Dim intAttachmentTypeId As Object = dg.ActiveRow.Cells(0).Value
                        Try
                            ' Deletion reloads the single row by ID and deletes it through the
                            ' adapter. A missing row fails on index 0 and is reported like any
                            ' other error.
                            ta.Fill(ds, intAttachmentTypeId)
                            ds.xAttachmentType(0).Delete()
                            ta.Update(ds)
                        Catch ex As Exception
                            MsgBox("Could not delete Attachment Type: " & ex.Message, MsgBoxStyle.Exclamation, "Deleting Attachment Type")
                        End Try
                End Select
        End Select
        ' Reloads with the text box's current text, which may differ from the last searched
        ' filter.
        PopulateDG(txtType.Text)
    End Sub
End Class
