Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.IO.MemoryStream
Imports System.Data.OleDb
Imports System.Drawing.Printing


Public Class frmCrystalReportViewer

    ''' <summary>
    ''' Loads the .rpt named by gRptFileName from the application folder, then picks the data source
    ''' by that same file name; a name matching no Case leaves the viewer without a report source.
    ''' Errors after the load are logged and shown, while a load failure is only shown.
    ''' </summary>
    Private Sub frmCrystalReportViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim dsReportData As DataSet
        Dim strDirectory As String

        Try

            Dim strRptPath As String = Application.StartupPath
            Dim rpt As New ReportDocument()
            strRptPath = strRptPath + "\" + gRptFileName
            ' A missing or unreadable report file throws here, which the outer handler only shows.
            rpt.Load(strRptPath)

            Try
                Select Case gRptFileName
                    Case "rptQuotePreview.rpt"
                        Dim rptTextObject As CrystalDecisions.CrystalReports.Engine.TextObject

                        dsReportData = New vwQuoteReportDataSet

                        Dim daQuote As New vwQuoteReportDataAdapter

                        ' The text fields below read row 0, so a quote with no row makes Rows(0)
                        ' throw into the inner handler.
                        daQuote.Fill(dsReportData, gQuoteID)

                        rptTextObject = CType(rpt.ReportDefinition.ReportObjects("txtAttention"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        rptTextObject.Text = dsReportData.Tables(0).Rows(0)("qCustomerContactContactFirstName") & " " & dsReportData.Tables(0).Rows(0)("qCustomerContactContactLastName")

                        rptTextObject = CType(rpt.ReportDefinition.ReportObjects("txtFrom"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        rptTextObject.Text = dsReportData.Tables(0).Rows(0)("qEmployeeContactContactFirstName") & " " & dsReportData.Tables(0).Rows(0)("qEmployeeContactContactLastName")

                        rptTextObject = CType(rpt.ReportDefinition.ReportObjects("txtDate"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        ' The date text follows VB's Date-to-String conversion in the current
                        ' culture.
                        rptTextObject.Text = CType(dsReportData.Tables(0).Rows(0)("QuoteDateTime"), String)

                        rptTextObject = CType(rpt.ReportDefinition.ReportObjects("txtFreight"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        ' Math.Round rounds halves to even, so a freight of 124.5 shows "$124" and
                        ' 125.5 shows "$126".
                        rptTextObject.Text = "$" & Math.Round(dsReportData.Tables(0).Rows(0)("QuoteFreight"), 0)

                        'GST
                        Dim mySettingDataSet As DataSet
                        ' ConfigurationGetDataset returns a DataSet with no tables when its query
                        ' fails, so Tables(0) throws into the inner handler; the Rows.Count check
                        ' covers only a missing setting. The value is read from column index 1.
                        mySettingDataSet = clsDatabaseFunctions.ConfigurationGetDataset("GST", "", "")
                        If mySettingDataSet.Tables(0).Rows.Count > 0 Then
                            rptTextObject = CType(rpt.ReportDefinition.ReportObjects("txtGST"), CrystalDecisions.CrystalReports.Engine.TextObject)
                            ' A stored value of "10" shows as "10%".
                            rptTextObject.Text = mySettingDataSet.Tables(0).Rows(0)(1) & "%"
                        End If

                        'Prof Indemnity
                        mySettingDataSet = clsDatabaseFunctions.ConfigurationGetDataset("Professional Indemnity", "", "")
                        If mySettingDataSet.Tables(0).Rows.Count > 0 Then
                            rptTextObject = CType(rpt.ReportDefinition.ReportObjects("txtProfessionalIndemnity"), CrystalDecisions.CrystalReports.Engine.TextObject)
                            rptTextObject.Text = mySettingDataSet.Tables(0).Rows(0)(1)
                        End If

                        'Currency Variations
                        mySettingDataSet = clsDatabaseFunctions.ConfigurationGetDataset("Currency Variation", "", "")
                        If mySettingDataSet.Tables(0).Rows.Count > 0 Then
                            rptTextObject = CType(rpt.ReportDefinition.ReportObjects("txtCurrencyVariation"), CrystalDecisions.CrystalReports.Engine.TextObject)
                            rptTextObject.Text = mySettingDataSet.Tables(0).Rows(0)(1)
                        End If

                        'Configure Export settings
                        mySettingDataSet = clsDatabaseFunctions.ConfigurationGetDataset("Report PDF Path", "", "")
                        If mySettingDataSet.Tables(0).Rows.Count > 0 Then
                            ' When the setting has no row, strDirectory stays Nothing and the
                            ' IsNullOrEmpty test below skips the export.
                            strDirectory = mySettingDataSet.Tables(0).Rows(0)(1)

                            'Now check if this path exists, if not, create it.
                            Try
                                If Directory.Exists(strDirectory) = False Then
                                    Call Directory.CreateDirectory(strDirectory)
                                End If
                            Catch myException As Exception
                                MsgBox("Error: creating directory " & myException.Message)
                                ' Clearing the path skips the PDF export, so the preview still
                                ' opens.
                                strDirectory = String.Empty
                            End Try

                        End If


                        'FIRE AWAY
                        dsReportData.Tables(0).TableName = "quote"
                        dsReportData.DataSetName = "quote"
                        ' The renaming happens before SetDataSource, so the report is bound to a
                        ' table named "quote".
                        rpt.SetDataSource(dsReportData.Tables(0))
                        If Not String.IsNullOrEmpty(strDirectory) Then
                            ' The PDF is written as the directory plus "\" plus gQuoteFileName
                            ' plus ".pdf" on every preview, before the viewer shows the report.
                            rpt.ExportToDisk(ExportFormatType.PortableDocFormat, strDirectory + "\" + gQuoteFileName + ".pdf")
                        End If

                        CrystalReportViewer1.ReportSource = rpt
                        CrystalReportViewer1.Refresh()
                    Case "rptQuoteDetails.rpt"

                        Dim rpttxtFrom As CrystalDecisions.CrystalReports.Engine.TextObject
                        Dim rpttxtTo As CrystalDecisions.CrystalReports.Engine.TextObject

                        dsReportData = New vwQuoteDataSet

                        Dim daQuote As New vwQuoteDataAdapter

                        ' The five empty strings leave the text filters blank, so only the
                        ' gdtStartDate to gdtEndDate range narrows the rows.
                        daQuote.Fill(dsReportData, "", "", "", "", "", gdtStartDate, gdtEndDate)

                        rpttxtFrom = CType(rpt.ReportDefinition.ReportObjects("txtPeriodFrom"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        rpttxtTo = CType(rpt.ReportDefinition.ReportObjects("txtPeriodTo"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        ' The period shows as a two-digit day, an abbreviated month name in the
                        ' current culture and a four-digit year.
                        rpttxtFrom.Text = Format(gdtStartDate, "dd-MMM-yyyy")
                        rpttxtTo.Text = Format(gdtEndDate, "dd-MMM-yyyy")

                        rpt.SetDataSource(dsReportData.Tables(0))

                        CrystalReportViewer1.ReportSource = rpt
                        CrystalReportViewer1.Refresh()
                    Case "rptReferral.rpt"

                        Dim rpttxtFrom As CrystalDecisions.CrystalReports.Engine.TextObject
                        Dim rpttxtTo As CrystalDecisions.CrystalReports.Engine.TextObject

                        dsReportData = New vwQuoteDataSet

                        Dim daQuote As New vwQuoteDataAdapter

                        ' The data matches rptQuoteDetails exactly; the two reports differ only in
                        ' their .rpt layouts.
                        daQuote.Fill(dsReportData, "", "", "", "", "", gdtStartDate, gdtEndDate)

                        rpttxtFrom = CType(rpt.ReportDefinition.ReportObjects("txtPeriodFrom"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        rpttxtTo = CType(rpt.ReportDefinition.ReportObjects("txtPeriodTo"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        rpttxtFrom.Text = Format(gdtStartDate, "dd-MMM-yyyy")
                        rpttxtTo.Text = Format(gdtEndDate, "dd-MMM-yyyy")

                        rpt.SetDataSource(dsReportData.Tables(0))

                        CrystalReportViewer1.ReportSource = rpt
                        CrystalReportViewer1.Refresh()
                    Case "rptQuoteByEmployee.rpt"

                        Dim rpttxtFrom As CrystalDecisions.CrystalReports.Engine.TextObject
                        Dim rpttxtTo As CrystalDecisions.CrystalReports.Engine.TextObject

                        dsReportData = New vwQuoteByEmployeeContactIDDataSet

                        Dim daQuoteByEmployeeContactID As New vwQuoteByEmployeeContactIDDataAdapter

                        ' Rows are narrowed by gstrEmployeeFirstName as well as the date range.
                        daQuoteByEmployeeContactID.Fill(dsReportData, gstrEmployeeFirstName, gdtStartDate, gdtEndDate)

                        rpttxtFrom = CType(rpt.ReportDefinition.ReportObjects("txtPeriodFrom"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        rpttxtTo = CType(rpt.ReportDefinition.ReportObjects("txtPeriodTo"), CrystalDecisions.CrystalReports.Engine.TextObject)
                        rpttxtFrom.Text = Format(gdtStartDate, "dd-MMM-yyyy")
                        rpttxtTo.Text = Format(gdtEndDate, "dd-MMM-yyyy")

                        rpt.SetDataSource(dsReportData.Tables(0))

                        CrystalReportViewer1.ReportSource = rpt
                        CrystalReportViewer1.Refresh()

                End Select

            Catch myException As Exception
                ' Errors inside the report branches are both logged and shown; the form stays open
                ' with whatever the viewer already holds.
                LogError("Error viewing report" + myException.Message)
                MessageBox.Show("Report Error: " + myException.Message)
            End Try

        Catch myException As Exception
            ' This catches failures before the Select, such as rpt.Load; they are shown but not
            ' logged.
            MessageBox.Show("Report Error: " + myException.Message)
        Finally
            ' dsReportData is Nothing when no Case assigned it or a failure came first, so the
            ' check avoids a NullReferenceException in Finally.
            If dsReportData IsNot Nothing Then
                dsReportData.Dispose()
            End If
        End Try

    End Sub

End Class
