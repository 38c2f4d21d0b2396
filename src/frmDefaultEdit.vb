''' <summary>
''' Edits the default name and value chosen by the shared gDefaultID, which must be set before the
''' form is shown. On load, a non-zero ID fills both text boxes from row 0 of xDefaultsDataSet. Save
''' &amp; Exit inserts when the ID is 0 and updates otherwise, through clsDatabaseFunctions. Any
''' error appears in a message box, and the form closes whether or not the save worked.
''' </summary>
Public Class frmDefaultEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' A gDefaultID of 0 inserts a new default; any other value updates that one.
            If gDefaultID = 0 Then
                clsDatabaseFunctions.DefaultInsert(Me.txtDefaultName.Text, Me.txtDefaultValue.Text)
            Else
                clsDatabaseFunctions.DefaultUpdate(gDefaultID, Me.txtDefaultName.Text, Me.txtDefaultValue.Text)
            End If
        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
        End Try
        Me.Close()
    End Sub

    Private Sub frmDefaultEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If gDefaultID <> 0 Then
            Dim ds As New xDefaultsDataSet
            Dim da As New xDefaultsDataAdapter
            da.Fill(ds, gDefaultID)
            Me.txtDefaultName.Text = CStr(ds.xDefaults(0).Item("DefaultName"))
            Me.txtDefaultValue.Text = CStr(ds.xDefaults(0).Item("DefaultValue"))
        End If
    End Sub
End Class
