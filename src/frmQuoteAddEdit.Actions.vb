' Routes each Explorer Bar command by its group caption ("Quote", "Items", "Followup") and item
' caption to the save, preview, email, item and followup actions for the quote held in the shared
' globals gQuoteID and gSectionID. Saving a new quote first inserts the quote through SaveData. It
' then creates either one section from the text boxes or, when copying with items, a new section
' plus copied item rows for every section ID held in m_SectionArrLst. Item actions make sure a
' quote and section exist and open a modal dialog. They then reload the grid, recompute totals and
' write the section subtotal back, in that order. While gCopyQuote or gCopyQuoteWithItems is set,
' most actions are refused until a Save on the insert path clears them.
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop

Partial Public Class frmQuoteAddEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every branch reads and writes the global quote state, so the order of checks below decides
    ''' whether a click inserts, updates or is refused.
    ''' </summary>
    Private Sub uebQuote_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebQuote.ItemClick

        ' While a copy is pending, each click resets gQuoteID to 0, so Save takes the insert path
        ' instead of overwriting the source quote, and the later gQuoteID = 0 checks treat the
        ' form as unsaved.
        If gCopyQuote = True Then
            gQuoteID = 0
        End If
        HideStatus()
        ' Dispatch matches the displayed captions exactly, so renaming a group or item in the
        ' Explorer Bar stops its branch from running without any error.
        Dim str As String = e.Item.Group.Text
        Select Case str
            Case "Quote"
                Select Case e.Item.Text
                    Case "Save"
                        ' A customer contact must be chosen before anything is written; the Exit
                        ' Sub leaves all copy flags and IDs untouched.
                        If cmbCustomerFirstName.Value = Nothing Then
                            MsgBox("Please enter Customer Name.")
                            Exit Sub
                        End If
                        ' A blank quote number stops both insert and update; the message for it is
                        ' in the matching Else.
                        If txtQuoteNo.Text <> "" Then
                            ' gQuoteID of 0 means the quote has no database row yet, so it is
                            ' inserted; any other value updates that row.
                            If gQuoteID = 0 Then
                                gQuoteID = SaveData()
                                ' When copying with items, no section is built from the text boxes
                                ' here, because the loop below recreates every source section
                                ' instead.
                                If gCopyQuoteWithItems Then
                                Else
                                    gSectionID = SaveSectionData(txtSectionCode.Text, txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))
                                End If
                                If gCopyQuoteWithItems Then
                                    Dim DsSection As DataSet = Nothing
                                    Dim DsItem As DataSet = Nothing
                                    Dim tmpSectionID As Long = 0
                                    Dim tmpSectionArrLst As ArrayList
                                    ' The loop walks a clone because it removes each processed ID
                                    ' from m_SectionArrLst; removing from the list being indexed
                                    ' would shift later entries and skip some.
                                    tmpSectionArrLst = CType(m_SectionArrLst.Clone, ArrayList)
                                    For j As Integer = 0 To tmpSectionArrLst.Count - 1
                                        DsSection = clsDatabaseFunctions.QuoteSectionGetDatasetBySectionID(tmpSectionArrLst(j).ToString)
                                        If DsSection IsNot Nothing Then
                                            If DsSection.Tables(0).Rows.Count > 0 Then
                                                ' The first copied section keeps the code shown in
                                                ' txtSectionCode and becomes the current gSectionID;
                                                ' later ones get GenerateSectionCode. With three
                                                ' source sections, the first uses the text box code
                                                ' and the second and third get generated codes.
                                                If j = 0 Then
                                                    ' Description and subtotal come from the source
                                                    ' section row, not from the form, so the copy keeps
                                                    ' each section's own values.
                                                    tmpSectionID = SaveSectionData(txtSectionCode.Text, DsSection.Tables(0).Rows(0)("QuoteSectionDesc").ToString, clsGeneralMethods.ConvertToDecimal(DsSection.Tables(0).Rows(0)("QuoteSectionSubTotal").ToString))
                                                    gSectionID = tmpSectionID
                                                Else
                                                    tmpSectionID = SaveSectionData(GenerateSectionCode, DsSection.Tables(0).Rows(0)("QuoteSectionDesc").ToString, clsGeneralMethods.ConvertToDecimal(DsSection.Tables(0).Rows(0)("QuoteSectionSubTotal").ToString))
                                                End If
                                                ' Items are read by the source section ID but
                                                ' inserted under the new gQuoteID and tmpSectionID,
                                                ' carrying description, price, quantity, item ID and
                                                ' lead time over unchanged.
                                                DsItem = clsDatabaseFunctions.QuoteItemGetDatasetBySectionID(tmpSectionArrLst(j).ToString)
                                                If DsItem IsNot Nothing Then
                                                    If DsItem.Tables(0).Rows.Count > 0 Then
                                                        For i As Integer = 0 To DsItem.Tables(0).Rows.Count - 1
                                                            clsDatabaseFunctions.QuoteItemInsert(DsItem.Tables(0).Rows(i)("QuoteItemDescription"), _
                                                                                    DsItem.Tables(0).Rows(i)("QuoteItemPrice"), _
                                                                                    DsItem.Tables(0).Rows(i)("QuoteItemQty"), _
                                                                                    DsItem.Tables(0).Rows(i)("ItemID"), _
                                                                                    gQuoteID, _
                                                                                    tmpSectionID, _
                                                                                    DsItem.Tables(0).Rows(i)("LeadTimeID"))
                                                        Next
                                                    End If
                                                End If
                                            End If
                                        End If
                                        ' The source ID is removed even when its section row was
                                        ' missing, so after the loop m_SectionArrLst no longer
                                        ' holds any of the source IDs that were processed.
                                        m_SectionArrLst.Remove(tmpSectionArrLst(j))
                                    Next
                                    ' The counter and the items grid are refreshed once after all
                                    ' sections are copied, reading from the new quote ID.
                                    RefreshSectionCounter()
                                    PopulateItemsGrid(gQuoteID)
                                End If
                                ' The "saved" message is set without checking what SaveData
                                ' returned.
                                lblQuoteMsg.Text = "New quote has been saved"
                                lblQuoteMsg.Visible = True
                                ' The three copy flags are cleared only on this insert path;
                                ' clearing them is what unlocks Preview, Email, Items and
                                ' Followup.
                                gCopyQuote = False
                                gCopyItem = False
                                gCopyQuoteWithItems = False
                            Else
                                Dim blnOK As Boolean
                                Try
                                    ' Combo and numeric values are converted inline; a conversion
                                    ' failure, like any exception from QuoteUpdate, is caught
                                    ' below and shown in lblQuoteMsg instead of a message box.
                                    blnOK = clsDatabaseFunctions.QuoteUpdate(gQuoteID, txtQuoteNo.Text, cmbQuoteDate.Value, CInt(cmbCustomer.Value), CInt(cmbCustomerFirstName.Value), _
                                        CInt(cmbTradingName.Value), CInt(cmbEmployeeFirstName.Value), txtMessage.Text, CDec(txtFreight.Value), txtProfIndemnity.Text, txtQuoteDescription.Text, _
                                        txtCurrencyVariation.Text, CInt(cmbPayment.Value), CInt(cmbStage.Value), CDec(txtGST.Value), CInt(cmbReferral.Value), txtLostTo.Text, chkQuoteIsVerbal.Checked())
                                    ' A False result from QuoteUpdate shows no message at all.
                                    If blnOK Then
                                        lblQuoteMsg.Text = "Quote has been updated"
                                        lblQuoteMsg.Visible = True
                                    End If
                                Catch exp As Exception
                                    lblQuoteMsg.Text = "Quote cannot be updated: " & exp.Message
                                    lblQuoteMsg.Visible = True
                                End Try
                            End If

                        Else
                            MsgBox("Quote No cannot be blank", MsgBoxStyle.Exclamation, "Cannot Save")
                        End If
                    Case "Preview"
                        ' Preview and Email need the quote as stored; a pending copy has no row of
                        ' its own yet.
                        If gCopyQuote = True Then
                            MsgBox("Please Save Quote first !", MsgBoxStyle.Information, "Save Quote")
                            Exit Sub
                        End If
                        ' The file name is built before the ID check. Quote number "125", customer
                        ' "Harbour Works" and description "Fitout" give "Quote No 125 - Harbour
                        ' Works - Fitout".
                        gQuoteFileName = "Quote No " & txtQuoteNo.Text & " - " & cmbCustomer.Text & " - " & txtQuoteDescription.Text
                        If gQuoteID = 0 Then
                            MsgBox("Please save a quote to first !")
                        Else
                            ' The report viewer takes the report name from the global
                            ' gRptFileName, so it must be set before the dialog opens.
                            gRptFileName = "rptQuotePreview.rpt"
                            With My.Forms.frmCrystalReportViewer
                                .ShowDialog()
                            End With
                        End If
                    Case "Email"
                        If gCopyQuote = True Then
                            MsgBox("Please Save Quote first !", MsgBoxStyle.Information, "Save Quote")
                            Exit Sub
                        End If
                        gQuoteFileName = "Quote No " & txtQuoteNo.Text & " - " & cmbCustomer.Text & " - " & txtQuoteDescription.Text
                        If gQuoteID = 0 Then
                            MsgBox("Please save a quote first !")
                        Else
                            ' The email step runs only if the export to disk returned True, and
                            ' the followup is logged only if EmailQuote also returned True.
                            Dim blnExportOK As Boolean = clsGeneralMethods.ExportQuoteReportToDisk
                            If blnExportOK Then
                                Dim blnOK As Boolean = EmailQuote()
                                If blnOK Then
                                    ' Date and time are stored as separate strings in the current
                                    ' culture's short date and long time formats.
                                    clsDatabaseFunctions.QuoteFollowupInsert(Date.Now.ToShortDateString, Date.Now.ToLongTimeString, "Quote Email was sent", gUsername, gQuoteID)
                                End If
                            End If
                        End If
                        ' The followup grid is reloaded whenever a saved quote exists, even when
                        ' the export or email failed.
                        If gQuoteID <> 0 Then
                            PopulateFollowupGrid(gQuoteID)
                        End If
                    Case "Chilkat Email"
                        If gCopyQuote = True Then
                            MsgBox("Please Save Quote first !", MsgBoxStyle.Information, "Save Quote")
                            Exit Sub
                        End If
                        clsGeneralMethods.ExportQuoteReportToDisk()
                        ChilkatEmail()
                    Case "Cancel"
                        Me.Close()
                End Select

            Case "Items"
                Select Case e.Item.Text
                    Case "Insert"
                        ' Items actions are also refused while gCopyQuoteWithItems is set, because
                        ' the copied items are written only on Save.
                        If gCopyQuote = True Or gCopyQuoteWithItems = True Then
                            MsgBox("Please Save Quote first !", MsgBoxStyle.Information, "Save Quote")
                            Exit Sub
                        End If
                        If cmbCustomerFirstName.Value = Nothing Then
                            MsgBox("Please enter Customer Name !")
                            Exit Sub
                        End If
                        ' The section name is trimmed, so a name of only spaces is refused here.
                        If txtSectionDesc.Text.Trim.Length = 0 Then
                            MsgBox("Please enter Section Name !")
                            Exit Sub
                        End If
                        ' The quote and current section are created on demand, so the first insert
                        ' on a new quote writes the quote, then the section, then the item.
                        If gQuoteID = 0 Then
                            gQuoteID = SaveData()
                        End If
                        If gSectionID = 0 Then
                            gSectionID = SaveSectionData(txtSectionCode.Text, txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))
                        End If
                        Dim frmItemSelect As New frmItemSelect
                        frmItemSelect.ShowDialog()
                        ' The item picked in frmItemSelect arrives through gItemID. Insert passes
                        ' 0 for the quote item ID and mode Insert, while Edit passes the row's IDs and
                        ' mode Edit.
                        Dim frmQuoteItemEdit As New frmQuoteItemEdit(gItemID, _
                                                                     0, gMode.Insert)
                        ' After the modal dialog closes, the grid is reloaded before the totals
                        ' are computed from it.
                        frmQuoteItemEdit.ShowDialog()
                        If gQuoteID <> 0 Then
                            PopulateItemsGrid(gQuoteID)
                            CalculateQuoteValueField(gQuoteID)
                            CalculateQuoteSectionSubTotal()
                        End If
                        ' QuoteSectionUpdate reads lblSubTotal, so it runs after the recalculation
                        ' calls above.
                        If gSectionID <> 0 Then
                            clsDatabaseFunctions.QuoteSectionUpdate(gSectionID, txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))
                        End If
                    Case "Edit"
                        If gCopyQuote = True Or gCopyQuoteWithItems = True Then
                            MsgBox("Please Save Quote first !", MsgBoxStyle.Information, "Save Quote")
                            Exit Sub
                        End If
                        If dgItems.Rows.Count <> 0 Then
                            If dgItems.ActiveRow IsNot Nothing AndAlso dgItems.ActiveRow.Cells(0).Value IsNot Nothing Then
                                ' The global gQuoteItemID comes from the first cell, while the
                                ' dialog gets the ItemID and QuoteItemID columns read by key.
                                gQuoteItemID = CLng(dgItems.ActiveRow.Cells(0).Value)
                                Dim frmQuoteItemEdit As New frmQuoteItemEdit(CLng((dgItems.ActiveRow.Cells("ItemID").Value).ToString), CLng((dgItems.ActiveRow.Cells("QuoteItemID").Value).ToString), gMode.Edit)
                                frmQuoteItemEdit.ShowDialog()
                            Else
                                ' The OkCancel buttons here are only informational; the result is
                                ' not read.
                                MsgBox("Need to select a record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                            End If
                        Else
                            MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                        End If
                        ' Refresh and section update run even when no dialog was shown, so a click
                        ' with nothing selected still rewrites the section subtotal.
                        If gQuoteID <> 0 Then
                            PopulateItemsGrid(gQuoteID)
                            CalculateQuoteValueField(gQuoteID)
                            CalculateQuoteSectionSubTotal()
                        End If
                        If gSectionID <> 0 Then
                            clsDatabaseFunctions.QuoteSectionUpdate(gSectionID, txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))
                        End If
                    Case "Delete"
                        If gCopyQuote = True Or gCopyQuoteWithItems = True Then
                            MsgBox("Please Save Quote first !", MsgBoxStyle.Information, "Save Quote")
                            Exit Sub
                        End If
                        Dim tmpQuoteItemID As Long
                        If dgItems.Rows.Count <> 0 Then
                            If dgItems.ActiveRow IsNot Nothing AndAlso dgItems.ActiveRow.Cells(0).Value IsNot Nothing Then
                                ' MsgBox returns a MsgBoxResult held as Object; only Ok deletes,
                                ' and Cancel falls through to the refresh below.
                                Dim tmpOK As Object = MsgBox("Are you sure you want to delete item?", MsgBoxStyle.OkCancel, "Delete Item")
                                Select Case tmpOK
                                    Case MsgBoxResult.Ok
                                        tmpQuoteItemID = CLng((dgItems.ActiveRow.Cells(0)).Value)
                                        clsDatabaseFunctions.QuoteItemDelete(tmpQuoteItemID)
                                End Select
                            Else
                                MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                            End If
                        Else
                            MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                        End If
                        ' After a delete, the grid, quote value and section subtotal are
                        ' recomputed so that the stored section matches the remaining items.
                        If gQuoteID <> 0 Then
                            PopulateItemsGrid(gQuoteID)
                            CalculateQuoteValueField(gQuoteID)
                            CalculateQuoteSectionSubTotal()
                        End If
                        If gSectionID <> 0 Then
                            clsDatabaseFunctions.QuoteSectionUpdate(gSectionID, txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))
                        End If

                    Case "Cancel"
                        Me.Close()
                End Select

            Case "Followup"
                Select Case e.Item.Text
                    Case "Email"
                        If gCopyQuote = True Then
                            MsgBox("Please Save Quote first !", MsgBoxStyle.Information, "Save Quote")
                            Exit Sub
                        End If
                        ' The followup is logged only when EmailFollowup reports success.
                        Dim blnOK As Boolean = EmailFollowup()
                        If blnOK Then
                            clsDatabaseFunctions.QuoteFollowupInsert(Date.Now.ToShortDateString, Date.Now.ToLongTimeString, "Email Followup was sent", gUsername, gQuoteID)
                        End If
                    Case "Phone"
                        If gCopyQuote = True Then
                            MsgBox("Please Save Quote first !", MsgBoxStyle.Information, "Save Quote")
                            Exit Sub
                        End If
                        ' A phone followup is logged at once, with no dialog, under the current
                        ' user and quote.
                        clsDatabaseFunctions.QuoteFollowupInsert(Date.Now.ToShortDateString, Date.Now.ToLongTimeString, "Phone Followup was sent", gUsername, gQuoteID)
                    Case "Edit"
                        If gCopyQuote = True Then
                            MsgBox("Please Save Quote first !", MsgBoxStyle.Information, "Save Quote")
                            Exit Sub
                        End If
                        If dgFollowup.Rows.Count <> 0 Then
                            If dgFollowup.ActiveRow IsNot Nothing AndAlso dgFollowup.ActiveRow.Cells(0).Value IsNot Nothing Then
                                ' The edit dialog reads its record ID from the global
                                ' gQuoteFollowupID, which must therefore be set before the dialog
                                ' is shown.
                                gQuoteFollowupID = CLng((dgFollowup.ActiveRow.Cells(0)).Value)
                                Dim frmQuoteFollowupEdit As New frmQuoteFollowupEdit()
                                frmQuoteFollowupEdit.ShowDialog()
                            Else
                                MsgBox("Need to select a record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                            End If
                        Else
                            MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                        End If
                    Case "Delete"
                        If gCopyQuote = True Then
                            MsgBox("Please Save Quote first !", MsgBoxStyle.Information, "Save Quote")
                            Exit Sub
                        End If
                        Dim tmpQuoteFollowupID As Long
                        If dgFollowup.Rows.Count <> 0 Then
                            If dgFollowup.ActiveRow IsNot Nothing AndAlso dgFollowup.ActiveRow.Cells(0).Value IsNot Nothing Then
                                Dim tmpOK As Object = MsgBox("Are you sure you want to delete followup?", MsgBoxStyle.OkCancel, "Delete Followup")
                                Select Case tmpOK
                                    Case MsgBoxResult.Ok
                                        tmpQuoteFollowupID = CLng((dgFollowup.ActiveRow.Cells(0)).Value)
                                        clsDatabaseFunctions.QuoteFollowupDelete(tmpQuoteFollowupID)
                                End Select
                            Else
                                MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                            End If
                        Else
                            MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                        End If
                    Case "Cancel"
                        Me.Close()
                End Select
                ' After any Followup action, including Cancel, the grid is reloaded when a saved
                ' quote exists.
                If gQuoteID <> 0 Then
                    PopulateFollowupGrid(gQuoteID)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Deletes every section that GetEmptyQuoteSection returns and drops their IDs from
    ''' m_SectionArrLst. Any exception is swallowed, so a failure part way leaves the earlier rows
    ''' deleted and the later ones in place.
    ''' </summary>
    Private Sub CleanQuoteSection()
        Dim Ds As DataSet = Nothing
        Try
            Ds = clsDatabaseFunctions.GetEmptyQuoteSection
            If Ds IsNot Nothing Then
                If Ds.Tables(0).Rows.Count > 0 Then
                    For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
                        clsDatabaseFunctions.QuoteSectionDelete(Ds.Tables(0).Rows(i)("SectionID"))
                        ' ArrayList.Remove compares with Equals, so this matches only IDs stored
                        ' in the list as boxed Long values; removing an absent value does nothing.
                        m_SectionArrLst.Remove(CLng(Ds.Tables(0).Rows(i)("SectionID")))
                    Next
                End If
            End If
        Catch exp As Exception

        End Try

    End Sub

    Private Sub ChilkatEmail()

    End Sub

    ''' <summary>
    ''' Saves the current section on its own. It requires a saved quote, a section name and at least
    ''' one grid row, inserts when gSectionID is 0 and otherwise updates using the subtotal in
    ''' lblSubTotal.
    ''' </summary>
    Private Sub btnSaveSection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSection.Click
        HideStatus()
        If gQuoteID = 0 Then
            MsgBox("Please save Quote first", MsgBoxStyle.Information, "Navigate Section")
            Exit Sub
        End If
        ' Unlike the Items Insert check, this length is not trimmed.
        If txtSectionDesc.Text.Length = 0 Then
            MsgBox("Please enter Section Name !")
            Exit Sub
        End If
        If dgItems.Rows.Count = 0 Then
            MsgBox("You have not selected any iems !")
            Exit Sub
        End If
        ' A new section ID is stored in gSectionID, so later item actions attach to this section.
        If gSectionID = 0 Then
            gSectionID = SaveSectionData(txtSectionCode.Text, txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))
        Else
            Dim blnOK As Boolean
            Try
                blnOK = clsDatabaseFunctions.QuoteSectionUpdate(gSectionID, txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(lblSubTotal.Text))
                If blnOK Then
                    lblQuoteMsg.Text = "Section has been updated"
                    lblQuoteMsg.Visible = True
                End If
            Catch exp As Exception
                lblQuoteMsg.Text = "Section cannot be updated: " & exp.Message
                lblQuoteMsg.Visible = True
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Clicking the grid selects the Explorer Bar group that matches the active tab: index 1 for
    ''' Items and index 2 for Followup. This relies on the groups' order in uebQuote.
    ''' </summary>
    Private Sub dgItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgItems.Click
        Select Case tabQuote.ActiveTab.Key

            Case "Items"
                uebQuote.Groups(1).Selected = True
            Case "Followup"
                uebQuote.Groups(2).Selected = True
        End Select
    End Sub

    ''' <summary>
    ''' Repeats the group selection on cell activation, so moving through cells with the keyboard
    ''' keeps the action list in step with the tab.
    ''' </summary>
    Private Sub dgItems_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgItems.AfterCellActivate
        Select Case tabQuote.ActiveTab.Key

            Case "Items"
                uebQuote.Groups(1).Selected = True
            Case "Followup"
                uebQuote.Groups(2).Selected = True
        End Select
    End Sub

End Class
