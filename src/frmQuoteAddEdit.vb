' Holds the designer side of a Windows Forms form: WithEvents fields for Infragistics editors, a
' combo, a tab control with two pages, two grids, an explorer bar and buttons, plus plain labels.
' It also holds private state: user, contact and company ids, a tax percentage, a report path,
' employee details, and a section data set, list and index. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before the base form.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuoteAddEdit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each control field is WithEvents, Handles clauses can attach event handlers to it,
    ''' and assigning a new control to the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEmployeeLastName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbTradingName As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents tabQuote As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents dgItems As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents dgFollowup As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtEstimatedValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnStage As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnReferral As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnPayment As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblQuoteMsg As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents uebQuote As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents lblSectionStatus As System.Windows.Forms.Label
    Friend WithEvents btnSaveSection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnDeleteSection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAddSection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSectionDesc As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSectionCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnPrevSection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNextSection As Infragistics.Win.Misc.UltraButton

    Dim mbKillMe As Boolean = True
    Private oEmail As Outlook.MailItem
    Private userID As Long
    Private contactID As Long
    Private companyID As Long
    Private taxPercentage As Double
    Private ReportPDFPath As String
    Private employeeEmail As String
    Private employeePosition As String
    ''' <summary>
    ''' Both section holders start as Nothing, so code that reads them before they are filled raises
    ''' NullReferenceException unless it checks for Nothing.
    ''' </summary>
    Private m_dsQuoteSection As DataSet = Nothing
    Private m_SectionArrLst As ArrayList = Nothing
    ''' <summary>
    ''' Starts at 0 while m_SectionArrLst is still Nothing, so a value of 0 here does not mean a
    ''' section exists.
    ''' </summary>
    Private m_intCurrentSectionIndex As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields hold controls before anything
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' disposing is False on a finalizer call, where managed objects must not be touched;
            ' components is Nothing when no component needed the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
