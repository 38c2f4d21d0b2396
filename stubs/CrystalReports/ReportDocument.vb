' Stands in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine), which can't be
' had here. The .rpt layouts are not rendered: a report keeps its name, the text objects the program
' sets and the rows it is given, and ExportToDisk writes them as a real PDF (through PDFsharp).
Option Strict On
Imports System.IO
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Friend ReportName As String = ""
        Friend Data As DataTable
        Public ReadOnly Property ReportDefinition As New ReportDefinition

        ' Only the report's name is kept; the file need not exist.
        Public Sub Load(ByVal filename As String)
            ReportName = Path.GetFileNameWithoutExtension(filename.Replace("\"c, "/"c))
        End Sub

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            Data = dataTable.Copy()
        End Sub

        ' The engine ends the report's job and frees its temporary files here; the stand-in holds neither.
        Public Sub Close()
        End Sub

        Public Sub Dispose()
        End Sub

        ' "name: text" for each text object, in the order the program set them.
        Friend Function TextLines() As List(Of String)
            Dim lines As New List(Of String)
            For Each o As TextObject In ReportDefinition.ReportObjects.Objects
                lines.Add(o.Name & ": " & o.Text)
            Next
            Return lines
        End Function

        ' Title, text objects, then a table of the rows; paths written with "\" are mapped to this system's separator.
        Public Sub ExportToDisk(ByVal formatType As CrystalDecisions.Shared.ExportFormatType, ByVal fileName As String)
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New PdfSharp.Snippets.Font.FailsafeFontResolver()
            Dim doc As New PdfDocument()
            doc.Options.CompressContentStreams = False
            Dim font As New XFont("Arial", 9), title As New XFont("Arial", 14, XFontStyleEx.Bold)
            Dim gfx As XGraphics = Nothing, width As Double, height As Double, y As Double
            Dim newPage = Sub()
                              Dim page As PdfPage = doc.AddPage()
                              page.Orientation = PdfSharp.PageOrientation.Landscape
                              gfx = XGraphics.FromPdfPage(page)
                              width = page.Width.Point - 80 : height = page.Height.Point - 40 : y = 40
                          End Sub
            newPage()
            gfx.DrawString(ReportName, title, XBrushes.Black, 40, y) : y += 24
            For Each line As String In TextLines()
                For Each part As String In Wrap(gfx, line, font, width)
                    If y > height Then newPage()
                    gfx.DrawString(part, font, XBrushes.Black, 40, y) : y += 12
                Next
            Next
            If Data IsNot Nothing AndAlso Data.Columns.Count > 0 Then
                Dim cellWidth As Double = width / Data.Columns.Count
                Dim rows As New List(Of String())
                rows.Add((From c In Data.Columns.Cast(Of DataColumn)() Select c.ColumnName).ToArray())
                For Each r As DataRow In Data.Rows
                    rows.Add((From v In r.ItemArray Select Convert.ToString(v)).ToArray())
                Next
                y += 12
                For Each cells As String() In rows
                    If y > height Then newPage()
                    For i As Integer = 0 To cells.Length - 1
                        gfx.DrawString(Wrap(gfx, cells(i), font, cellWidth - 4)(0), font, XBrushes.Black, 40 + i * cellWidth, y)
                    Next
                    y += 12
                Next
            End If
            doc.Save(fileName.Replace("\"c, Path.DirectorySeparatorChar))
        End Sub

        ' Breaks text into lines no wider than the given width.
        Private Shared Function Wrap(ByVal gfx As XGraphics, ByVal text As String, ByVal font As XFont, ByVal width As Double) As List(Of String)
            Dim lines As New List(Of String)
            Do
                Dim n As Integer = text.Length
                While n > 1 AndAlso gfx.MeasureString(text.Substring(0, n), font).Width > width
                    n -= 1
                End While
                lines.Add(text.Substring(0, n))
                text = text.Substring(n)
            Loop While text.Length > 0
            Return lines
        End Function
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class

    Public Class ReportObjects
        Friend ReadOnly Objects As New List(Of ReportObject)

        ' The text object of that name, made on first use.
        Default Public ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                Dim o As ReportObject = Objects.Find(Function(x) x.Name = name)
                If o Is Nothing Then
                    o = New TextObject With {.Name = name}
                    Objects.Add(o)
                End If
                Return o
            End Get
        End Property
    End Class

    Public Class ReportObject
        Friend Name As String
    End Class

    Public Class TextObject
        Inherits ReportObject
        Public Property Text As String = ""
    End Class

End Namespace
