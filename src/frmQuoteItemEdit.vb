' Edits one line of a quote, either starting it from a catalogue item or reloading a saved line,
' according to the mode given to the constructor. The constructor stores the item ID, quote-line
' ID and mode, and Load uses them to fill description, quantity and price and then to bind and
' preselect the lead-time combo. Saving inserts with the global item, quote and section IDs or
' updates an existing line, then closes the form. The lead-time button opens a lead-time editor
' modally and rebinds the combo afterwards.
Imports System.Data.SqlClient
Imports System.Management
Imports System.Reflection
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListBar
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win


Public Class frmQuoteItemEdit

#Region " Module level variables "

    Private m_longItemID As Long = 0
    Private m_longQuoteItemID As Long = 0
    ''' <summary>
    ''' Stays Insert unless the constructor passes another mode; every load and save branch tests
    ''' this value.
    ''' </summary>
    Private m_intMode As Integer = gMode.Insert

#End Region


#Region " Construction /Destruction "

    Public Sub New(ByVal longItemID As Long, ByVal longQuoteItemID As Long, ByVal intMode As Integer)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_longItemID = longItemID
        m_longQuoteItemID = longQuoteItemID
        m_intMode = intMode
    End Sub

#End Region


#Region " Load / Create "

    Private Sub frmQuoteItemEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' PopulateForm returns early when the item ID is 0, but the lead-time combo is still
        ' filled.
        PopulateForm(m_longItemID, m_longQuoteItemID)
        PopulateLeadTime()
        ' Selecting the price text lets the user type over it straight away.
        txtQuoteItemPrice.SelectAll()

    End Sub

#End Region


