' Loads a saved quote into the add/edit form, with the global flags deciding the mode: update,
' copy without items, or copy with items. Header fields come from the first row of the quote
' dataset. Items, sections and the value field load only for an update or a copy with items, and
' follow-ups load only for an update. Copies end with gQuoteID set to 0 and a freshly generated
' section code.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmQuoteAddEdit
    Inherits System.Windows.Forms.Form

#Region "Methods"

    ''' <summary>
    ''' Fills the form from the quote's first row; the gUpdateQuote, gCopyQuote and
    ''' gCopyQuoteWithItems flags decide what is kept. Any exception shows a message and closes
    ''' the form, so a half filled form is not left open.
    ''' </summary>
    Private Sub PopulateForm(ByVal intQuoteID As Integer)
        Try

            Dim dstQuoteMain As DataSet
            dstQuoteMain = clsDatabaseFunctions.QuoteGetDatasetByQuoteID(intQuoteID)
            ' If the quote has no row, Rows(0) throws, and the Catch below shows the message and
            ' closes the form.
            Dim strQuoteNo As String = CStr(dstQuoteMain.Tables(0).Rows(0)("QuoteNo"))

            ' The global quote number is replaced only when not copying, so a copy leaves gQuoteNo
            ' as it was.
            If Not ApplicationVariables.gCopyQuote And Not ApplicationVariables.gCopyQuoteWithItems Then
                ApplicationVariables.gQuoteNo = strQuoteNo
            End If

            cmbTradingName.Value = dstQuoteMain.Tables(0).Rows(0)("TradingNameID")


            ' Only an update shows the stored number; in the other modes txtQuoteNo keeps whatever
            ' it already held.
            If ApplicationVariables.gUpdateQuote Then txtQuoteNo.Text = strQuoteNo
            If Not ApplicationVariables.gCopyQuote And Not ApplicationVariables.gCopyQuoteWithItems Then
                cmbQuoteDate.Value = dstQuoteMain.Tables(0).Rows(0)("QuoteDateTime")
            End If

            cmbEmployeeFirstName.Value = dstQuoteMain.Tables(0).Rows(0)("qEmployeeContactContactID")
            cmbCustomer.Value = dstQuoteMain.Tables(0).Rows(0)("qQuoteCustomerCompanyCompanyID")
            cmbCustomerFirstName.Value = dstQuoteMain.Tables(0).Rows(0)("qCustomerContactContactID")
            txtMessage.Text = dstQuoteMain.Tables(0).Rows(0)("QuoteMessage")

            If ApplicationVariables.gCopyQuoteWithItems Or ApplicationVariables.gUpdateQuote Then
                'if this is a copy or an update then we need to populate the vlues field 
                'baased on the items in the quoteitems table because that is what was copied 
                CalculateQuoteValueField(intQuoteID)
            End If
            txtQuoteDescription.Text = dstQuoteMain.Tables(0).Rows(0)("QuoteDescription")

            cmbPayment.Value = dstQuoteMain.Tables(0).Rows(0)("PaymentID")
            cmbStage.Value = dstQuoteMain.Tables(0).Rows(0)("StageID")
            cmbReferral.Value = dstQuoteMain.Tables(0).Rows(0)("ReferralID")
            txtLostTo.Text = dstQuoteMain.Tables(0).Rows(0)("QuoteLostTo")
            chkQuoteIsVerbal.Checked = dstQuoteMain.Tables(0).Rows(0)("QuoteIsVerbal")

            ' Freight is rounded to a whole number using .NET's default to-even rounding, so 12.5
            ' shows as 12 and 13.5 as 14.
            txtFreight.Text = System.Math.Round(dstQuoteMain.Tables(0).Rows(0)("QuoteFreight"), 0)

            ' Items load for an update or a copy with items; follow-ups load only for an update.
            If ApplicationVariables.gCopyQuoteWithItems Or ApplicationVariables.gUpdateQuote Then
                PopulateItemsGrid(intQuoteID)
            End If

            If ApplicationVariables.gUpdateQuote Then
                PopulateFollowupGrid(intQuoteID)
            End If

            If ApplicationVariables.gCopyQuoteWithItems Or ApplicationVariables.gUpdateQuote Then

                'populate items ----------------------------------------------------------------------------------------------------

                m_dsQuoteSection = clsDatabaseFunctions.QuoteSectionGetDatasetByQuoteID(intQuoteID)

                ' Only the first section is shown; m_SectionArrLst keeps all section IDs so the
                ' other sections can be reached from it.
                If Not m_dsQuoteSection Is Nothing Then
                    If m_dsQuoteSection.Tables(0).Rows.Count > 0 Then

                        ' gSectionID points at the first section, which the items grid below is
                        ' bound to.
                        ApplicationVariables.gSectionID = m_dsQuoteSection.Tables(0).Rows(0).Item("SectionID").ToString

                        ' For example, a quote with three sections shows "Section 1 of 3".
                        lblSectionStatus.Text = "Section 1 of " & m_dsQuoteSection.Tables(0).Rows.Count.ToString

                        Dim dsQuoteItems As DataSet = Nothing
                        dsQuoteItems = clsDatabaseFunctions.QuoteItemGetDatasetBySectionID(CLng(m_dsQuoteSection.Tables(0).Rows(0).Item("SectionID")))

                        ' The item query has no tax column, so an untyped "Tax Amount" column is
                        ' added before binding so that the grid has a place for it.
                        dsQuoteItems.Tables(0).Columns.Add("Tax Amount")

                        dgItems.DataSource = dsQuoteItems
                        dgItems.DataBind()

                        txtSectionCode.Text = m_dsQuoteSection.Tables(0).Rows(0).Item("SectionCode").ToString
                        txtSectionDesc.Text = m_dsQuoteSection.Tables(0).Rows(0).Item("SectionDesc").ToString

                        lblSubTotal.Text = clsGeneralMethods.ConvertToDouble(m_dsQuoteSection.Tables(0).Rows(0).Item("SectionSubTotal").ToString).ToString("0.00")


                        ' Section IDs are appended in the query's row order without clearing the
                        ' list first, so any IDs already held stay ahead of them.
                        For intRowIndex As Integer = 0 To m_dsQuoteSection.Tables(0).Rows.Count - 1
                            m_SectionArrLst.Add(CLng(m_dsQuoteSection.Tables(0).Rows(intRowIndex).Item("SectionID").ToString))
                        Next


                        If Not ApplicationVariables.gCopyQuoteWithItems And Not ApplicationVariables.gUpdateQuote Then
                            m_SectionArrLst.Clear()
                            dgItems.DataSource = Nothing
                            dgItems.DataBind()
                            lblSubTotal.Text = "0.00"
                        End If


                        If ApplicationVariables.gCopyQuote = True Or ApplicationVariables.gCopyQuoteWithItems = True Then
                            txtSectionCode.Text = GenerateSectionCode()
                        End If
                    Else
                        ' With no sections, a new code is generated and an empty section is saved
                        ' from the current description and subtotal. The returned ID becomes the
                        ' current section.
                        txtSectionCode.Text = GenerateSectionCode()
                        ApplicationVariables.gSectionID = SaveSectionData(txtSectionCode.Text, txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))
                        lblSectionStatus.Text = "Section 1 of 1"
                    End If
                End If
            End If

            ' Zeroing gQuoteID stops the copy from carrying the source quote's ID.
            If ApplicationVariables.gCopyQuote Or ApplicationVariables.gCopyQuoteWithItems Then
                ApplicationVariables.gQuoteID = 0
                txtSectionCode.Text = GenerateSectionCode()
            End If
            ' For a copy with items, this overrides the section ID set above, so no section of the
            ' source quote stays current.
            If ApplicationVariables.gCopyQuoteWithItems Then
                ApplicationVariables.gSectionID = 0
            End If


            ' A copy without items shows a single section.
            If ApplicationVariables.gCopyQuote Then
                lblSectionStatus.Text = "Section 1 of 1"
            End If


        Catch ex As Exception
            MessageBox.Show("Error PopulateForm" & ex.Message)
            Me.Close()
        End Try
    End Sub

#End Region

End Class
