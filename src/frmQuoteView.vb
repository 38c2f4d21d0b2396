' Lists saved quotes in a filterable Infragistics grid and lets the user create, edit, copy,
' preview, delete or email the selected quote. Every grid refresh goes through PopulateDG, which
' reads the current filter controls. Actions that open another form first write the quote ID and
' mode flags into the shared ApplicationVariables, then show that form as a modal dialog. The
' email paths copy one quote's row into the form's private fields. The body, signature and subject
' builders read those fields, and the draft mail is then handed to an Outlook instance obtained by
' CheckOutlook.
Imports System.Text
Imports System.IO
Imports Microsoft.Office.Interop

Public Class frmQuoteView

    ''' <summary>
    ''' Outlook instance used to create mail items; CheckOutlook assigns it before each email is
    ''' built.
    ''' </summary>
    Private WithEvents moApp As Microsoft.Office.Interop.Outlook.Application

    ''' <summary>
    ''' Current draft mail item, set to Nothing once the draft has been saved and displayed.
    ''' </summary>
    Private oEmail As Outlook.MailItem
    ''' <summary>
    ''' True when CheckOutlook started Outlook itself, False when it attached to an instance that
    ''' was already running.
    ''' </summary>
    Private mbKillMe As Boolean = True

    ''' <summary>
    ''' Form whose window state and height size this form in Load.
    ''' </summary>
    Private m_frmParent As Form

    ''' <summary>
    ''' Quote and contact details copied from the selected quote's row by the two email actions,
    ''' then read by the body, signature and subject builders, so they must be filled before
    ''' EmailQuote or EmailFollowup runs.
    ''' </summary>
    Private QuoteNo As String
    Private QuoteDescription As String
    Private QuoteCustomer As String
    Private EmployeeFirstName As String
    Private EmployeeLastName As String
    Private EmployeeEmail As String
    Private EmployeePosition As String
    Private CustomerFirstName As String
    Private CustomerLastName As String
    Private CustomerEmail As String

    ''' <summary>
    ''' Keeps the caller's form so Load can match its window state and height; Load reads this
    ''' reference, so the form is expected to be built through this constructor.
    ''' </summary>
    Public Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_frmParent = frm

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Form Events"

    ''' <summary>
    ''' Sizes the grid from the parent form, sets the default date range and runs the first search.
    ''' The grid is filled before the stage list is bound, so the first search passes whatever text
    ''' the stage combo holds at that moment.
    ''' </summary>
    Private Sub frmQuoteView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            ' Grid height is the parent height less the filter group box and a 130-pixel margin,
            ' e.g. 800 − 150 − 130 = 520.
            Me.dg.Size = New Size(dg.Size.Width, m_frmParent.Size.Height - Me.UltraGroupBox1.Height - 130)
            ' Puts the navigator 5 pixels below the grid's bottom edge so it moves with the grid's
            ' new height.
            Me.gridNav.Location = New Point(Me.dg.Location.X, Me.dg.Location.Y + Me.dg.Height + 5)
        Else
            ' Only the window state differs between the two branches; the grid and navigator are
            ' laid out the same way.
            Me.WindowState = FormWindowState.Normal
            Me.dg.Size = New Size(dg.Size.Width, m_frmParent.Size.Height - Me.UltraGroupBox1.Height - 130)
            Me.gridNav.Location = New Point(Me.dg.Location.X, Me.dg.Location.Y + Me.dg.Height + 5)
        End If
        ' Defaults the search to start one month before today, so the first load shows only recent
        ' quotes.
        cmbFrom.Value = DateTime.Now.AddMonths(-1)

        PopulateDG(Me.txtQuoteNo.Text, Me.txtCustomer.Text, Me.txtFirstName.Text, Me.txtLastName.Text, Me.cmbStage.Text, CDate(Me.cmbFrom.Value), CDate(Me.cmbTo.Value), Me.txtItemCode.Text, Me.txtItemDesc.Text)
        PopulateComboBoxes()
    End Sub

#End Region