#Region " Form "

    ''' <summary>
    ''' Only row 0 of the first table is read, so a missing row throws and the catch reports it,
    ''' leaving the fields blank. The zero item-ID check applies in edit mode too.
    ''' </summary>
    Private Sub PopulateForm(ByVal intItemID As Long, ByVal intQuoteItemID As Long)
        If intItemID = 0 Then
            Exit Sub
        End If
        Try
            ' Insert mode starts a new line from the catalogue item with quantity 1; any other mode
            ' reloads the saved quote line.
            If m_intMode = gMode.Insert Then
                Dim dsQuoteItemData As DataSet
                dsQuoteItemData = clsDatabaseFunctions.ItemGetDatasetByItemID(intItemID)
                txtQuoteItemDescription.Text = dsQuoteItemData.Tables(0).Rows(0)("ItemDescription").ToString
                txtQuoteItemQty.Text = "1"
                ' Shows the price to two decimals, e.g. 12.3456 becomes 12.35.
                txtQuoteItemPrice.Text = Math.Round(dsQuoteItemData.Tables(0).Rows(0)("ItemPrice"), 2).ToString
            Else
                Dim dsQuoteItemData As DataSet
                dsQuoteItemData = clsDatabaseFunctions.QuoteItemGetByQuoteItemIDDataset(intQuoteItemID)
                txtQuoteItemDescription.Text = dsQuoteItemData.Tables(0).Rows(0)("QuoteItemDescription").ToString
                txtQuoteItemQty.Text = dsQuoteItemData.Tables(0).Rows(0)("QuoteItemQty").ToString
                txtQuoteItemPrice.Text = Math.Round(dsQuoteItemData.Tables(0).Rows(0)("QuoteItemPrice"), 2).ToString

            End If

        Catch ex As Exception
            MessageBox.Show("Error PopulateForm" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Has no Try, so an empty lead-time table throws when the fallback reads row 0.
    ''' </summary>
    Private Sub PopulateLeadTime()

        Dim lngLeadTimeID As Long
        Dim dsLeadTime As DataSet

        dsLeadTime = clsDatabaseFunctions.LeadTimeGetDataset
        ' DataSource, ValueMember and DisplayMember are set before DataBind so the combo binds
        ' with ID values and description text.
        cmbQuoteItemLeadTime.DataSource = dsLeadTime
        cmbQuoteItemLeadTime.ValueMember = "LeadTimeID"
        cmbQuoteItemLeadTime.DisplayMember = "LeadTimeDescription"
        cmbQuoteItemLeadTime.DataBind()
        If m_intMode = gMode.Insert Then
            'New item
            lngLeadTimeID = clsDatabaseFunctions.GetLeadTimeValue(m_longItemID)
        Else
            'Editing Existing
            lngLeadTimeID = clsDatabaseFunctions.GetLeadTimeValueByQuoteItemID(gQuoteItemID)

        End If

        ' A lookup of 0 or less means no stored lead time, so the first row's ID is selected
        ' instead.
        If lngLeadTimeID > 0 Then
            cmbQuoteItemLeadTime.Value = lngLeadTimeID
        Else
            cmbQuoteItemLeadTime.Value = dsLeadTime.Tables(0).Rows(0)("LeadTimeID")
        End If

    End Sub

#End Region


#Region " Save"

    ''' <summary>
    ''' Acts only on items in the "Quote Item" group. A failed conversion or write skips Close, so
    ''' the form stays open after the message.
    ''' </summary>
    Private Sub lstbarAction_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs)

        Try
            If e.Item.Group.Text = "Quote Item" Then
                Select Case e.Item.Text
                    Case "Save"
                        If m_intMode = gMode.Insert Then
                            ' The combo value goes through a string to a Long, so an empty
                            ' selection makes this throw.
                            clsDatabaseFunctions.QuoteItemInsert(txtQuoteItemDescription.Text, Convert.ToDecimal(txtQuoteItemPrice.Text), Convert.ToInt32(txtQuoteItemQty.Text), gItemID, gQuoteID, gSectionID, CLng(cmbQuoteItemLeadTime.Value.ToString))
                        Else
                            clsDatabaseFunctions.QuoteItemUpdate(m_longQuoteItemID, txtQuoteItemDescription.Text, CDec(txtQuoteItemPrice.Text), CInt(txtQuoteItemQty.Text), CLng(cmbQuoteItemLeadTime.Value.ToString))
                        End If
                        Close()
                    Case "Exit"
                        Close()
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show("Error Updating Quote Item" & ex.Message)
        End Try

    End Sub

#End Region


#Region " ExplorerBar"

    ''' <summary>
    ''' Tests for Edit first, so any mode other than Edit inserts. Without a Try, errors go to the
    ''' caller.
    ''' </summary>
    Private Sub uebQuoteItem_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)

        If e.Item.Group.Text = "Quote Item" Then
            Select Case e.Item.Text
                Case "Save"
                    If m_intMode = gMode.Edit Then
                        clsDatabaseFunctions.QuoteItemUpdate(m_longQuoteItemID, txtQuoteItemDescription.Text, CDec(txtQuoteItemPrice.Text), CInt(txtQuoteItemQty.Text), CLng(cmbQuoteItemLeadTime.Value.ToString))
                    Else
                        clsDatabaseFunctions.QuoteItemInsert(txtQuoteItemDescription.Text, Convert.ToDecimal(txtQuoteItemPrice.Text), Convert.ToInt32(txtQuoteItemQty.Text), gItemID, gQuoteID, gSectionID, CLng(cmbQuoteItemLeadTime.Value.ToString))
                    End If
                    Close()
                Case "Cancel"
                    Close()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' The update branch passes the global gQuoteItemID rather than m_longQuoteItemID.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            If m_intMode = gMode.Insert Then ' New Item
                ' Price or quantity text that is not a number throws before anything is written, and
                ' the catch below reports it.
                clsDatabaseFunctions.QuoteItemInsert(txtQuoteItemDescription.Text, Convert.ToDecimal(txtQuoteItemPrice.Text), Convert.ToInt32(txtQuoteItemQty.Text), gItemID, gQuoteID, gSectionID, CLng(cmbQuoteItemLeadTime.Value.ToString))
            Else
                clsDatabaseFunctions.QuoteItemUpdate(gQuoteItemID, txtQuoteItemDescription.Text, CDec(txtQuoteItemPrice.Text), CInt(txtQuoteItemQty.Text), CLng(cmbQuoteItemLeadTime.Value.ToString))
            End If
            ' Reached only after the insert or update returns, so a failure keeps the user's
            ' entries on screen.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error Updating Quote Item" & ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

#End Region

    Private Sub btnQuoteItemLeadTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Hands the current selection to the lead-time editor through the global gLeadTimeID.
        gLeadTimeID = CLng(cmbQuoteItemLeadTime.Value)
        Dim frmLeadTime As New frmLeadTimeAddEdit
        frmLeadTime.ShowDialog()
        ' Rebinding picks up added or changed lead times but resets the selection to the stored or
        ' first value.
        PopulateLeadTime()

    End Sub

    Private Sub cmbQuoteItemLeadTime_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbQuoteItemLeadTime.InitializeLayout

        ' Hides the first column and captions the second, so the dataset's column order matters
        ' here.
        cmbQuoteItemLeadTime.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbQuoteItemLeadTime.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Lead Time"

    End Sub

    ''' <summary>
    ''' Same steps as btnQuoteItemLeadTime_Click; this is the handler bound to the button's Click
    ''' event.
    ''' </summary>
    Private Sub btnQuoteItemLeadTime_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoteItemLeadTime.Click

        gLeadTimeID = CLng(cmbQuoteItemLeadTime.Value)
        Dim frmLeadTime As New frmLeadTimeAddEdit
        frmLeadTime.ShowDialog()
        PopulateLeadTime()

    End Sub

End Class
