' Edits the note of one quote followup, chosen through the shared
' ApplicationVariables.gQuoteFollowupID before the form opens. Load reads that followup's row and
' fills the text box, and Save writes the edited text back through
' clsDatabaseFunctions.QuoteFollowupUpdate and closes.
Imports System.Data.SqlClient

Public Class frmQuoteFollowupEdit
    Private Sub frmQuoteFollowupEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gQuoteFollowupID)
    End Sub


#Region "Form Routines"
    Private Sub PopulateForm(ByVal intQuoteFollowupID As Long)
        ' An ID of 0 skips the lookup, so the note box stays empty.
        If intQuoteFollowupID = 0 Then Exit Sub

        Try
            Dim dsQuoteFollowup As DataSet = clsDatabaseFunctions.QuoteFollowupGetDataset(intQuoteFollowupID)
            ' Only the first row of the first table is read, so an empty result or a null note
            ' throws here and is reported by the message box below.
            txtQuoteFollowupNote.Text = CStr(dsQuoteFollowup.Tables(0).Rows(0).Item("QuoteFollowupNote"))
        Catch ex As Exception
            MessageBox.Show("Error PopulateForm" & ex.Message)
        End Try
    End Sub

    Private Sub lstbarAction_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs)
        Try
            Select Case e.Item.Group.Text
                Case "Quote Followup"
                    Select Case e.Item.Text
                        Case "Save"

                        Case "Exit"

                    End Select
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Updating Quote Item" & ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Update To Dataset
        If ApplicationVariables.gQuoteFollowupID = 0 Then
        Else
            clsDatabaseFunctions.QuoteFollowupUpdate(ApplicationVariables.gQuoteFollowupID, txtQuoteFollowupNote.Text)
        End If

        Me.Close()
    End Sub
#End Region

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
