' Handles the sections of a quote on this form: adding, deleting and stepping through them, with
' each section's items shown in dgItems. Navigation state is m_SectionArrLst, the ordered list of
' section IDs, plus m_intCurrentSectionIndex as a position in it, while
' ApplicationVariables.gSectionID holds the ID of the section on screen. PopulateSection is the
' shared routine that loads the section at an index and refreshes the grid, labels and gSectionID,
' and the button handlers adjust the index before calling it. The add, delete, next and previous
' buttons do nothing until gQuoteID is nonzero. The many small handlers at the end hide the status
' message when an input changes and select the first explorer bar group when an input is clicked.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar

Partial Public Class frmQuoteAddEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Editing the section description highlights explorer bar group 1 on the Items tab or group 2
    ''' on the Followup tab; on any other tab the group selection is left as it is.
    ''' </summary>
    Private Sub txtSectionDesc_ValueChanged(sender As Object, e As EventArgs) Handles txtSectionDesc.ValueChanged
        HideStatus()
        Select Case tabQuote.ActiveTab.Key
            Case "Items"
                uebQuote.Groups(1).Selected = True
            Case "Followup"
                uebQuote.Groups(2).Selected = True
        End Select
    End Sub

    Private Sub btnDeleteSection_Click(sender As Object, e As EventArgs) Handles btnDeleteSection.Click
        HideStatus()
        ' A zero gSectionID means no section record exists yet, so there is nothing to delete.
        If ApplicationVariables.gSectionID = 0 Then
            MsgBox("Please save Section first", MsgBoxStyle.Information, "Save Section")
            Exit Sub
        End If

        If ApplicationVariables.gQuoteID = 0 Then
            MsgBox("Please save Quote first", MsgBoxStyle.Information, "Delete Section")
            Exit Sub
        End If

        'Delete all the section items
        Dim objDataSet As DataSet = Nothing
        ' The section's items are deleted first, one call per QuoteItemID, before the section
        ' record itself; a null dataset or an empty table goes straight on to the section delete.
        ' These calls sit outside the Try below, so their exceptions are not caught here.
        objDataSet = clsDatabaseFunctions.QuoteItemGetDatasetBySectionID(ApplicationVariables.gSectionID)
        If (Not objDataSet Is Nothing) Then
            If (objDataSet.Tables(0).Rows.Count > 0) Then
                For i As Integer = 0 To objDataSet.Tables(0).Rows.Count - 1
                    'First delete the quote items
                    clsDatabaseFunctions.QuoteItemDelete(objDataSet.Tables(0).Rows(i)("QuoteItemID").ToString)
                Next
            End If
        End If

        Dim blnStatus As Boolean
        Try
            blnStatus = clsDatabaseFunctions.QuoteSectionDelete(ApplicationVariables.gSectionID)
            If blnStatus = True Then
                ' The removal keeps the index pointing at a valid entry. With 3 IDs at index 2
                ' (the last), removal leaves 2 IDs and the index becomes 1. With 3 IDs at index 1,
                ' removal leaves 2 and the index stays 1, now showing the section that followed.
                ' An emptied list clamps the index to 0.
                If m_intCurrentSectionIndex = m_SectionArrLst.Count - 1 Then
                    'delete the current. its at the end of the list
                    m_SectionArrLst.Remove(ApplicationVariables.gSectionID)
                    m_intCurrentSectionIndex = m_SectionArrLst.Count - 1

                    If m_intCurrentSectionIndex < 0 Then
                        m_intCurrentSectionIndex = 0
                    End If
                Else
                    'delete the current. it is not the end of the list
                    m_SectionArrLst.Remove(ApplicationVariables.gSectionID)
                    ' Catches the case where the index equals the new count after removal and
                    ' pulls it back to the new last entry.
                    If m_intCurrentSectionIndex = m_SectionArrLst.Count Then
                        m_intCurrentSectionIndex = m_SectionArrLst.Count - 1

                        If m_intCurrentSectionIndex < 0 Then
                            m_intCurrentSectionIndex = 0
                        End If

                    End If
                End If

                ' Loads whatever section now sits at the index, or creates and saves a new one if
                ' the list is empty, then recalculates the quote's value.
                PopulateSection(m_intCurrentSectionIndex)
                CalculateQuoteValueField(ApplicationVariables.gQuoteID)

                lblQuoteMsg.Text = "Section has been deleted"
                lblQuoteMsg.Visible = True
            Else
                lblQuoteMsg.Text = "Section can not be deleted"
                lblQuoteMsg.Visible = True
            End If

        Catch ex As Exception
            ' Failures are logged as Information entries in the Application event log. The user
            ' is also shown the error in the status label.
            clsGeneralMethods.WriteToEventLog("DeleteSection", ex.Message, EventLogEntryType.Information, "Application")
            lblQuoteMsg.Text = "Error deleting section: " & ex.Message
            lblQuoteMsg.Visible = True
        End Try
    End Sub

    Private Sub btnAddSection_Click(sender As Object, e As EventArgs) Handles btnAddSection.Click
        HideStatus()
        If ApplicationVariables.gQuoteID = 0 Then
            MsgBox("Please save Quote first", MsgBoxStyle.Information, "Navigate Section")
            Exit Sub
        End If

        ' The format string has no placeholder, so this yields the literal text "0.00".
        lblSubTotal.Text = String.Format("0.00", "0")
        txtSectionCode.Text = GenerateSectionCode()
        txtSectionDesc.Text = ""

        ' Sets the index to the current count, one past the last existing entry, which is the
        ' position a newly appended section takes.
        m_intCurrentSectionIndex = m_SectionArrLst.Count
        ' The new section is saved straight away with an empty description and a zero subtotal,
        ' and the ID returned becomes the current section.
        ApplicationVariables.gSectionID = SaveSectionData(txtSectionCode.Text, txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))

        ' The new section has no items yet, so the grid is emptied.
        dgItems.DataSource = Nothing
    End Sub

    Private Sub btnNextSection_Click(sender As Object, e As EventArgs) Handles btnNextSection.Click
        HideStatus()
        If ApplicationVariables.gQuoteID = 0 Then
            MsgBox("Please save Quote first", MsgBoxStyle.Information, "Navigate Section")
            Exit Sub
        End If

        ' At the last index the button does nothing; otherwise it moves one forward and loads that
        ' section.
        If m_intCurrentSectionIndex = m_SectionArrLst.Count - 1 Then
            Exit Sub
        Else
            m_intCurrentSectionIndex = m_intCurrentSectionIndex + 1
            PopulateSection(m_intCurrentSectionIndex)
        End If
    End Sub

    ''' <summary>
    ''' Loads the section at intIndex into the grid and the section fields. intPosition is the
    ''' 1-based number shown to the user, so index 0 of 3 sections reads "Section 1 of 3".
    ''' Exceptions are only logged, so the controls may keep the previous section's values.
    ''' </summary>
    Private Sub PopulateSection(ByVal intIndex As Integer)
        Dim objDS As DataSet = Nothing
        Dim objDSSectionDetails As DataSet = Nothing
        Dim intPosition As Integer = intIndex + 1
        Try

            If m_SectionArrLst.Count > 0 Then
                objDS = clsDatabaseFunctions.QuoteItemGetDatasetBySectionID(m_SectionArrLst.Item(intIndex).ToString)
                objDSSectionDetails = clsDatabaseFunctions.QuoteSectionGetDatasetBySectionID(m_SectionArrLst.Item(intIndex).ToString)
                ' Adds an empty "Tax Amount" column to the item table before binding, so the grid
                ' shows that column for every section.
                objDS.Tables(0).Columns.Add("Tax Amount")

                dgItems.DataSource = objDS
                dgItems.DataBind()
                ' Reads from the first row of the details table; an empty result throws, and the
                ' exception is logged by the Catch below.
                ApplicationVariables.gSectionID = objDSSectionDetails.Tables(0).Rows(0).Item("QuoteSectionID").ToString
                lblSectionStatus.Text = "Section " & intPosition.ToString & " of " & m_SectionArrLst.Count.ToString

                If (Not objDSSectionDetails Is Nothing) Then
                    If Not objDSSectionDetails.Tables(0) Is Nothing Then
                        ' N2 gives two decimals with group separators, for example 1234.5 becomes
                        ' "1,234.50" in an English culture.
                        lblSubTotal.Text = CDec(objDSSectionDetails.Tables(0).Rows(0).Item("QuoteSectionSubTotal")).ToString("N2")
                        txtSectionDesc.Text = objDSSectionDetails.Tables(0).Rows(0).Item("QuoteSectionDesc").ToString
                        txtSectionCode.Text = objDSSectionDetails.Tables(0).Rows(0).Item("QuoteSectionCode").ToString
                    End If
                End If
            Else
                ' With no sections in the list, the grid is cleared and a fresh section is
                ' generated, saved and made current at index 0.
                dgItems.DataSource = Nothing
                dgItems.DataBind()

                m_intCurrentSectionIndex = 0
                txtSectionCode.Text = GenerateSectionCode()
                txtSectionDesc.Text = ""
                lblSubTotal.Text = "0.00"

                ApplicationVariables.gSectionID = SaveSectionData(txtSectionCode.Text, txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))
            End If

        Catch ex As Exception
            ' Errors are logged as Information entries in the Application event log, and the user
            ' is shown no message.
            clsGeneralMethods.WriteToEventLog("PopulateSection", ex.Message, EventLogEntryType.Information, "Application")
        End Try
    End Sub

    Private Sub btnPrevSection_Click(sender As Object, e As EventArgs) Handles btnPrevSection.Click
        HideStatus()
        If ApplicationVariables.gQuoteID = 0 Then
            MsgBox("Please save Quote first", MsgBoxStyle.Information, "Navigate Section")
            Exit Sub
        End If

        ' At the first section the button does nothing; otherwise it moves one back and loads that
        ' section.
        If m_intCurrentSectionIndex = 0 Then
            Exit Sub
        Else
            m_intCurrentSectionIndex = m_intCurrentSectionIndex - 1
            PopulateSection(m_intCurrentSectionIndex)

            If m_intCurrentSectionIndex < 0 Then
                m_intCurrentSectionIndex = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Hides the status message. It runs at the start of each section button handler and on every
    ''' input change, so a message never outlives the next edit.
    ''' </summary>
    Private Sub HideStatus()
        lblQuoteMsg.Visible = False
    End Sub

    ''' <summary>
    ''' Each of these change handlers only clears the status message.
    ''' </summary>
    Private Sub txtQuoteDescription_TextChanged(sender As Object, e As EventArgs) Handles txtQuoteDescription.TextChanged
        HideStatus()
    End Sub

    Private Sub cmbStage_TextChanged(sender As Object, e As EventArgs) Handles cmbStage.TextChanged
        HideStatus()
    End Sub

    Private Sub cmbReferral_TextChanged(sender As Object, e As EventArgs) Handles cmbReferral.TextChanged
        HideStatus()
    End Sub

    Private Sub cmbPayment_TextChanged(sender As Object, e As EventArgs) Handles cmbPayment.TextChanged
        HideStatus()
    End Sub

    Private Sub txtEstimatedValue_TextChanged(sender As Object, e As EventArgs) Handles txtEstimatedValue.TextChanged
        HideStatus()
    End Sub

    Private Sub txtGST_TextChanged(sender As Object, e As EventArgs) Handles txtGST.TextChanged
        HideStatus()
    End Sub

    Private Sub txtProfIndemnity_TextChanged(sender As Object, e As EventArgs) Handles txtProfIndemnity.TextChanged
        HideStatus()
    End Sub

    Private Sub txtCurrencyVariation_TextChanged(sender As Object, e As EventArgs) Handles txtCurrencyVariation.TextChanged
        HideStatus()
    End Sub

    Private Sub txtLostTo_TextChanged(sender As Object, e As EventArgs) Handles txtLostTo.TextChanged
        HideStatus()
    End Sub

    Private Sub chkQuoteIsVerbal_CheckedChanged(sender As Object, e As EventArgs) Handles chkQuoteIsVerbal.CheckedChanged
        HideStatus()
    End Sub

    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
        HideStatus()
    End Sub

    Private Sub txtQuoteNo_TextChanged(sender As Object, e As EventArgs) Handles txtQuoteNo.TextChanged
        HideStatus()
    End Sub

    Private Sub txtPhone_TextChanged(sender As Object, e As EventArgs) Handles txtPhone.TextChanged
        HideStatus()
    End Sub

    Private Sub cmbQuoteDate_TextChanged(sender As Object, e As EventArgs) Handles cmbQuoteDate.TextChanged
        HideStatus()
    End Sub

    ''' <summary>
    ''' Clicking any of these quote header inputs selects explorer bar group 0, whichever group was
    ''' selected before.
    ''' </summary>
    Private Sub txtQuoteDescription_MouseDown(sender As Object, e As MouseEventArgs) Handles txtQuoteDescription.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub txtFreight_MouseDown(sender As Object, e As MouseEventArgs) Handles txtFreight.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub cmbStage_MouseDown(sender As Object, e As MouseEventArgs) Handles cmbStage.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub cmbPayment_MouseDown(sender As Object, e As MouseEventArgs) Handles cmbPayment.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub cmbReferral_MouseDown(sender As Object, e As MouseEventArgs) Handles cmbReferral.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub txtCurrencyVariation_MouseDown(sender As Object, e As MouseEventArgs) Handles txtCurrencyVariation.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub txtLostTo_MouseDown(sender As Object, e As MouseEventArgs) Handles txtLostTo.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub txtEstimatedValue_MouseDown(sender As Object, e As MouseEventArgs) Handles txtEstimatedValue.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub txtGST_MouseDown(sender As Object, e As MouseEventArgs) Handles txtGST.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub txtProfIndemnity_MouseDown(sender As Object, e As MouseEventArgs) Handles txtProfIndemnity.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

    Private Sub chkQuoteIsVerbal_MouseDown(sender As Object, e As MouseEventArgs) Handles chkQuoteIsVerbal.MouseDown
        uebQuote.Groups(0).Selected = True
    End Sub

End Class
