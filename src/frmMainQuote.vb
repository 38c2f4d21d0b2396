''' <summary>
''' The main window. Its explorer bar opens every page of the program: pages show inside the window
''' at its size, one at a time, and dialogs open over it.
''' </summary>
Public Class frmMainQuote

    Private m_frmPage As Form

    Private Sub frmMainQuote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtPkStartDate.Value = Today.AddDays(-7)
    End Sub

    ''' <summary>
    ''' Shows the page in the right-hand panel, closing the page shown before.
    ''' </summary>
    Private Sub ShowPage(ByVal frm As Form)
        If m_frmPage IsNot Nothing Then m_frmPage.Close()
        m_frmPage = frm
        frm.TopLevel = False
        frm.Dock = DockStyle.Fill
        SplitContainer1.Panel2.Controls.Add(frm)
        frm.Show()
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        ' These strings must match the item Text values set in the designer.
        Select Case e.Item.Text
            Case "Quotes"
                ShowPage(New frmQuoteView(Me))
            Case "Companies"
                ShowPage(New frmCompanyView(Me))
            Case "Company Information"
                ShowPage(New frmCompanyInfoView)
            Case "Company Types"
                ShowPage(New frmCompanyTypeView(Me))
            Case "Items"
                ShowPage(New frmItemView(Me))
            Case "Quote Report"
                ShowPage(New frmReportQuote(Me))
            Case "Quotes By Employee"
                ShowPage(New frmReportQuoteByEmployee(Me))
            Case "Referral Report"
                ' The period runs from the start of the first day to the end of the last.
                gRptFileName = "rptReferral.rpt"
                gdtStartDate = CDate(Format(dtPkStartDate.Value, "yyyy-MM-dd 00:00:00"))
                gdtEndDate = CDate(Format(dtPkEndDate.Value, "yyyy-MM-dd 23:59:59"))
                Using frm As New frmCrystalReportViewer
                    frm.ShowDialog()
                End Using
            Case "Users"
                ShowPage(New frmUsersView)
            Case "Departments"
                ShowPage(New frmDepartmentView(Me))
            Case "Salutations"
                ShowPage(New frmSalutationView(Me))
            Case "Attachment Types"
                ShowPage(New frmAttachmentTypeView)
            Case "Configuration"
                ShowPage(New frmConfigurationView)
            Case "Defaults"
                ShowPage(New frmDefaultView)
            Case "Statuses"
                Dim frm As New frmStatusEdit
                frm.ShowDialog()
            Case "Reorganize Data"
                Dim frm As New frmReorganizeData
                frm.ShowDialog()
            Case "Server Settings"
                Dim frm As New frmQuoteDatabaseSetup
                frm.ShowDialog()
            Case "Connection Settings"
                Dim frm As New frmDatabaseConnectionLost("Current database connection settings", False, True)
                frm.ShowDialog()
            Case "Licensing"
                Dim frm As New frmLicensing
                frm.ShowDialog()
        End Select

    End Sub

End Class
