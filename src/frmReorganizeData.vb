' When "Run" is chosen, the form reorganizes quote data. Each row from
' QuoteGetDatasetFromQuoteItem gets a new "Option 1" quote section carrying its subtotal and a
' generated code, and every item of that quote is pointed at the section found by that code.
' Afterwards, lead time IDs are written onto the items returned by
' QuoteItemGetDatasetForUpdateLeadID. Progress goes through the shared gDblCompletePercent and
' ProgressBar1, with Application.DoEvents letting the form repaint during the loops. Load enables
' Timer1.
Imports System.Data.SqlClient

Public Class frmReorganizeData
    ''' <summary>
    ''' Section counter for this form instance; it is never reset, so a second Run continues
    ''' numbering where the first stopped.
    ''' </summary>
    Private intCurrentSectionIndex As Integer = 0

    Private Sub frmReorganizeData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Timer1.Enabled = True


    End Sub

    Private Sub lstbarAction_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs) Handles lstbarAction.ItemSelected

        Try
            Select Case e.Item.Text
                Case "Run"

                    Me.Size = New Size(650, 210)

                    lblHeader.Text = ""
                    ProgressBar1.Value = 0
                    gDblCompletePercent = 0

                    Dim DS As DataSet = Nothing
                    Dim DS2 As DataSet = Nothing
                    Dim strSection As String = ""
                    Dim dblMaximum As Double = 0
                    DS = clsDatabaseFunctions.QuoteGetDatasetFromQuoteItem()

                    If Not DS Is Nothing Then
                        If DS.Tables(0).Rows.Count > 0 Then
                            dblMaximum = DS.Tables(0).Rows.Count / 1000
                            If dblMaximum = 0 Then dblMaximum = 1
                            For I As Integer = 0 To DS.Tables(0).Rows.Count - 1


                                ' Each quote row gets its own section; the code generated here is
                                ' reused below to find the section's ID.
                                strSection = GenerateSectionCode()
                                clsDatabaseFunctions.QuoteSectionInsert(strSection, "Option 1", CType(DS.Tables(0).Rows(I)("SubTotal").ToString, Double))

                                DS2 = clsDatabaseFunctions.QuoteItemGetByQuoteIDDataset(CType(DS.Tables(0).Rows(I)("QuoteID").ToString, Long))

                                If Not DS2 Is Nothing Then
                                    If DS2.Tables(0).Rows.Count > 0 Then
                                        For J As Integer = 0 To DS2.Tables(0).Rows.Count - 1
                                            ' The section ID is looked up by code once per item;
                                            ' codes differ within a run because
                                            ' GenerateSectionCode advances the counter on every
                                            ' call.
                                            clsDatabaseFunctions.QuoteItemUpdateQuoteSectionID(CType(DS2.Tables(0).Rows(J)("QuoteItemID").ToString, Long), clsDatabaseFunctions.QuoteSectionGetID(strSection))
                                        Next
                                    End If
                                End If


                                ' Progress advances one point per quote and is capped at 70, so
                                ' after 200 quotes the bar shows 70.
                                gDblCompletePercent += 1

                                If CType(gDblCompletePercent, Integer) >= 70 Then gDblCompletePercent = 70


                                ProgressBar1.Value = CType(gDblCompletePercent, Integer)
                                Application.DoEvents()


                            Next
                        End If
                    End If

                    ' This raises the bar to at least 50 before the lead time pass: with 12 quotes
                    ' it jumps from 12 to 50, while a value already capped at 70 stays at 70.
                    gDblCompletePercent = Math.Max(gDblCompletePercent, 50)
                    ProgressBar1.Value = CType(gDblCompletePercent, Integer)
                    Application.DoEvents()

                    DS2 = clsDatabaseFunctions.QuoteItemGetDatasetForUpdateLeadID()

                    If Not DS2 Is Nothing Then
                        If DS2.Tables(0).Rows.Count > 0 Then
                            For I As Integer = 0 To DS2.Tables(0).Rows.Count - 1
                                clsDatabaseFunctions.QuoteItemLeadTimeIDUpdate(CType(DS2.Tables(0).Rows(I)("QuoteItemID").ToString, Long), CType(DS2.Tables(0).Rows(I)("LeadTimeID").ToString, Long))
                            Next
                        End If
                    End If

                    gDblCompletePercent = 100
                    ProgressBar1.Value = 100
                    lblHeader.Text = "Reorganization Complete 100%"
                    Me.Size = New Size(650, 250)
                    Application.DoEvents()

                Case Else


            End Select


        Catch ex As Exception
            ' Any exception stops the remaining steps, and rows written before the failure are not
            ' undone here.
            MessageBox.Show("Reorganization failed: " & ex.Message, "Reorganize Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Private Function GenerateSectionCode() As String

        Dim strPrefix As String
        Dim strSectionCode As String

        ' The prefix is the first two characters of the user name in upper case, "A" plus the
        ' character for a one-character name, or "AA" for an empty one.
        If gUsername.Length > 1 Then
            strPrefix = gUsername.Substring(0, 2).ToUpper
        Else
            If gUsername.Length = 1 Then
                strPrefix = "A" & gUsername.ToUpper
            Else
                If gUsername.Length = 0 Then
                    strPrefix = "AA"
                End If
            End If
        End If

        ' The counter is padded to twelve digits, so user "jsmith" at index 5 gives
        ' "JS000000000005".
        strSectionCode = strPrefix & intCurrentSectionIndex.ToString("000000000000")


        intCurrentSectionIndex += 1


        Return strSectionCode


    End Function

End Class
