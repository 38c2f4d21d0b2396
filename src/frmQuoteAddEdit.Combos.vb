Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinListBar
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinExplorerBar

Partial Public Class frmQuoteAddEdit
    Inherits System.Windows.Forms.Form

    ' ====================================================
    ' Description:	form used to add or edit quotes
    ' ====================================================

    Private Sub cmbEmployeeFirstName_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbEmployeeFirstName.InitializeLayout
        ' hides and shows correct columns

        'hide
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(1).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(2).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(3).Header.Caption = "First Name"
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Last Name"
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(5).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(6).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(7).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(8).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(9).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(10).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(11).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(12).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(13).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(14).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(15).Hidden = True
        cmbEmployeeFirstName.DisplayLayout.Bands(0).Columns(16).Hidden = True
    End Sub

    Private Sub PopulateCustomer()
        ' populates customer combos

        Dim dsCustomer As DataSet

        ' get the dataset and bind it to the combos
        dsCustomer = clsDatabaseFunctions.CompanyGetDataset("", "", "Customer", True, True)
        With cmbCustomer
            .DataSource = dsCustomer
            .ValueMember = "CompanyID"
            .DisplayMember = "CompanyName"
            .DataBind()
        End With
    End Sub

    Private Sub cmbCustomer_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCustomer.InitializeLayout
        ' hides and shows correct columns

        'hide
        cmbCustomer.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Company Code"
        cmbCustomer.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Company Name"
        cmbCustomer.DisplayLayout.Bands(0).Columns(3).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(4).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(5).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(6).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(7).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub

    Private Sub PopulateCustomerFirstName(ByVal intCompanyID As Integer)
        ' populates customer combos

        Dim dsCustomerFirstname As DataSet

        ' get the dataset and bind it to the combos
        dsCustomerFirstname = clsDatabaseFunctions.ContactGetDatasetByCompanyID(intCompanyID)
        ' The combo is rebound even when the company has no contacts, so the previous list is
        ' cleared.
        With cmbCustomerFirstName
            .DataSource = dsCustomerFirstname
            .ValueMember = "ContactID"
            .DisplayMember = "ContactFirstName"
            .DataBind()
        End With
    End Sub

    Private Sub cmbCustomerFirstName_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCustomerFirstName.InitializeLayout
        ' hides and shows correct columns

        'hide
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(1).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(2).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(3).Header.Caption = "First Name"
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Last Name"
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(5).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(6).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(7).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(8).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(9).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(10).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(11).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(12).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(13).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(14).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(15).Hidden = True
        cmbCustomerFirstName.DisplayLayout.Bands(0).Columns(16).Hidden = True
    End Sub

    Private Sub PopulateStage()
        ' populates stages combo

        Dim dsStage As DataSet

        ' get the dataset for combo
        dsStage = clsDatabaseFunctions.StageGetDataset("")

        ' bind combo
        With cmbStage
            .DataSource = dsStage
            .ValueMember = "StageID"
            .DisplayMember = "StageDescription"
            .DataBind()
        End With

        ' set default value
        If dsStage.Tables(0).Rows.Count > 0 Then
            ' This selects the row whose StageID is 1, not the first row. An empty list gets no
            ' default.
            cmbStage.Value = 1
        End If
    End Sub

    Private Sub cmbStage_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStage.InitializeLayout
        ' hides and shows correct columns

        'hide
        cmbStage.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbStage.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Stage"
    End Sub

    Private Sub PopulatePayment()
        ' populate Payment combo

        Dim dsPayment As DataSet

        ' get the dataset for combo
        dsPayment = clsDatabaseFunctions.PaymentGetDataset("")

        ' bind combo
        With cmbPayment
            .DataSource = dsPayment
            .ValueMember = "PaymentID"
            .DisplayMember = "PaymentDescription"
            .DataBind()
        End With

        ' set default value
        If dsPayment.Tables(0).Rows.Count > 0 Then
            ' This selects PaymentID 1 by value, not by position.
            cmbPayment.Value = 1
        End If
    End Sub

    Private Sub cmbPayment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPayment.InitializeLayout
        ' hides and shows correct columns

        'hide
        cmbPayment.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbPayment.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Payment"
        ' The string "200" is converted to the integer width 200.
        cmbPayment.DisplayLayout.Bands(0).Columns(1).Width = "200"
    End Sub

    Private Sub PopulateReferral()
        ' populate Referral combo

        Dim dsReferral As DataSet

        ' get the dataset for combo
        dsReferral = clsDatabaseFunctions.ReferralGetDataset("")

        ' bind combo
        With cmbReferral
            .DataSource = dsReferral
            .ValueMember = "ReferralID"
            .DisplayMember = "ReferralDescription"
            .DataBind()
        End With

        ' set default value
        If dsReferral.Tables(0).Rows.Count > 0 Then
            ' This selects ReferralID 1 by value, not by position.
            cmbReferral.Value = 1
        End If
    End Sub

    Private Sub cmbReferral_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbReferral.InitializeLayout
        ' hides and shows correct columns

        'hide
        cmbReferral.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbReferral.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Referral"
        ' The string "200" is converted to the integer width 200.
        cmbReferral.DisplayLayout.Bands(0).Columns(1).Width = "200"
    End Sub

    Private Sub btnPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayment.Click
        ' adds/updates the payments

        'set current record
        gPaymentID = cmbPayment.Value

        'open add/update form
        Dim frmPayment As New frmPaymentAddEdit
        frmPayment.ShowDialog()
        frmPayment.Dispose()

        'reload combo
        Call PopulatePayment()
    End Sub

    Private Sub btnStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStage.Click
        ' adds/updates the stages

        'set current record
        gStageID = cmbStage.Value

        'open add/update form
        Dim frmStage As New frmStageAddEdit
        frmStage.ShowDialog()
        frmStage.Dispose()

        'reload combo
        Call PopulateStage()
    End Sub

    Private Sub btnReferral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReferral.Click
        ' adds/updates the referrals

        'set current record
        gReferralID = cmbReferral.Value

        'open add/update form
        Dim frmReferral As New frmReferralAddEdit
        frmReferral.ShowDialog()
        frmReferral.Dispose()

        'reload combo
        Call PopulateReferral()
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        ' adds and updates customers

        'set current record
        gCoType = "Customer"

        'open add/update form
        Dim frmCustomer As New frmCompanyCustomerSelect(cmbCustomer.Value)
        frmCustomer.ShowDialog()
        frmCustomer.Dispose()

        'reload combo
        Call PopulateCustomer()
        If Not gCompanyID = 0 Then
            cmbCustomer.Value = gCompanyID
        End If
    End Sub

    ''' <summary>
    ''' TextChanged fires on every edit of the text, not only on a pick from the list, so the
    ''' contact list is reloaded and the contact fields cleared each time.
    ''' </summary>
    Private Sub cmbCustomer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustomer.TextChanged
        ' actions depending on which customer is selected

        Call HideStatus()

        'load the combo box with the appropriate contacts
        Dim intCompanyID As Integer
        Integer.TryParse(Convert.ToString(cmbCustomer.Value), intCompanyID)
        Call PopulateCustomerFirstName(intCompanyID)

        'set blank defaults
        cmbCustomerFirstName.Text = ""
        txtCustomerLastName.Text = ""
        txtPhone.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
    End Sub


    Private Sub cmbCustomerFirstName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustomerFirstName.TextChanged
        ' actions depending on which contact is selected

        Dim intContactID As Integer, dsContact As DataSet

        Call HideStatus()

        ' An empty selection converts to 0. When the lookup finds no row, the detail fields keep
        ' whatever text they already had.
        intContactID = cmbCustomerFirstName.Value
        dsContact = clsDatabaseFunctions.ContactGetDatasetByContactID(intContactID)

        'set default customer details
        If dsContact.Tables(0).Rows.Count > 0 Then
            txtCustomerLastName.Text = dsContact.Tables(0).Rows(0).Item("ContactLastName")
            txtPhone.Text = dsContact.Tables(0).Rows(0).Item("ContactPhone1")
            txtFax.Text = dsContact.Tables(0).Rows(0).Item("ContactFax")
            txtEmail.Text = dsContact.Tables(0).Rows(0).Item("ContactEmail")
        End If
    End Sub

    Private Sub cmbEmployeeFirstName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEmployeeFirstName.TextChanged
        ' displays the employee's lastname, email and position

        Dim intContactID As Integer, dsContact As DataSet, strEmployeeLastName As String

        Call HideStatus()

        ' The employee combo value is parsed as an integer, and nothing is shown unless the
        ' contact lookup returns a row.
        If Not Integer.TryParse(Convert.ToString(cmbEmployeeFirstName.Value), intContactID) Then Exit Sub
        dsContact = clsDatabaseFunctions.ContactGetDatasetByContactID(intContactID)
        If dsContact.Tables(0).Rows.Count = 0 Then Exit Sub
        strEmployeeLastName = dsContact.Tables(0).Rows(0).Item("ContactLastName")
        employeeEmail = dsContact.Tables(0).Rows(0).Item("ContactEmail")
        employeePosition = dsContact.Tables(0).Rows(0).Item("ContactPosition")

        txtEmployeeLastName.Text = strEmployeeLastName

        ' generate the quote no - only for new quotes, else it would overwrite the quote no being updated
        If gUpdateQuote = False Then
            ' Each change of the employee text generates a new number, so the last change decides
            ' the quote number.
            txtQuoteNo.Text = GenerateQuoteNo()
        End If
    End Sub

    ''' <summary>
    ''' Regenerates the number on every text change, for new quotes only.
    ''' </summary>
    Private Sub cmbTradingName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTradingName.TextChanged
        ' generates quote no for new companies

        If gUpdateQuote = False Then
            txtQuoteNo.Text = GenerateQuoteNo()
        End If
    End Sub

    Private Sub dgItems_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgItems.MouseDoubleClick
        ' opens up form to edit items of quote

        ' only selects item if it's a real record
        If Not dgItems.ActiveRow Is Nothing Then
            Dim frmItem As frmQuoteItemEdit
            ' Column 0 is taken as the quote item id. It goes into gQuoteItemID before the edit
            ' form is created.
            If Not dgItems.ActiveRow.Cells(0).Value Is Nothing Then
                gQuoteItemID = dgItems.ActiveRow.Cells(0).Value
                frmItem = New frmQuoteItemEdit(dgItems.ActiveRow.Cells("ItemID").Value.ToString(), dgItems.ActiveRow.Cells("QuoteItemID").Value.ToString(), gMode.Edit)
                frmItem.ShowDialog()

                ' if update successful, then refresh the grid
                If Not gQuoteID = 0 Then
                    Call PopulateItemsGrid(gQuoteID)
                    Call CalculateQuoteSectionSubTotal()
                    Call CalculateQuoteValueField(gQuoteID)
                End If
            Else
                MsgBox("Need to select a record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
            End If
        End If
    End Sub

    Private Sub dgFollowup_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgFollowup.MouseDoubleClick
        ' opens up form to edit followups of quote

        ' only selects item if it's a real record
        If Not dgFollowup.ActiveRow Is Nothing Then
            If Not dgFollowup.ActiveRow.Cells(0).Value Is Nothing Then
                ' Column 0 is taken as the follow-up id. It must be set in gQuoteFollowupID before
                ' the form is created, because that form gets no arguments.
                gQuoteFollowupID = dgFollowup.ActiveRow.Cells(0).Value
                Dim frmFollowup As New frmQuoteFollowupEdit

                frmFollowup.ShowDialog()

                ' if update successful, then refresh the grid
                If Not gQuoteID = 0 Then
                    Call PopulateFollowupGrid(gQuoteID)
                End If
            Else
                MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
            End If
        End If
    End Sub

    Private Sub tabQuote_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tabQuote.SelectedTabChanged
        ' selects correct operation group

        Select Case tabQuote.ActiveTab.Key
            Case "Items"
                uebQuote.Groups(1).Selected = True
            Case "Followup"
                uebQuote.Groups(2).Selected = True
        End Select
    End Sub

    Private Sub lstbarAction_GroupSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.GroupEventArgs)
        ' goes to correct tab

        Select Case e.Group.Text
            ' This matches on the group text, so the captions must read exactly "Items" and
            ' "Followup". Tab 0 must be Items and tab 1 must be Followup.
            Case "Items"
                tabQuote.Tabs(0).Selected = True
            Case "Followup"
                tabQuote.Tabs(1).Selected = True
        End Select
    End Sub

    Private Sub uebQuote_GroupClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles uebQuote.GroupClick
        ' goes to correct tab

        Select Case e.Group.Text
            ' Uses the same text-to-tab mapping as lstbarAction_GroupSelected, so both must change
            ' together.
            Case "Items"
                tabQuote.Tabs(0).Selected = True
            Case "Followup"
                tabQuote.Tabs(1).Selected = True
        End Select
    End Sub

    ''' <summary>
    ''' Touching any header control selects explorer group 0, so the side panel follows the part of
    ''' the form in use.
    ''' </summary>
    Private Sub cmbTradingName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbTradingName.MouseDown
        ' actions if combo touched
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub cmbEmployeeFirstName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbEmployeeFirstName.MouseDown
        ' actions if combo touched
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub cmbQuoteDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbQuoteDate.MouseDown
        ' actions if combo touched
        uebQuote.Groups(0).Selected = True
    End Sub


    Private Sub cmbCustomerFirstName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCustomerFirstName.MouseDown
        ' actions if combo touched
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub cmbCustomer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbCustomer.MouseDown
        ' actions if combo touched
        uebQuote.Groups(0).Selected = True
    End Sub


    Private Sub txtMessage_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMessage.MouseDown
        ' actions if control touched
        uebQuote.Groups(0).Selected = True
    End Sub

#Region " Windows Form Designer generated code "

#End Region

End Class
