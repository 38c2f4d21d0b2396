' Stands in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms): it shows the
' report's name and text objects above a read-only grid of its rows, the content ExportToDisk writes.
Option Strict On
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly txtReport As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Top, .Height = 120, .ScrollBars = ScrollBars.Vertical}
        Private ReadOnly dgRows As New DataGridView With {.ReadOnly = True, .Dock = DockStyle.Fill, .AllowUserToAddRows = False}

        Public Property ReportSource As Object
        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        Public Sub New()
            Controls.Add(dgRows)
            Controls.Add(txtReport)
        End Sub

        ' Shows the report now set in ReportSource.
        Public Overrides Sub Refresh()
            Dim rpt As ReportDocument = TryCast(ReportSource, ReportDocument)
            If rpt IsNot Nothing Then
                Dim lines As List(Of String) = rpt.TextLines()
                lines.Insert(0, rpt.ReportName)
                txtReport.Lines = lines.ToArray()
                dgRows.DataSource = rpt.Data
            End If
            MyBase.Refresh()
        End Sub
    End Class

End Namespace
