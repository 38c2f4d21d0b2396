''' <summary>
''' Loads and saves one department through the shared gDepartmentID: when it is nonzero, the load
''' fills both text boxes from that department's row, and Save And Exit writes the boxes back.
''' </summary>
Public Class frmDepartmentEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' A gDepartmentID of 0 inserts a new department; any other value updates that one.
            If gDepartmentID = 0 Then
                clsDatabaseFunctions.DepartmentInsert(Me.txtDepartmentCode.Text, Me.txtDepartmentName.Text)
            Else
                clsDatabaseFunctions.DepartmentUpdate(gDepartmentID, Me.txtDepartmentCode.Text, Me.txtDepartmentName.Text)
            End If
        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
        End Try
        ' The form closes after a failed save as well, once the modal error message has been
        ' dismissed.
        Me.Close()
    End Sub

    Private Sub frmDepartmentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If gDepartmentID <> 0 Then
            Dim ds As New xDepartmentDataSet
            Dim da As New xDepartmentDataAdapter
            da.Fill(ds, gDepartmentID)
            ' Only row 0 is read, so the fill must return a row for gDepartmentID; with none,
            ' indexing row 0 throws.
            Me.txtDepartmentCode.Text = CStr(ds.xDepartment(0).Item("DepartmentCode"))
            Me.txtDepartmentName.Text = CStr(ds.xDepartment(0).Item("DepartmentName"))
        End If
    End Sub
End Class