#Region "Email Functions"

    '' Check if Outlook is available
    Private Sub CheckOutlook()

        '' Check if Outlook is open...
        '' Need to set a reference to Outlook via Table -> References...
        '' Select "Microsoft Outlook 9.0 Object Library"

        Try
            ' Check whether there is an Outlook process running. 
            moApp = GetObject(, "Outlook.Application")

            ' If so, then use that instance of Outlook. 
            mbKillMe = False
        Catch ex As Exception
            ' If not, then create a new instance of Outlook 
            ' and set the AutoQuit property to True.

            ' If we don't check first, autoquit will apply to any Outlook instance, 
            ' even if it was running before DCOM called this code. 
            If moApp Is Nothing Then
                ' Starts a new Outlook process because GetObject found none to attach to.
                moApp = New Outlook.Application
                ' Set this to true so that we know to force a quit when we're 
                ' finished with the Outlook object. 
                mbKillMe = True
                ' Lets pending window messages run while the new Outlook process starts.
                Application.DoEvents()
            End If

            ' Create a new instance of Outlook.
            moApp = New Outlook.Application
            ' Whichever path the catch takes, moApp ends up holding a newly created instance and
            ' the flag says it was started here.
            mbKillMe = True
        End Try


        '' Check if Outlook is available
        If moApp Is Nothing Then
            ' Only reached if moApp is still Nothing after both attempts.
            MessageBox.Show("Outlook is not installed or available.", _
                "SampleUser's Outlook FAQ", _
                MessageBoxButtons.OK)
        Else
            '' Outlook is available so do your logic here...
        End If

    End Sub

#End Region

