' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control), which no registry here serves.
' The .rdlc layouts are not rendered: RefreshReport shows the report's name, its parameters and each
' data source's rows; LocalReport.Render("PDF") writes the same listing as a plain PDF through PdfPig.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Fonts.Standard14Fonts
Imports UglyToad.PdfPig.Writer
Imports UglyToad.PdfPig.Content

Namespace Microsoft.Reporting.WinForms

    ''' <summary>
    ''' LocalReport only holds a path, parameters and data sources; Lines lists them for Render's
    ''' PDF, and RefreshReport puts the same heading in the label.
    ''' </summary>
    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class ReportParameter
        Public Property Name As String
        Public ReadOnly Property Values As New List(Of String)

        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(name As String, dataSourceValue As Object)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class LocalReport
        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New ReportDataSourceCollection
        Public ReadOnly Property Parameters As New List(Of ReportParameter)

        ''' <summary>
        ''' The real LocalReport throws for a parameter the report does not define; here any name is
        ''' kept, replacing an earlier one of that name.
        ''' </summary>
        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each p In parameters
                Me.Parameters.RemoveAll(Function(x) x.Name = p.Name)
                Me.Parameters.Add(p)
            Next
        End Sub

        ''' <summary>The report as lines of text: title, parameters, then each data source's rows.</summary>
        Public Function Lines() As List(Of String)
            Dim l As New List(Of String) From {"Reporte: " & ReportPath}
            For Each p In Parameters
                l.Add(p.Name & ": " & String.Join(", ", p.Values))
            Next
            For Each ds In DataSources
                l.Add("")
                l.Add("[" & ds.Name & "]")
                Dim t = TryCast(ds.Value, DataTable)
                If t Is Nothing Then Continue For
                Dim cols As New List(Of String)
                For Each c As DataColumn In t.Columns
                    cols.Add(c.ColumnName)
                Next
                l.Add(String.Join(" | ", cols))
                For Each r As DataRow In t.Rows
                    Dim vals As New List(Of String)
                    For Each c As DataColumn In t.Columns
                        vals.Add(If(TypeOf r(c) Is Byte(), "(imagen)", Convert.ToString(r(c))))
                    Next
                    l.Add(String.Join(" | ", vals))
                Next
            Next
            Return l
        End Function

        ''' <summary>
        ''' format is ignored and the result is always this PDF, unlike the real Render, which also
        ''' gives Excel, Word or image output and throws on an unknown format.
        ''' </summary>
        Public Function Render(format As String) As Byte()
            Dim builder As New PdfDocumentBuilder()
            Dim font = builder.AddStandard14Font(Standard14Font.Helvetica)
            Dim page As PdfPageBuilder = Nothing
            Dim y As Double = 0
            For Each line In Lines()
                If page Is Nothing OrElse y < 40 Then
                    page = builder.AddPage(PageSize.A4)
                    y = 800
                End If
                ' Helvetica here draws plain ASCII only: accents are dropped (ó -> o), anything else becomes "?".
                Dim text As New String(line.Normalize(System.Text.NormalizationForm.FormD).Where(Function(ch) Globalization.CharUnicodeInfo.GetUnicodeCategory(ch) <> Globalization.UnicodeCategory.NonSpacingMark).
                                       Select(Function(ch) If(AscW(ch) < 32 OrElse AscW(ch) > 126, "?"c, ch)).ToArray())
                If text.Length > 110 Then text = text.Substring(0, 110)
                page.AddText(text, 8, New PdfPoint(30, y), font)
                y -= 11
            Next
            Return builder.Build()
        End Function
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        Public ReadOnly Property ServerReport As New ServerReport
        Public Property DisplayMode As DisplayMode
        Public ReadOnly Property Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True}
        Public ReadOnly Property Header As New Label With {.Dock = DockStyle.Top, .AutoSize = True}

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(Header)
        End Sub

        Public Sub SetDisplayMode(mode As DisplayMode)
            DisplayMode = mode
        End Sub

        Public Sub RefreshReport()
            Dim head As New List(Of String) From {"Reporte: " & LocalReport.ReportPath}
            For Each p In LocalReport.Parameters
                head.Add(p.Name & ": " & String.Join(", ", p.Values))
            Next
            Dim tables As New List(Of String)
            For Each ds In LocalReport.DataSources
                tables.Add(ds.Name)
            Next
            head.Add("Datos: " & String.Join(", ", tables))
            Header.Text = String.Join(Environment.NewLine, head)
            Grid.DataSource = If(LocalReport.DataSources.Count > 0, LocalReport.DataSources(0).Value, Nothing)
        End Sub
    End Class

End Namespace
