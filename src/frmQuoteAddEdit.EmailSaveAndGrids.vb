' Builds and opens Outlook email drafts for a quote and its follow-up, saves quote and section
' records and reads back their IDs, and fills the item grid, the follow-up grid and the drop-downs
' on the quote form. Email bodies go from GetQuoteEmailBody or GetFollowupEmailBody through
' GetQuoteBodyText into GetEmailSignature. That method loads an HTML signature file named in
' configuration, and ParseContents merges the body and the employee details into it. Section saves
' share m_SectionArrLst and m_intCurrentSectionIndex with RefreshSectionCounter, which resets the
' counter to the first section. PopulateItemsGrid adds a Tax Amount column, and
' dgItems_InitializeRow fills it for each row as the grid binds.
#Region "Imports"

Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports System.Text
Imports System.Windows.Forms

#End Region

#Region "Class frmQuoteAddEdit"

Partial Public Class frmQuoteAddEdit
    Inherits System.Windows.Forms.Form

    ' ********************************************************************************************************
    '   PRIVATE CLASS VARIABLES
    ' ********************************************************************************************************
#Region "Class Variables"

#End Region

#Region "Outlook Functions"

    ''' <summary>
    ''' Returns True only after the mail item is built, saved and shown. It returns False when
    ''' either Try block catches an error, after showing a message box.
    ''' </summary>
    Private Function EmailQuote() As Boolean
        ' The body is built before Outlook is touched, so it reflects the customer name fields as
        ' they are when the method is called.
        Dim strEmailBody As String = GetQuoteEmailBody()

        Try
            Me.Cursor = Cursors.WaitCursor
            ' CheckOutlook must run before CreateItem because moApp is used straight after it. A
            ' failure here or in CreateItem goes to the outer Catch, which reports the exception
            ' text.
            CheckOutlook()

            oEmail = moApp.CreateItem(Outlook.OlItemType.olMailItem)
            Try
                With oEmail
                    .To() = txtEmail.Text
                    .Subject() = ApplicationVariables.gQuoteFileName
                    .BodyFormat() = Outlook.OlBodyFormat.olFormatHTML
                    .HTMLBody() = GetQuoteBodyText(strEmailBody)
                    .Importance = Outlook.OlImportance.olImportanceHigh
                    .ReadReceiptRequested = True
                    ' Any exception from this With block goes to the inner Catch, which always
                    ' shows the missing-attachment message. That includes a failing
                    ' Attachments.Add when the PDF named after gQuoteFileName is not in
                    ' ReportPDFPath.
                    .Recipients.ResolveAll()
                    ' attached report to email
                    .Attachments.Add(Me.ReportPDFPath & "\" & ApplicationVariables.gQuoteFileName & ".pdf")
                    ' Save stores the item before Display opens it for the user, so the message is
                    ' never sent from here. The user sends it from the Outlook window.
                    .Save()
                    .Display()
                End With
                Return True
            Catch ex As Exception
                ' Assigning the function name sets the return value, and execution then falls
                ' through to Finally and out with False.
                EmailQuote = False
                MsgBox("Quote email attachment file does not exist.", MsgBoxStyle.Exclamation, "Error")
            End Try
        Catch ex As Exception
            EmailQuote = False
            MsgBox("Error Email: " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            ' The Finally block restores the cursor whether the draft opened, failed on the item,
            ' or failed on Outlook itself.
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' The body text passes through unchanged when the signature file is empty or unreadable.
    ''' Otherwise it ends up inside the merged signature HTML.
    ''' </summary>
    Private Function GetQuoteBodyText(ByVal content As String) As String
        Dim strBody As StringBuilder = New StringBuilder
        strBody.Append(GetEmailSignature(content))
        Return strBody.ToString
    End Function

    ''' <summary>
    ''' Reads the signature file path from column 1 of the first row of the "Email Signature"
    ''' configuration entry.
    ''' </summary>
    Private Function GetEmailSignature(ByVal content As String) As String
        Dim dsSignatureConfig As DataSet = clsDatabaseFunctions.ConfigurationGetDataset("Email Signature", "", "")
        Dim strFullpath As String
        Dim strContent As String
        If dsSignatureConfig.Tables(0).Rows.Count > 0 Then
            strFullpath = dsSignatureConfig.Tables(0).Rows(0).Item(1)
            strContent = GetFileContents(strFullpath)
            ' An empty result from GetFileContents means the file was missing, unreadable or
            ' blank, so the plain body is returned without a signature.
            If strContent = "" Then
                Return content
            End If
            Return ParseContents(strContent, content)
        Else
            ' With no configuration row the result is an empty string, so the HTMLBody set by
            ' either email method is empty.
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Reads the whole file as text. Callers treat an empty result as "no usable file".
    ''' </summary>
    Public Function GetFileContents(ByVal FullPath As String) As String
        ' Opens a file and returns the text within.
        Try
            Dim strContents As String
            Dim objReader As System.IO.StreamReader
            objReader = New System.IO.StreamReader(FullPath)
            strContents = objReader.ReadToEnd()
            objReader.Close()
            Return strContents
        Catch ex As Exception
            ' On any read failure an empty string is returned in place of the file text.
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' StringBuilder.Replace swaps every occurrence of each token, so a template that repeats a
    ''' merge field gets every copy filled.
    ''' </summary>
    Private Function ParseContents(ByVal contents As String, ByVal strBody As String) As String
        ' replace merge fields with real data
        Dim strbContents As New StringBuilder(contents)
        Dim strbEmployeeName As New StringBuilder
        strbEmployeeName.Append("<font style='font-family: tahoma;font-size: 10pt'>" & Me.cmbEmployeeFirstName.Text & " " & Me.txtEmployeeLastName.Text & "</font>")
        Dim strbEmployeePosition As New StringBuilder
        strbEmployeePosition.Append("<font style='font-family: tahoma;font-size: 10pt'>" & Me.employeePosition & "</font>")
        ' The message body goes in first, so tokens that appear inside the body text are also
        ' replaced by the lines that follow.
        strbContents.Replace("!MessageBody!", strBody)
        strbContents.Replace("!EmployeeName!", strbEmployeeName.ToString)
        ' The token must match the template spelling exactly, "!EmploayeePosition!", or the
        ' position is not merged.
        strbContents.Replace("!EmploayeePosition!", strbEmployeePosition.ToString)
        ' The literal address in the template is swapped for the current employee's address.
        strbContents.Replace("employee@company.example", Me.employeeEmail)
        ' The qualifications token is always removed, leaving nothing in its place.
        strbContents.Replace("!EmployeeQualifications!", "")

        ' return the replaced contents
        Return strbContents.ToString
    End Function

    ''' <summary>
    ''' Produces HTML fragments joined by &lt;br&gt; tags, each line in Tahoma 10pt, addressed with
    ''' the customer first and last name fields.
    ''' </summary>
    Private Function GetQuoteEmailBody() As String
        Dim s As New StringBuilder
        s.Append("<font style='font-family: tahoma;font-size: 10pt'>Dear " & Me.cmbCustomerFirstName.Text & " " & Me.txtCustomerLastName.Text & "</font>,")
        s.Append("<br>")
        s.Append("<br>")
        s.Append("<font style='font-family: tahoma;font-size: 10pt'>Thank you for the opportunity to quote on your requirements.</font>")
        s.Append("<br>")
        s.Append("<font style='font-family: tahoma;font-size: 10pt'>Please refer to the attached quote.</font>")
        s.Append("<br>")
        s.Append("<font style='font-family: tahoma;font-size: 10pt'>Please do not hesitate to contact me for further information.</font>")
        s.Append("<br>")
        s.Append("<font style='font-family: tahoma;font-size: 10pt'>Thanks</font>")
        Return s.ToString
    End Function

    ''' <summary>
    ''' Works like EmailQuote but attaches no file. It returns True once the draft is displayed, and
    ''' False with a message box on any caught error.
    ''' </summary>
    Private Function EmailFollowup() As Boolean
        Dim strEmailBody As String = GetFollowupEmailBody()

        Try
            Me.Cursor = Cursors.WaitCursor
            CheckOutlook()

            oEmail = moApp.CreateItem(Outlook.OlItemType.olMailItem)
            Try
                With oEmail
                    .To() = txtEmail.Text
                    ' The subject joins the quote number, the customer combo text and the quote
                    ' description with " - " separators.
                    .Subject() = "Followup on Quote No. " & txtQuoteNo.Text & " - " & Me.cmbCustomer.Text & " - " & txtQuoteDescription.Text
                    .BodyFormat() = Outlook.OlBodyFormat.olFormatHTML
                    .HTMLBody = GetQuoteBodyText(strEmailBody)
                    .Importance = Outlook.OlImportance.olImportanceHigh
                    .ReadReceiptRequested = True
                    .Recipients.ResolveAll()
                    .Save()
                    .Display()
                End With
                Return True
            Catch ex As Exception
                ' Any failure while the item is filled, saved or displayed lands here and shows
                ' the "File does not exist" box.
                EmailFollowup = False
                MsgBox("File does not exist", MsgBoxStyle.Exclamation, "Cannot email")
            End Try
        Catch ex As Exception
            EmailFollowup = False
            MsgBox("Error Email: " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Function GetFollowupEmailBody() As String
        Dim s As New StringBuilder
        s.Append("<font style='font-family: tahoma;font-size: 10pt'>Dear " & Me.cmbCustomerFirstName.Text & " " & Me.txtCustomerLastName.Text & "</font>,")
        s.Append("<br>")
        s.Append("<br>")
        s.Append("<font style='font-family: tahoma;font-size: 10pt'>Just a quick follow-up on the quote I have presented to you.</font>")
        s.Append("<br>")
        s.Append("<font style='font-family: tahoma;font-size: 10pt'>Your feedback will be greatly appreciated.</font>")
        s.Append("<br>")
        s.Append("<font style='font-family: tahoma;font-size: 10pt'>Please do not hesitate to contact me for further information.</font>")
        s.Append("<br>")
        s.Append("<font style='font-family: tahoma;font-size: 10pt'>Thanks</font>")
        Return s.ToString
    End Function

#End Region

    ''' <summary>
    ''' Inserts the quote from the form fields, then looks the record up by quote number to return
    ''' its ID. The result is 0 when the lookup finds no row or throws, because the Catch is empty
    ''' and a Long starts at 0.
    ''' </summary>
    Private Function SaveData() As Long
        Dim lngQuoteID As Long
        ' store the quote
        clsDatabaseFunctions.QuoteInsert(Me.txtQuoteNo.Text, _
                                            Me.txtQuoteDescription.Text, _
                                            Me.cmbQuoteDate.Value, _
                                            Me.txtMessage.Text, _
                                            True, _
                                            True, _
                                            Me.chkQuoteIsVerbal.Checked, _
                                            Me.txtGST.Value, _
                                            Me.txtFreight.Value, _
                                            Me.cmbStage.Value, _
                                            Me.txtProfIndemnity.Text, _
                                            Me.txtCurrencyVariation.Text, _
                                            Me.cmbTradingName.Value, _
                                            Me.cmbPayment.Value, _
                                            Me.cmbReferral.Value, _
                                            Me.txtLostTo.Text, _
                                            Me.cmbCustomer.Value, _
                                            Me.cmbCustomerFirstName.Value, _
                                            Me.cmbEmployeeFirstName.Value, _
                                            True)

        ' get the ID of record inserted
        Try
            Dim dsQuoteID As New qvwGetQuoteIDDataSet
            Dim adQuoteID As New qvwGetQuoteIDDataAdapter
            ' The lookup is by txtQuoteNo.Text, so the ID returned is that of the first matching
            ' row the view gives back.
            adQuoteID.Fill(dsQuoteID, Me.txtQuoteNo.Text, True)
            If dsQuoteID.Tables(0).Rows.Count > 0 Then
                lngQuoteID = dsQuoteID.Tables(0).Rows(0).Item(0)
            End If
        Catch ex As Exception
        End Try

        Return lngQuoteID
    End Function

    ''' <summary>
    ''' Inserts a section, then fetches its ID by section code. The ID is appended to
    ''' m_SectionArrLst, and the current index and status label are updated. On an error it logs to
    ''' the Application event log and returns whatever ID was read, 0 if none.
    ''' </summary>
    Private Function SaveSectionData(ByVal strSectionCode As String, ByVal strSectionDesc As String, ByVal decSubTotal As Decimal) As Long
        Dim lngSectionID As Long
        ' store the section
        clsDatabaseFunctions.QuoteSectionInsert(strSectionCode, strSectionDesc, Convert.ToDouble(decSubTotal))

        ' get the ID of record inserted
        Try
            Dim datQuoteSection As New vwSectionByCodeDataSet
            Dim adptQuoteSection As New vwSectionByCodeDataAdapter
            ' Takes column 0 of the first row the view returns for this code as the new section
            ' ID.
            adptQuoteSection.Fill(datQuoteSection, strSectionCode)
            ' get most recent section number
            If datQuoteSection.Tables(0).Rows.Count > 0 Then
                ' Worked example of the counter: with two IDs stored and the index at 1, adding a
                ' third makes the index 2, which is below the count of 3 and stays. With the index
                ' already at 2 it would become 3, equal to the count, and is clamped back to 2,
                ' the last section.
                lngSectionID = datQuoteSection.Tables(0).Rows(0).Item(0)
            End If

            ' add section ID to section array
            m_SectionArrLst.Add(lngSectionID)
            ' increment current section number by 1
            m_intCurrentSectionIndex += 1
            ' update section number on form
            Me.lblSectionStatus.Text = "Section " & m_SectionArrLst.Count.ToString & " of " & _
                                            m_SectionArrLst.Count.ToString()
            ' check number of sections created
            If m_intCurrentSectionIndex = m_SectionArrLst.Count Then
                ' change to last section
                m_intCurrentSectionIndex = (m_SectionArrLst.Count - 1)
            End If
            Return lngSectionID
        Catch ex As Exception
            clsGeneralMethods.WriteToEventLog("SaveSectionData", ex.Message, EventLogEntryType.Information, "Application")
        End Try
        Return lngSectionID
    End Function

    'setup section ID array and current section counter
    Private Function RefreshSectionCounter() As Object
        Dim lngSectionID As Long
        Try
            ' Points the counter back at the first section. The label says "Section 1 of N" even
            ' when N is 0. The function always returns 0, since lngSectionID is never assigned.
            Me.lblSectionStatus.Text = "Section 1 of " & Me.m_SectionArrLst.Count.ToString
            Me.m_intCurrentSectionIndex = 0
        Catch ex As Exception
            clsGeneralMethods.WriteToEventLog("SaveSectionData", ex.Message, EventLogEntryType.Information, "Application")
        End Try
        Return lngSectionID
    End Function

    ''' <summary>
    ''' The update uses gSectionID, txtSectionDesc and lblSubTotal from the form, not the arguments.
    ''' The returned ID comes from a lookup by txtSectionCode.Text and is 0 when nothing matches or
    ''' the lookup fails.
    ''' </summary>
    Private Function UpdateQuoteSection(ByVal longSectionID As Long, ByVal strDesc As String, ByVal decSubTotal As Decimal) As Long
        Dim lngSectionID As Long
        ' store the section
        clsDatabaseFunctions.QuoteSectionUpdate(ApplicationVariables.gSectionID, Me.txtSectionDesc.Text, clsGeneralMethods.ConvertToDecimal(Me.lblSubTotal.Text))

        ' get the ID of record updated
        Try
            Dim datQuoteSection As New vwSectionByCodeDataSet
            Dim adptQuoteSection As New vwSectionByCodeDataAdapter
            ' Errors from this lookup are logged under the "SaveSectionData" source name, the same
            ' as the insert path.
            adptQuoteSection.Fill(datQuoteSection, Me.txtSectionCode.Text)
            If datQuoteSection.Tables(0).Rows.Count > 0 Then
                lngSectionID = datQuoteSection.Tables(0).Rows(0).Item(0)
            End If
        Catch ex As Exception
            clsGeneralMethods.WriteToEventLog("SaveSectionData", ex.Message, EventLogEntryType.Information, "Application")
        End Try
        Return lngSectionID
    End Function

    ''' <summary>
    ''' Fills three form fields from configuration. A field whose key has no row keeps its current
    ''' value. Any exception stops the remaining lookups without a message.
    ''' </summary>
    Private Sub SetConfigValues()
        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.ConfigurationGetDataset("Professional Indemnity", "", "")
            If ds.Tables(0).Rows.Count > 0 Then
                Me.txtProfIndemnity.Text = ds.Tables(0).Rows(0).Item("ConfigurationValue")
            End If

            ds = clsDatabaseFunctions.ConfigurationGetDataset("Currency Variation", "", "")
            If ds.Tables(0).Rows.Count > 0 Then
                Me.txtCurrencyVariation.Text = ds.Tables(0).Rows(0).Item("ConfigurationValue")
            End If

            ds = clsDatabaseFunctions.ConfigurationGetDataset("Freight", "", "")
            If ds.Tables(0).Rows.Count > 0 Then
                ' Freight is rounded to two decimals before display, so a stored 15.678 shows as
                ' 15.68. A value that does not convert to Double throws and is swallowed by the
                ' Catch.
                Me.txtFreight.Text = Math.Round(Convert.ToDouble(ds.Tables(0).Rows(0).Item("ConfigurationValue")), 2)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Selects the employee contact linked to userID. It must run after PopulateEmployeeFirstName
    ''' has bound the combo, so the value it sets is one of the bound rows.
    ''' </summary>
    Private Sub SetEmployeeComboValue()
        Dim dsContact As DataSet = clsDatabaseFunctions.QuoteUserContactGetDatasetByUserID(userID)
        If Not dsContact Is Nothing Then
            If dsContact.Tables(0).Rows.Count > 0 Then
                Me.cmbEmployeeFirstName.Value = dsContact.Tables(0).Rows(0).Item("ContactID")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds the quote's items to dgItems. When gSectionID is non-zero, rows from other sections
    ''' are removed first, so only that section's items show.
    ''' </summary>
    Private Sub PopulateItemsGrid(ByVal lngQuoteID As String)
        ' get the data for the grid
        Dim dsQuoteItem As DataSet = clsDatabaseFunctions.QuoteItemGetByQuoteIDDataset(lngQuoteID)
        ' add new column to hold tax amount
        dsQuoteItem.Tables(0).Columns.Add("Tax Amount")
        ' if searching for a section - return only those items in the section

        If ApplicationVariables.gSectionID <> 0 Then
            Dim intIndex As Integer = 0
            ' The For bound is fixed when the loop starts, so removals make it overshoot. The
            ' guard below exits once the index passes the shrinking row count. Example with
            ' section IDs 5, 7, 5 and gSectionID 5: index 1 is removed and stepped back to 0, the
            ' next pass checks the new row 1 (a 5), and index 2 then exits.
            For intIndex = 0 To dsQuoteItem.Tables(0).Rows.Count - 1
                ' stop once the end of the shrinking row collection is reached
                If intIndex > dsQuoteItem.Tables(0).Rows.Count - 1 Then
                    Exit For
                End If
                ' does the quoteSectionID of the record match the passed in one?
                If dsQuoteItem.Tables(0).Rows(intIndex).Item("QuoteSectionID") <> ApplicationVariables.gSectionID Then
                    ' remove the current row
                    dsQuoteItem.Tables(0).Rows.RemoveAt(intIndex)
                    ' decrement the loop counter so the second row isn't skipped
                    intIndex -= 1
                End If
            Next
        End If

        ' Binding raises InitializeLayout and then InitializeRow for each row, which fills the Tax
        ' Amount column added above.
        Me.dgItems.DataSource = dsQuoteItem
        Me.dgItems.DataBind()
    End Sub

    ''' <summary>
    ''' The column keys must exist in the bound table, or the Columns indexer throws. The ID columns
    ''' are hidden but stay in the data source.
    ''' </summary>
    Private Sub dgItems_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgItems.InitializeLayout
        Me.dgItems.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' hide any columns
        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemID").Hidden = True
        Me.dgItems.DisplayLayout.Bands(0).Columns("ItemID").Hidden = True
        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteID").Hidden = True
        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteSectionID").Hidden = True
        Me.dgItems.DisplayLayout.Bands(0).Columns("LeadTimeID").Hidden = True
        ' set up display options
        Me.dgItems.DisplayLayout.Bands(0).Columns("ItemCode").Header.Caption = "Item No"
        Me.dgItems.DisplayLayout.Bands(0).Columns("ItemCode").Width = 80

        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemDescription").Header.Caption = "Description"
        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemDescription").Width = 250

        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemPrice").Header.Caption = "Unit Price"
        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemPrice").Format = "c"
        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemPrice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemTotalPrice").Header.Caption = "Total Price"
        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemTotalPrice").Format = "c"
        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemTotalPrice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemQty").Header.Caption = "QTY"
        Me.dgItems.DisplayLayout.Bands(0).Columns("QuoteItemQty").Width = 40

        Me.dgItems.DisplayLayout.Bands(0).Columns("WarrantyDescription").Header.Caption = "Warranty"

        Me.dgItems.DisplayLayout.Bands(0).Columns("LeadTimeDescription").Header.Caption = "Est. Lead Time"

    End Sub

    ''' <summary>
    ''' Tax is price times taxPercentage over 100, times quantity. A price of 100 at 10 percent with
    ''' a quantity of 3 gives 30.
    ''' </summary>
    Private Sub dgItems_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgItems.InitializeRow
        e.Row.Cells("Tax Amount").Value() = (((e.Row.Cells("QuoteItemPrice").Value * Me.taxPercentage) / 100) * e.Row.Cells("QuoteItemQty").Value)
    End Sub

    ''' <summary>
    ''' Replaces dgFollowup's data with every follow-up stored for the quote ID.
    ''' </summary>
    Private Sub PopulateFollowupGrid(ByVal intQuoteID As String)
        Me.dgFollowup.DataSource = clsDatabaseFunctions.QuoteFollowupGetDatasetByQuoteID(intQuoteID)
        Me.dgFollowup.DataBind()
    End Sub

    ''' <summary>
    ''' Hides the key columns and sets the headers. The keys must match the column names returned by
    ''' QuoteFollowupGetDatasetByQuoteID.
    ''' </summary>
    Private Sub dgFollowup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgFollowup.InitializeLayout
        Me.dgFollowup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' hide any columns
        Me.dgFollowup.DisplayLayout.Bands(0).Columns("QuoteFollowupID").Hidden = True
        Me.dgFollowup.DisplayLayout.Bands(0).Columns("QuoteID").Hidden = True
        ' set up display options
        Me.dgFollowup.DisplayLayout.Bands(0).Columns("QuoteFollowupDate").Header.Caption = "Date"
        Me.dgFollowup.DisplayLayout.Bands(0).Columns("QuoteFollowupTime").Header.Caption = "Time"
        Me.dgFollowup.DisplayLayout.Bands(0).Columns("QuoteFollowupNote").Header.Caption = "Note"
        Me.dgFollowup.DisplayLayout.Bands(0).Columns("QuoteFollowupPerson").Header.Caption = "Username"
    End Sub

    Private Sub PopulateComboBoxes()
        PopulateTradingName()
        PopulateEmployeeFirstName()
        ' The order matters: the employee combo must be bound before SetEmployeeComboValue sets
        ' its value, and that value replaces the contactID set during binding.
        SetEmployeeComboValue()
        PopulateCustomer()
        PopulateStage()
        PopulatePayment()
        PopulateReferral()
    End Sub

    ''' <summary>
    ''' Binds the trading names for companyID with TradingNameID as the value and
    ''' TradingNameDescription as the shown text.
    ''' </summary>
    Private Sub PopulateTradingName()
        ' get data
        Dim dsTradingName As DataSet = clsDatabaseFunctions.TradingNamesGetDataset(companyID)
        ' bind the dropdown
        Me.cmbTradingName.DataSource = dsTradingName
        Me.cmbTradingName.ValueMember = "TradingNameID"
        Me.cmbTradingName.DisplayMember = "TradingNameDescription"
        Me.cmbTradingName.DataBind()
        ' set the value of the combo to the first row in the dataset
        If dsTradingName.Tables(0).Rows.Count > 0 Then
            ' Preselects the first trading name, reading column 0, so a quote has a trading name
            ' unless the list is empty.
            Me.cmbTradingName.Value = dsTradingName.Tables(0).Rows(0).Item(0)
        End If

    End Sub


    ''' <summary>
    ''' Hides the ID column and renames the code and description headers in the drop-down list.
    ''' </summary>
    Private Sub cmbTradingName_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbTradingName.InitializeLayout
        Me.cmbTradingName.DisplayLayout.Bands(0).Columns("TradingNameID").Hidden = True
        Me.cmbTradingName.DisplayLayout.Bands(0).Columns("TradingNameCode").Header.Caption = "Code"
        Me.cmbTradingName.DisplayLayout.Bands(0).Columns("TradingNameDescription").Header.Caption = "Trading Name"
    End Sub

    ''' <summary>
    ''' When the company has no contacts the combo keeps whatever source and value it had before,
    ''' because the binding is skipped.
    ''' </summary>
    Private Sub PopulateEmployeeFirstName()
        Dim dsContact As DataSet = clsDatabaseFunctions.ContactGetDatasetByCompanyID(companyID)
        ' bind the dropdown (only if data is returned)
        If dsContact.Tables(0).Rows.Count > 0 Then

            Me.cmbEmployeeFirstName.DataSource = dsContact
            Me.cmbEmployeeFirstName.ValueMember = "ContactID"
            Me.cmbEmployeeFirstName.DisplayMember = "ContactFirstName"
            Me.cmbEmployeeFirstName.DataBind()
            ' Defaults to contactID. PopulateComboBoxes then calls SetEmployeeComboValue, which
            ' can replace it with the contact linked to the user.
            Me.cmbEmployeeFirstName.Value = Me.contactID
        End If
    End Sub
#Region "Outlook Properties"

#End Region

End Class

#End Region