#Region "DataGrid Functions"

    ''' <summary>
    ''' Runs one search and binds the result to the grid. The item-code and item-description filters
    ''' choose the query; all other filters are passed to both.
    ''' </summary>
    Private Sub PopulateDG(ByVal strQuoteNo As String, ByVal strCustomer As String, ByVal strCustomerFirstName As String, ByVal strCustomerLastName As String, ByVal strStage As String, ByVal dtFrom As Date, ByVal dtTo As Date, ByVal strItemCode As String, ByVal strItemDesc As String)
        Dim ds As DataSet = Nothing
        ' The choice reads the text boxes, not the strItemCode and strItemDesc arguments, and
        ' trims them first, so a code of only spaces still selects the query without item
        ' arguments.
        If Me.txtItemCode.Text.Trim.Length = 0 And Me.txtItemDesc.Text.Trim.Length = 0 Then
            ds = clsDatabaseFunctions.QuoteActiveGetDataset(strQuoteNo, strCustomer, strCustomerFirstName, strCustomerLastName, strStage, dtFrom, dtTo)
        Else
            ds = clsDatabaseFunctions.QuoteGetDataset(strQuoteNo, strCustomer, strCustomerFirstName, strCustomerLastName, strStage, dtFrom, dtTo, strItemCode, strItemDesc)
        End If

        dg.DataSource = ds
        dg.DataBind()

        ' Hides the paging navigator when the search returns no rows.
        If ds.Tables(0).Rows.Count > 0 Then
            gridNav.Visible = True
        Else
            gridNav.Visible = False
        End If

        ' Gives the navigator this grid to page through each time it is refilled.
        gridNav.MyGrid = dg

    End Sub

    ''' <summary>
    ''' Runs when the grid's layout is set up after binding. It hides internal ID and detail columns
    ''' and renames the rest. Hidden columns stay in the rows, so handlers can still read them.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

        ' The columns are looked up by name, so both search queries must return these column
        ' names.
        dg.DisplayLayout.Bands(0).Columns("QuoteID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("QuoteMessage").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("QuoteColourLetterHead").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("QuotePrintTermsConditions").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("QuoteIsVerbal").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("QuoteIsActive").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("QuoteProfIndemnity").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("QuoteCurrencyVariation").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PaymentDescription").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("ReferralDescription").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("QuoteLostTo").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("QuoteGST").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("QuoteFreight").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("TradingNameDescription").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("qQuoteCustomerCompanyCompanyID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("qCustomerContactContactID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("qEmployeeContactContactID").Hidden = True

        dg.DisplayLayout.Bands(0).Columns("QuoteNo").Header.Caption = "Quote No"
        dg.DisplayLayout.Bands(0).Columns("QuoteDateTime").Header.Caption = "Date"

        dg.DisplayLayout.Bands(0).Columns("qQuoteCustomerCompanyCompanyName").Header.Caption = "Customer"
        dg.DisplayLayout.Bands(0).Columns("qQuoteCustomerCompanyCompanyName").Width = 250

        dg.DisplayLayout.Bands(0).Columns("qCustomerContactContactFirstName").Header.Caption = "First Name"
        dg.DisplayLayout.Bands(0).Columns("qCustomerContactContactLastName").Header.Caption = "Last Name"

        dg.DisplayLayout.Bands(0).Columns("QuoteDescription").Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns("QuoteDescription").Width = 200

        dg.DisplayLayout.Bands(0).Columns("QuoteTotalValue").Header.Caption = "Value"
        ' "c" shows the total value as currency.
        dg.DisplayLayout.Bands(0).Columns("QuoteTotalValue").Format = "c"
        dg.DisplayLayout.Bands(0).Columns("QuoteTotalValue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        dg.DisplayLayout.Bands(0).Columns("StageDescription").Header.Caption = "Stage"

    End Sub

    ''' <summary>
    ''' Fills the lookup combos; the stage list is the only one.
    ''' </summary>
    Private Sub PopulateComboBoxes()
        PopulateStage()
    End Sub

    Private Sub PopulateStage()
        ' Loads every stage; an empty string is passed as the filter argument.
        Dim ds As DataSet = clsDatabaseFunctions.StageGetDataset("")
        cmbStage.DataSource = ds
        ' The combo stores the stage ID and shows the stage description, and PopulateDG passes the
        ' combo's text.
        cmbStage.ValueMember = "StageID"
        cmbStage.DisplayMember = "StageDescription"
        cmbStage.DataBind()


    End Sub

    ''' <summary>
    ''' Works by column position, not name, so the stage dataset must have its ID first and its
    ''' description second.
    ''' </summary>
    Private Sub cmbStage_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStage.InitializeLayout
        cmbStage.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbStage.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Stage"
    End Sub

    ''' <summary>
    ''' Re-runs the search with the values now in the filter controls.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(Me.txtQuoteNo.Text, Me.txtCustomer.Text, Me.txtFirstName.Text, Me.txtLastName.Text, Me.cmbStage.Text, CDate(Me.cmbFrom.Value), CDate(Me.cmbTo.Value), Me.txtItemCode.Text, Me.txtItemDesc.Text)
    End Sub

    ''' <summary>
    ''' Dispatches explorer-bar clicks on the group text, then on the item text. Every action treats
    ''' the first cell of the active grid row as the quote ID. The mode flags in
    ''' ApplicationVariables tell the add/edit and report forms what to do, so each case resets all
    ''' of them before opening a form.
    ''' </summary>
    Private Sub uebQuote_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebQuote.ItemClick
        Dim strGroup As String = e.Item.Group.Text
        Select Case strGroup
            Case "Quote"
                Dim strItem As String = e.Item.Text
                Select Case strItem
                    Case "New"
                        ' A new quote starts with quote ID and section ID 0 and all three mode
                        ' flags False.
                        ApplicationVariables.gQuoteID = 0
                        ApplicationVariables.gSectionID = 0
                        ApplicationVariables.gUpdateQuote = False
                        ApplicationVariables.gCopyQuote = False
                        ApplicationVariables.gCopyQuoteWithItems = False
                        Dim frm As New frmQuoteAddEdit
                        ' ShowDialog blocks until the add/edit form closes, so the refresh that
                        ' follows reflects any saved change.
                        frm.ShowDialog()
                        PopulateDG(Me.txtQuoteNo.Text, Me.txtCustomer.Text, Me.txtFirstName.Text, Me.txtLastName.Text, Me.cmbStage.Text, CDate(Me.cmbFrom.Value), CDate(Me.cmbTo.Value), Me.txtItemCode.Text, Me.txtItemDesc.Text)
                    Case "Edit"
                        ' Edit, Copy, Copy with Items, Preview and Delete first require at least
                        ' one row, then an active row whose first cell is not Nothing.
                        If Me.dg.Rows.Count <> 0 Then
                            If Me.dg.ActiveRow IsNot Nothing AndAlso Me.dg.ActiveRow.Cells.Item(0).Value IsNot Nothing Then
                                ApplicationVariables.gQuoteID = Me.dg.ActiveRow.Cells.Item(0).Value
                                Dim frm As New frmQuoteAddEdit
                                ' Edit sets the update flag and clears both copy flags.
                                ApplicationVariables.gUpdateQuote = True
                                ApplicationVariables.gCopyQuote = False
                                ApplicationVariables.gCopyQuoteWithItems = False
                                frm.ShowDialog()
                            Else
                                MsgBox("Need to select a record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                            End If

                            ' The grid is refreshed even when no record was selected.
                            PopulateDG(Me.txtQuoteNo.Text, Me.txtCustomer.Text, Me.txtFirstName.Text, Me.txtLastName.Text, Me.cmbStage.Text, CDate(Me.cmbFrom.Value), CDate(Me.cmbTo.Value), Me.txtItemCode.Text, Me.txtItemDesc.Text)
                        Else
                            MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                        End If
                    Case "Copy"
                        If Me.dg.Rows.Count <> 0 Then
                            If Me.dg.ActiveRow IsNot Nothing AndAlso Me.dg.ActiveRow.Cells.Item(0).Value IsNot Nothing Then
                                ApplicationVariables.gQuoteID = Me.dg.ActiveRow.Cells.Item(0).Value
                                ApplicationVariables.gUpdateQuote = False
                                ' Copy sets only the plain-copy flag.
                                ApplicationVariables.gCopyQuote = True
                                ApplicationVariables.gCopyQuoteWithItems = False
                                Dim frm As New frmQuoteAddEdit
                                frm.ShowDialog()
                            Else
                                MsgBox("Need to select a record to copy.", MsgBoxStyle.OkCancel, "No Record Selected")
                            End If

                            PopulateDG(Me.txtQuoteNo.Text, Me.txtCustomer.Text, Me.txtFirstName.Text, Me.txtLastName.Text, Me.cmbStage.Text, CDate(Me.cmbFrom.Value), CDate(Me.cmbTo.Value), Me.txtItemCode.Text, Me.txtItemDesc.Text)
                        Else
                            MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                        End If
                    Case "Copy with Items"
                        If Me.dg.Rows.Count <> 0 Then
                            If Me.dg.ActiveRow IsNot Nothing AndAlso Me.dg.ActiveRow.Cells.Item(0).Value IsNot Nothing Then
                                ApplicationVariables.gQuoteID = Me.dg.ActiveRow.Cells.Item(0).Value
                                ApplicationVariables.gUpdateQuote = False
                                ApplicationVariables.gCopyQuote = False
                                ' Copy with Items sets only the item-copying flag.
                                ApplicationVariables.gCopyQuoteWithItems = True
                                Dim frm As New frmQuoteAddEdit
                                frm.ShowDialog()
                            Else
                                MsgBox("Need to select a record to copy.", MsgBoxStyle.OkCancel, "No Record Selected")
                            End If

                            PopulateDG(Me.txtQuoteNo.Text, Me.txtCustomer.Text, Me.txtFirstName.Text, Me.txtLastName.Text, Me.cmbStage.Text, CDate(Me.cmbFrom.Value), CDate(Me.cmbTo.Value), Me.txtItemCode.Text, Me.txtItemDesc.Text)
                        Else
                            MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                        End If
                    ' Preview does not refresh the grid afterwards, since the report viewer only
                    ' reads the quote.
                    Case "Preview"
                        If Me.dg.Rows.Count <> 0 Then
                            If Me.dg.ActiveRow IsNot Nothing AndAlso Me.dg.ActiveRow.Cells.Item(0).Value IsNot Nothing Then
                                ApplicationVariables.gQuoteID = Me.dg.ActiveRow.Cells.Item(0).Value
                                ApplicationVariables.gUpdateQuote = False
                                ApplicationVariables.gCopyQuote = False
                                ApplicationVariables.gCopyQuoteWithItems = False

                                ' Reads the quote again by ID to build the report file name from
                                ' its number, customer and description.
                                Dim ds As DataSet = clsDatabaseFunctions.QuoteGetDatasetByQuoteID(ApplicationVariables.gQuoteID)
                                ' For example, quote 12 for customer "Customer" described "Pumps"
                                ' gives "Quote No 12 - Customer - Pumps".
                                ApplicationVariables.gQuoteFileName = "Quote No " & ds.Tables(0).Rows(0)("QuoteNo") & " - " & ds.Tables(0).Rows(0)("qQuoteCustomerCompanyCompanyName") & " - " & ds.Tables(0).Rows(0)("QuoteDescription")
                                ApplicationVariables.gRptFileName = "rptQuotePreview.rpt"
                                ' Uses the project's default instance of the report viewer form
                                ' rather than creating a new one.
                                Dim frm As Form = frmCrystalReportViewer
                                frm.ShowDialog()
                            Else
                                MsgBox("Need to select a record to preview.", MsgBoxStyle.OkCancel, "No Record Selected")
                            End If
                        Else
                            MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                        End If
                    Case "Delete"
                        If Me.dg.Rows.Count <> 0 Then
                            If Me.dg.ActiveRow IsNot Nothing AndAlso Me.dg.ActiveRow.Cells.Item(0).Value IsNot Nothing Then
                                ' The delete runs only when the user confirms with OK; Cancel
                                ' leaves the quote unchanged.
                                Dim varusers = MsgBox("Are you sure you want to delete quote?", MsgBoxStyle.OkCancel, "Delete Quote")
                                Select Case varusers
                                    Case MsgBoxResult.Ok
                                        ApplicationVariables.gQuoteID = Me.dg.ActiveRow.Cells.Item(0).Value
                                        clsDatabaseFunctions.QuoteDelete(ApplicationVariables.gQuoteID, False)
                                End Select
                            Else
                                MsgBox("Need to select a record to delete.", MsgBoxStyle.OkCancel, "No Record Selected")
                            End If
                            ' The grid is refreshed whether or not anything was deleted.
                            PopulateDG(Me.txtQuoteNo.Text, Me.txtCustomer.Text, Me.txtFirstName.Text, Me.txtLastName.Text, Me.cmbStage.Text, CDate(Me.cmbFrom.Value), CDate(Me.cmbTo.Value), Me.txtItemCode.Text, Me.txtItemDesc.Text)
                        Else
                            MsgBox("There is no record for the action to be done", MsgBoxStyle.OkOnly, "No Records")
                        End If
                    ' Email Quote exports the quote report to disk, builds a draft with the
                    ' exported file attached, and logs a follow-up entry only if the draft was
                    ' built. Unlike the cases above, it does not check the row count.
                    Case "Email Quote"
                        ' With no active row the click is ignored without a message.
                        If dg.ActiveRow Is Nothing Then Exit Sub

                        ApplicationVariables.gQuoteID = dg.ActiveRow.Cells.Item(0).Value

                        ' A quote ID of 0 is treated as a quote that has not been saved yet.
                        If ApplicationVariables.gQuoteID = 0 Then
                            MsgBox("Please save a quote to email.")
                            Exit Sub
                        End If

                        Dim ds As DataSet = clsDatabaseFunctions.QuoteGetDatasetByQuoteID(ApplicationVariables.gQuoteID)

                        ' If the quote's row is not found, nothing happens and no message is
                        ' shown.
                        If ds.Tables(0).Rows.Count > 0 Then
                            QuoteNo = ds.Tables(0).Rows(0)("QuoteNo")
                            QuoteDescription = ds.Tables(0).Rows(0)("QuoteDescription")
                            QuoteCustomer = ds.Tables(0).Rows(0)("qQuoteCustomerCompanyCompanyName")
                            EmployeeFirstName = ds.Tables(0).Rows(0)("qEmployeeContactContactFirstName")
                            EmployeeLastName = ds.Tables(0).Rows(0)("qEmployeeContactContactLastName")
                            EmployeeEmail = ds.Tables(0).Rows(0)("qEmployeeContactContactEmail")
                            EmployeePosition = ds.Tables(0).Rows(0)("qEmployeeContactContactPosition")
                            CustomerFirstName = ds.Tables(0).Rows(0)("qCustomerContactContactFirstName")
                            CustomerLastName = ds.Tables(0).Rows(0)("qCustomerContactContactLastName")
                            CustomerEmail = ds.Tables(0).Rows(0)("qCustomerContactContactEmail")

                            ' Set before the export, because EmailQuote uses the same name as the
                            ' mail subject and as the attachment's file name.
                            ApplicationVariables.gQuoteFileName = "Quote No " & QuoteNo & " - " & QuoteCustomer & " - " & QuoteDescription
                            Dim blnQuoteExported As Boolean = clsGeneralMethods.ExportQuoteReportToDisk()
                            ' No email is attempted if the export reports failure.
                            If blnQuoteExported Then
                                Dim blnEmail As Boolean = EmailQuote()
                                If blnEmail Then
                                    ' Logs the current date and time, the user name and the quote
                                    ' ID as a follow-up entry.
                                    clsDatabaseFunctions.QuoteFollowupInsert(Now.ToShortDateString, Now.ToLongTimeString, "Quote Email was sent", ApplicationVariables.gUsername, ApplicationVariables.gQuoteID)
                                End If
                            End If
                        End If

                    ' Email Followup uses the same row loading as Email Quote, but with no export
                    ' or attachment, and logs a different follow-up text.
                    Case "Email Followup"
                        If dg.ActiveRow Is Nothing Then Exit Sub

                        ApplicationVariables.gQuoteID = dg.ActiveRow.Cells.Item(0).Value

                        If ApplicationVariables.gQuoteID = 0 Then
                            MsgBox("Please save a quote to email.")
                            Exit Sub
                        End If

                        Dim ds As DataSet = clsDatabaseFunctions.QuoteGetDatasetByQuoteID(ApplicationVariables.gQuoteID)

                        If ds.Tables(0).Rows.Count > 0 Then
                            QuoteNo = ds.Tables(0).Rows(0)("QuoteNo")
                            QuoteDescription = ds.Tables(0).Rows(0)("QuoteDescription")
                            QuoteCustomer = ds.Tables(0).Rows(0)("qQuoteCustomerCompanyCompanyName")
                            EmployeeFirstName = ds.Tables(0).Rows(0)("qEmployeeContactContactFirstName")
                            EmployeeLastName = ds.Tables(0).Rows(0)("qEmployeeContactContactLastName")
                            EmployeeEmail = ds.Tables(0).Rows(0)("qEmployeeContactContactEmail")
                            EmployeePosition = ds.Tables(0).Rows(0)("qEmployeeContactContactPosition")
                            CustomerFirstName = ds.Tables(0).Rows(0)("qCustomerContactContactFirstName")
                            CustomerLastName = ds.Tables(0).Rows(0)("qCustomerContactContactLastName")
                            CustomerEmail = ds.Tables(0).Rows(0)("qCustomerContactContactEmail")

                            Dim blnEmail As Boolean = EmailFollowup()
                            If blnEmail Then
                                clsDatabaseFunctions.QuoteFollowupInsert(Now.ToShortDateString, Now.ToLongTimeString, "Email Followup was sent", ApplicationVariables.gUsername, ApplicationVariables.gQuoteID)
                            End If
                        End If

                End Select
            Case Else
        End Select


    End Sub

    ''' <summary>
    ''' A double-click works like the Edit item, except that it does not check the row count first.
    ''' </summary>
    Private Sub dg_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dg.MouseDoubleClick
        If Me.dg.ActiveRow IsNot Nothing AndAlso Me.dg.ActiveRow.Cells.Item(0).Value IsNot Nothing Then
            ApplicationVariables.gQuoteID = Me.dg.ActiveRow.Cells.Item(0).Value
            ApplicationVariables.gUpdateQuote = True
            ApplicationVariables.gCopyQuote = False
            ApplicationVariables.gCopyQuoteWithItems = False
            Dim frm As New frmQuoteAddEdit
            frm.ShowDialog()

            PopulateDG(Me.txtQuoteNo.Text, Me.txtCustomer.Text, Me.txtFirstName.Text, Me.txtLastName.Text, Me.cmbStage.Text, CDate(Me.cmbFrom.Value), CDate(Me.cmbTo.Value), Me.txtItemCode.Text, Me.txtItemDesc.Text)
        Else
            MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
        End If
    End Sub

#End Region

#Region "FUNCTIONS"
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Send an email with attached file via Outlook using VB.NET
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function EmailQuote() As Boolean
        ' The function name is used as its return value, starting False; it becomes True only
        ' after the draft has been saved and displayed.
        EmailQuote = False

        ' The body is built from the customer name fields before Outlook is touched.
        Dim strBody As String = GetQuoteEmailBody()

        Try
            '' ^^^ Need to set a reference via Table > Reference
            ''     Select Microsoft Outlook '*.* Type Library
            ''     Default location: C:\Program Files\Microsoft Office\Office11\msoutl.olb

            Me.Cursor = (Cursors.WaitCursor) '' Busy cursor

            '' Initialize Outlook object and start Outlook if it isn't running.
            CheckOutlook()

            '' Create instance of a new outlook item
            oEmail = moApp.CreateItem(Outlook.OlItemType.olMailItem)

            ' Failures while filling, saving or displaying the item are caught here and reported
            ' as a missing attachment; failures getting Outlook or creating the item fall through
            ' to the outer handler.
            Try
                With oEmail
                    '' Set instance properties of our new item
                    .To = CustomerEmail
                    ' The subject reuses the export file name set by the caller.
                    .Subject = ApplicationVariables.gQuoteFileName
                    .BodyFormat = Outlook.OlBodyFormat.olFormatHTML
                    ' The fixed body text is merged into the configured HTML signature template.
                    .HTMLBody = GetQuoteBodyText(strBody)
                    .Importance = Outlook.OlImportance.olImportanceHigh
                    ' Asks the recipient's mail program to send back a read receipt.
                    .ReadReceiptRequested = True

                    '' Resolve recipients
                    .Recipients.ResolveAll()


                    '' Add our attachments if it exists.
                    .Attachments.Add(GetReportPDFPath() & "\" & ApplicationVariables.gQuoteFileName & ".pdf")

                    '' Save in the Drafts folder
                    .Save()
                    '' Display the mail
                    .Display()
                End With

                '' Release instance in memory
                oEmail = Nothing
                ' Save keeps the mail as a draft and Display opens it; nothing is sent here, the
                ' user sends it from Outlook.
                EmailQuote = True

            Catch Ex As Exception
                EmailQuote = False
                ' Every error raised while filling the mail item shows this same message, whatever
                ' the cause.
                MsgBox("Quote email attachment file does not exist.", MsgBoxStyle.Exclamation, "Error")
            End Try


        Catch oError As Exception
            ' Reached when Outlook cannot be reached or the mail item cannot be created.
            EmailQuote = False
            '' On error
            MsgBox("Error Email: " & oError.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            ' Restores the normal cursor on every path, including both error paths.
            Me.Cursor = (Cursors.Default)
        End Try

    End Function

    ''' <summary>
    ''' Wraps the message text in the email signature template and returns the finished HTML body.
    ''' </summary>
    Private Function GetQuoteBodyText(ByVal content As String) As String
        Dim strbuf As New StringBuilder

        strbuf.Append(GetEmailSignature(content))
        Return strbuf.ToString
    End Function

    ''' <summary>
    ''' Reads the signature template's path from the "Email Signature" configuration entry, taken
    ''' from the second column of its first row. An unreadable or empty file gives the plain
    ''' message. No configuration row gives an empty string, so the message text is dropped too.
    ''' </summary>
    Private Function GetEmailSignature(ByVal content As String) As String
        Dim ds As DataSet = clsDatabaseFunctions.ConfigurationGetDataset("Email Signature", "", "")
        If ds.Tables(0).Rows.Count > 0 Then
            Dim strPath As String = ds.Tables(0).Rows(0).Item(1)
            Dim strFileContents As String = GetFileContents(strPath)
            If strFileContents = "" Then
                Return content
            End If

            Return ParseContents(strFileContents, content)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Reads a whole text file into one string.
    ''' </summary>
    Public Function GetFileContents(ByVal FullPath As String) As String
        Try
            Dim strContents As String
            Dim objReader As StreamReader
            objReader = New StreamReader(FullPath)
            strContents = objReader.ReadToEnd()
            objReader.Close()
            Return strContents
        Catch e As Exception
            ' Any read failure shows the exception message and returns empty contents rather
            ' than throwing.
            MsgBox(e.Message, MsgBoxStyle.Exclamation, "Error")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Fills the signature template by plain text replacement. The message body, the employee name
    ''' and position wrapped in Tahoma 10pt font tags, and the employee's email address replace
    ''' their tokens; the qualifications token is removed. Every occurrence of each token is
    ''' replaced, and tokens missing from the template are ignored.
    ''' </summary>
    Private Function ParseContents(ByVal contents As String, ByVal strBody As String) As String
        Dim sb As New StringBuilder(contents)
        Dim strEmployeeName As New StringBuilder
        strEmployeeName.Append("<font style='font-family: tahoma;font-size: 10pt'>" & EmployeeFirstName & " " & EmployeeLastName & "</font>")
        Dim strEmployeePosition As New StringBuilder
        strEmployeePosition.Append("<font style='font-family: tahoma;font-size: 10pt'>" & EmployeePosition & "</font>")
        sb.Replace("!MessageBody!", strBody)
        sb.Replace("!EmployeeName!", strEmployeeName.ToString)
        ' The template must use this exact token spelling for the position to appear.
        sb.Replace("!EmploayeePosition!", strEmployeePosition.ToString)
        ' Replaces a fixed sample address in the template with the employee's own email address.
        sb.Replace("employee@valtatia.com.au", EmployeeEmail)
        sb.Replace("!EmployeeQualifications!", "")
        Return sb.ToString

    End Function

    ''' <summary>
    ''' Builds the quote email's greeting and fixed wording as HTML, with each line in Tahoma 10pt
    ''' and separated by &lt;br&gt;. The greeting uses the customer's first and last names.
    ''' </summary>
    Private Function GetQuoteEmailBody() As String
        Dim strMessage As New StringBuilder  'Stores the entire email message

        strMessage.Append("<font style='font-family: tahoma;font-size: 10pt'>Dear " & CustomerFirstName & " " & CustomerLastName & "</font>,")
        strMessage.Append("<br>")
        strMessage.Append("<br>")
        strMessage.Append("<font style='font-family: tahoma;font-size: 10pt'>Thank you for the opportunity to quote on your requirements.</font>")
        strMessage.Append("<br>")
        strMessage.Append("<font style='font-family: tahoma;font-size: 10pt'>Please refer to the attached quote.</font>")
        strMessage.Append("<br>")
        strMessage.Append("<font style='font-family: tahoma;font-size: 10pt'>Please do not hesitate to contact me for further information.</font>")
        strMessage.Append("<br>")
        strMessage.Append("<font style='font-family: tahoma;font-size: 10pt'>Thanks</font>")

        Return strMessage.ToString

    End Function

    ''' <summary>
    ''' Returns the folder named by the "Report PDF Path" configuration entry, or Nothing when that
    ''' entry is missing; the caller adds a backslash, the quote file name and ".pdf", e.g.
    ''' "C:\Reports\Quote No 12 - Customer - Pumps.pdf".
    ''' </summary>
    Private Function GetReportPDFPath() As String
        Dim ds As DataSet = clsDatabaseFunctions.ConfigurationGetDataset("Report PDF Path", "", "")
        If ds.Tables(0).Rows.Count > 0 Then
            Return ds.Tables(0).Rows(0).Item(1)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Follows the same steps as EmailQuote, with a follow-up body, a subject built from the quote
    ''' fields, and no attachment. Returns True only after the draft has been saved and displayed.
    ''' </summary>
    Private Function EmailFollowup() As Boolean
        EmailFollowup = False

        Dim strBody As String = GetFollowupEmailBody()

        Try
            '' ^^^ Need to set a reference via Table > Reference
            ''     Select Microsoft Outlook '*.* Type Library
            ''     Default location: C:\Program Files\Microsoft Office\Office11\msoutl.olb

            Me.Cursor = (Cursors.WaitCursor) '' Busy cursor

            '' Initialize Outlook object and start Outlook if it isn't running.
            CheckOutlook()

            '' Create instance of a new outlook item
            oEmail = moApp.CreateItem(Outlook.OlItemType.olMailItem)

            Try
                With oEmail
                    '' Set instance properties of our new item
                    .To = CustomerEmail
                    ' Unlike EmailQuote, the subject is built here from the quote number, customer
                    ' and description fields, not from the export file name.
                    .Subject = "Followup on Quote No. " & QuoteNo & " - " & QuoteCustomer & " - " & QuoteDescription
                    .BodyFormat = Outlook.OlBodyFormat.olFormatHTML
                    .HTMLBody = GetQuoteBodyText(strBody)
                    .Importance = Outlook.OlImportance.olImportanceHigh
                    .ReadReceiptRequested = True

                    '' Resolve recipients
                    .Recipients.ResolveAll()
                    '' Save in the Drafts folder
                    .Save()
                    '' Display the mail
                    .Display()
                End With

                '' Release instance in memory
                oEmail = Nothing
                EmailFollowup = True

            Catch Ex As Exception
                EmailFollowup = False
                ' This message is shown for any failure while filling, saving or displaying the
                ' draft.
                MsgBox("File does not exist", MsgBoxStyle.Exclamation, "Cannot email")
            End Try

        Catch oError As Exception
            EmailFollowup = False
            '' On error
            MsgBox("Error Email: " & oError.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            ' Restores the normal cursor whether or not the draft was created.
            Me.Cursor = (Cursors.Default)
        End Try
    End Function

    ''' <summary>
    ''' Builds the follow-up email's greeting and fixed wording in the same HTML format as the quote
    ''' body.
    ''' </summary>
    Private Function GetFollowupEmailBody() As String
        Dim strMessage As New StringBuilder  'Stores the entire email message

        strMessage.Append("<font style='font-family: tahoma;font-size: 10pt'>Dear " & CustomerFirstName & " " & CustomerLastName & "</font>,")
        strMessage.Append("<br>")
        strMessage.Append("<br>")
        strMessage.Append("<font style='font-family: tahoma;font-size: 10pt'>Just a quick follow-up on the quote I have presented to you.</font>")
        strMessage.Append("<br>")
        strMessage.Append("<font style='font-family: tahoma;font-size: 10pt'>Your feedback will be greatly appreciated.</font>")
        strMessage.Append("<br>")
        strMessage.Append("<font style='font-family: tahoma;font-size: 10pt'>Please do not hesitate to contact me for further information.</font>")
        strMessage.Append("<br>")
        strMessage.Append("<font style='font-family: tahoma;font-size: 10pt'>Thanks</font>")

        Return strMessage.ToString

    End Function

#End Region

End Class
