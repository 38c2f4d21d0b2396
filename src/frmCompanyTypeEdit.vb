Public Class frmCompanyTypeEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' A gCompanyTypeID of 0 inserts a new type; any other value updates that type. The list
            ' shows only shown types, so the type saved here stays shown.
            If gCompanyTypeID = 0 Then
                clsDatabaseFunctions.CompanyTypeInsert(Me.txtCompanyTypeName.Text, True)
            Else
                clsDatabaseFunctions.CompanyTypeUpdate(gCompanyTypeID, Me.txtCompanyTypeName.Text, True)
            End If
        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
        End Try
        Me.Close()
    End Sub

    Private Sub frmCompanyTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If gCompanyTypeID <> 0 Then
            Dim ds As New xCompanyTypesDataSet
            Dim da As New xCompanyTypesDataAdapter
            da.Fill(ds, gCompanyTypeID)
            Me.txtCompanyTypeName.Text = CStr(ds.xCompanyTypes(0).Item("CompanyTypeName"))
        End If
    End Sub
End Class
