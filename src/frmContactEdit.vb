''' <summary>
''' Adds (gContactID 0) or edits contact gContactID of company gCompanyID.
''' </summary>
Public Class frmContactEdit

    Private Sub PopulateSalutations()
        cmbSalutation.DataSource = clsDatabaseFunctions.SalutationGetDataset("")
        cmbSalutation.ValueMember = "SalutationID"
        cmbSalutation.DisplayMember = "SalutationName"
        cmbSalutation.DataBind()
    End Sub

    Private Sub PopulateDepartments()
        cmbDepartment.DataSource = clsDatabaseFunctions.DepartmentGetDataset("", "")
        cmbDepartment.ValueMember = "DepartmentID"
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.DataBind()
    End Sub

    Private Sub cmb_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSalutation.InitializeLayout, cmbDepartment.InitializeLayout
        ' Column 0 is the hidden ID used as ValueMember.
        sender.DisplayLayout.Bands(0).Columns(0).Hidden = True
    End Sub

    Private Sub frmContactEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists are bound before the stored IDs are set as their values.
        PopulateSalutations()
        PopulateDepartments()
        If gContactID = 0 Then Exit Sub

        With clsDatabaseFunctions.ContactGetDatasetByContactID(gContactID).Tables(0).Rows(0)
            txtCode.Text = .Item("ContactCode")
            txtPosition.Text = .Item("ContactPosition")
            cmbSalutation.Value = .Item("SalutationID")
            txtFirstName.Text = .Item("ContactFirstName")
            txtLastName.Text = .Item("ContactLastName")
            txtPhone1.Text = .Item("ContactPhone1")
            txtPhone2.Text = .Item("ContactPhone2")
            txtMobile.Text = .Item("ContactMobile")
            txtFax.Text = .Item("ContactFax")
            txtEmail.Text = .Item("ContactEmail")
            txtNote.Text = .Item("ContactNote")
            cmbDepartment.Value = .Item("DepartmentID")
        End With
    End Sub

    Private Sub btnDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartment.Click
        ' frmDepartmentSelect returns the chosen department in gDepartmentID and leaves it at 0 on Exit.
        gDepartmentID = 0
        Dim frm As New frmDepartmentSelect
        frm.ShowDialog()
        frm.Dispose()
        If gDepartmentID > 0 Then
            ' Bound again so a department added in the picker is in the list.
            PopulateDepartments()
            cmbDepartment.Value = gDepartmentID
        End If
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If gContactID = 0 Then
            clsDatabaseFunctions.ContactInsert(gCompanyID, cmbSalutation.Value, txtFirstName.Text, txtLastName.Text, txtCode.Text, txtPosition.Text, txtPhone1.Text, txtPhone2.Text, txtMobile.Text, txtFax.Text, txtEmail.Text, txtNote.Text, cmbDepartment.Value)
        Else
            clsDatabaseFunctions.ContactUpdate(gContactID, gCompanyID, cmbSalutation.Value, txtFirstName.Text, txtLastName.Text, txtCode.Text, txtPosition.Text, txtPhone1.Text, txtPhone2.Text, txtMobile.Text, txtFax.Text, txtEmail.Text, txtNote.Text, cmbDepartment.Value)
        End If
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class

' The company editors open the same dialog under this name.
Public Class frmQuoteContactEdit : Inherits frmContactEdit : End Class
